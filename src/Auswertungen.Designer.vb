<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Auswertungen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Auswertungen))
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.VtVerticalTabControl1 = New VTVerticalTabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button2 = New System.Windows.Forms.Button
        Me.VtSwitcher1 = New VTSwitcher
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.VtLine3 = New VTLine
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.VtLine2 = New VTLine
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.VtLine1 = New VTLine
        Me.VtLinkLabel1 = New VTLinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.VtAuswertungslistbox1 = New VTAuswertungslistbox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.VtVerticalTabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button5.Location = New System.Drawing.Point(0, 672)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 25)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Drucken"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button1.Location = New System.Drawing.Point(0, 642)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Bild speichern"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'VtVerticalTabControl1
        '
        Me.VtVerticalTabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.VtVerticalTabControl1.Controls.Add(Me.TabPage1)
        Me.VtVerticalTabControl1.Controls.Add(Me.TabPage2)
        Me.VtVerticalTabControl1.Controls.Add(Me.TabPage3)
        Me.VtVerticalTabControl1.Controls.Add(Me.TabPage4)
        Me.VtVerticalTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VtVerticalTabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.VtVerticalTabControl1.Hintergrund = Nothing
        Me.VtVerticalTabControl1.ItemSize = New System.Drawing.Size(30, 100)
        Me.VtVerticalTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.VtVerticalTabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VtVerticalTabControl1.Multiline = True
        Me.VtVerticalTabControl1.Name = "VtVerticalTabControl1"
        Me.VtVerticalTabControl1.SelectedIndex = 0
        Me.VtVerticalTabControl1.Size = New System.Drawing.Size(1000, 700)
        Me.VtVerticalTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.VtVerticalTabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.VtSwitcher1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.VtLine3)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.VtLine2)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.VtLine1)
        Me.TabPage1.Controls.Add(Me.VtLinkLabel1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(104, 4)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Size = New System.Drawing.Size(892, 692)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Gesamt"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button2.Location = New System.Drawing.Point(257, 264)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 23)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = "Auswertungsdatei öffnen"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'VtSwitcher1
        '
        Me.VtSwitcher1.BackColor = System.Drawing.Color.White
        Me.VtSwitcher1.Checked = False
        Me.VtSwitcher1.Location = New System.Drawing.Point(10, 191)
        Me.VtSwitcher1.Name = "VtSwitcher1"
        Me.VtSwitcher1.Size = New System.Drawing.Size(50, 20)
        Me.VtSwitcher1.TabIndex = 44
        Me.VtSwitcher1.Text = "VtSwitcher1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(461, 38)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Für eine bessere Ansicht kanst du die Auswertungen in den Vollbildmodus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "setzen."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(6, 129)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 21)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Vollbild"
        '
        'VtLine3
        '
        Me.VtLine3.Location = New System.Drawing.Point(6, 217)
        Me.VtLine3.Name = "VtLine3"
        Me.VtLine3.Size = New System.Drawing.Size(886, 1)
        Me.VtLine3.TabIndex = 41
        Me.VtLine3.Text = "VtLine3"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 21)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Statistiken"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button6.Location = New System.Drawing.Point(91, 264)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(160, 23)
        Me.Button6.TabIndex = 39
        Me.Button6.Text = "Auswertungsordner öffnen"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button4.Location = New System.Drawing.Point(10, 264)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 38
        Me.Button4.Text = "Löschen"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(393, 19)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Meine Auswertungen sind veraltet - ich brauche sie nicht mehr"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(6, 221)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 21)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Auswertungen löschen"
        '
        'VtLine2
        '
        Me.VtLine2.Location = New System.Drawing.Point(3, 129)
        Me.VtLine2.Name = "VtLine2"
        Me.VtLine2.Size = New System.Drawing.Size(886, 1)
        Me.VtLine2.TabIndex = 7
        Me.VtLine2.Text = "VtLine2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(191, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 19)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(191, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 19)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Davon heute:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(179, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Vorhandene Auswertungen:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'VtLine1
        '
        Me.VtLine1.Location = New System.Drawing.Point(7, 63)
        Me.VtLine1.Name = "VtLine1"
        Me.VtLine1.Size = New System.Drawing.Size(886, 1)
        Me.VtLine1.TabIndex = 3
        Me.VtLine1.Text = "VtLine1"
        '
        'VtLinkLabel1
        '
        Me.VtLinkLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.VtLinkLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel1.Location = New System.Drawing.Point(3, 44)
        Me.VtLinkLabel1.Name = "VtLinkLabel1"
        Me.VtLinkLabel1.Size = New System.Drawing.Size(886, 15)
        Me.VtLinkLabel1.TabIndex = 1
        Me.VtLinkLabel1.Text = "Lektionen"
        Me.VtLinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(886, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lerne noch mehr, um noch erfolgreicher zu sein!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.VtAuswertungslistbox1)
        Me.TabPage2.Location = New System.Drawing.Point(104, 4)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Size = New System.Drawing.Size(892, 692)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'VtAuswertungslistbox1
        '
        Me.VtAuswertungslistbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VtAuswertungslistbox1.BackColor = System.Drawing.Color.White
        Me.VtAuswertungslistbox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VtAuswertungslistbox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.VtAuswertungslistbox1.FormattingEnabled = True
        Me.VtAuswertungslistbox1.ItemHeight = 100
        Me.VtAuswertungslistbox1.Location = New System.Drawing.Point(3, 4)
        Me.VtAuswertungslistbox1.Name = "VtAuswertungslistbox1"
        Me.VtAuswertungslistbox1.Size = New System.Drawing.Size(889, 600)
        Me.VtAuswertungslistbox1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Chart1)
        Me.TabPage3.Location = New System.Drawing.Point(104, 4)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Size = New System.Drawing.Size(892, 692)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Lernerfolg"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        ChartArea1.Area3DStyle.WallWidth = 0
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ChartArea1.AxisX.Minimum = 1
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ChartArea1.AxisY.LabelStyle.Format = "#"
        ChartArea1.AxisY.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.Maximum = 100
        ChartArea1.AxisY.Minimum = 0
        ChartArea1.AxisY.Title = "Richtigkeit in %"
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Segoe UI", 10.0!)
        ChartArea1.BorderWidth = 5
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorY.IsUserSelectionEnabled = True
        ChartArea1.Name = "ChartArea1"
        ChartArea1.ShadowOffset = 5
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Legend1.IsTextAutoFit = False
        Legend1.Name = "Legend1"
        Legend1.Title = "Legende"
        Legend1.TitleFont = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(3, 4)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Chart1.Name = "Chart1"
        Series1.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent70
        Series1.BorderWidth = 5
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series1.Legend = "Legend1"
        Series1.LegendText = "Gesamt"
        Series1.LegendToolTip = "Die Gesamtauswertung"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(886, 684)
        Me.Chart1.SuppressExceptions = True
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        Title1.BorderColor = System.Drawing.Color.White
        Title1.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Title1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Title1.Name = "Lernerfolg"
        Title1.Text = "Lernerfolg"
        Me.Chart1.Titles.Add(Title1)
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Chart2)
        Me.TabPage4.Location = New System.Drawing.Point(104, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(892, 692)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Lektionen"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Chart2
        '
        ChartArea2.Area3DStyle.Enable3D = True
        ChartArea2.Area3DStyle.Inclination = 50
        ChartArea2.Area3DStyle.WallWidth = 0
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ChartArea2.AxisX.Minimum = 1
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ChartArea2.AxisY.LabelStyle.Format = "#"
        ChartArea2.AxisY.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.Maximum = 100
        ChartArea2.AxisY.Minimum = 0
        ChartArea2.AxisY.Title = "Richtige in %"
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Segoe UI", 10.0!)
        ChartArea2.BorderWidth = 5
        ChartArea2.CursorX.IsUserSelectionEnabled = True
        ChartArea2.CursorY.IsUserSelectionEnabled = True
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Legend2.IsTextAutoFit = False
        Legend2.Name = "Legend1"
        Legend2.Title = "Legende"
        Legend2.TitleFont = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(3, 3)
        Me.Chart2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Chart2.Name = "Chart2"
        Series2.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Percent70
        Series2.BorderWidth = 5
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series2.IsVisibleInLegend = False
        Series2.Legend = "Legend1"
        Series2.LegendText = "Gesamt"
        Series2.Name = "Series1"
        Series2.YValuesPerPoint = 6
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Size = New System.Drawing.Size(886, 686)
        Me.Chart2.SuppressExceptions = True
        Me.Chart2.TabIndex = 1
        Me.Chart2.Text = "Chart2"
        Title2.BorderColor = System.Drawing.Color.White
        Title2.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Title2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Title2.Name = "Lektionen"
        Title2.Text = "Lektionen"
        Me.Chart2.Titles.Add(Title2)
        '
        'Auswertungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.VtVerticalTabControl1)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Auswertungen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auswertungen"
        Me.VtVerticalTabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VtVerticalTabControl1 As VocTrainor.VTVerticalTabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents VtAuswertungslistbox1 As VocTrainor.VTAuswertungslistbox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel1 As VTLinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VtLine1 As VTLine
    Friend WithEvents VtLine2 As VTLine
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents VtLine3 As VTLine
    Friend WithEvents VtSwitcher1 As VocTrainor.VTSwitcher
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
