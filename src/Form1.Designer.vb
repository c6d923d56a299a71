<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.VTStatusBarLabel5 = New VocTrainor.VTStatusBarLabel()
        Me.VTStatusBarLabel4 = New VocTrainor.VTStatusBarLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExternÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EntfernenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.NeueLektionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LektionImportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New VocTrainor.VTTabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.VtLinkLabel5 = New VocTrainor.VTLinkLabel()
        Me.VtPanel2 = New VocTrainor.VTPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.VtControl1 = New VocTrainor.VTControl()
        Me.VtLine1 = New VocTrainor.VTLine()
        Me.VtLinkLabel2 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel11 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel12 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel13 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel14 = New VocTrainor.VTLinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VtLinkLabel6 = New VocTrainor.VTLinkLabel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.VtLinkLabel4 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel3 = New VocTrainor.VTLinkLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListBox1 = New VocTrainor.VTLektionenListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.VtLinkLabel1 = New VocTrainor.VTLinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.VtVerticalTabControl1 = New VocTrainor.VTVerticalTabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.VtAuswertungslistbox1 = New VocTrainor.VTAuswertungslistbox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Diagramm21 = New VocTrainor.Diagramm2()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.VtPanel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.VtVerticalTabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Orange
        Me.Panel1.Controls.Add(Me.VTStatusBarLabel5)
        Me.Panel1.Controls.Add(Me.VTStatusBarLabel4)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Panel1.Location = New System.Drawing.Point(0, 352)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 20)
        Me.Panel1.TabIndex = 1
        '
        'VTStatusBarLabel5
        '
        Me.VTStatusBarLabel5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.VTStatusBarLabel5.Farbe = System.Drawing.Color.Orange
        Me.VTStatusBarLabel5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VTStatusBarLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VTStatusBarLabel5.Location = New System.Drawing.Point(464, 0)
        Me.VTStatusBarLabel5.Name = "VTStatusBarLabel5"
        Me.VTStatusBarLabel5.Size = New System.Drawing.Size(130, 20)
        Me.VTStatusBarLabel5.TabIndex = 3
        Me.VTStatusBarLabel5.Text = "© Jan Beispiel"
        Me.VTStatusBarLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VTStatusBarLabel4
        '
        Me.VTStatusBarLabel4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.VTStatusBarLabel4.Farbe = System.Drawing.Color.Orange
        Me.VTStatusBarLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VTStatusBarLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VTStatusBarLabel4.Location = New System.Drawing.Point(0, 0)
        Me.VTStatusBarLabel4.Name = "VTStatusBarLabel4"
        Me.VTStatusBarLabel4.Size = New System.Drawing.Size(130, 20)
        Me.VTStatusBarLabel4.TabIndex = 2
        Me.VTStatusBarLabel4.Text = "<Version>"
        Me.VTStatusBarLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BackgroundWorker1
        '
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÖffnenToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.ExternÖffnenToolStripMenuItem, Me.EntfernenToolStripMenuItem, Me.ToolStripSeparator1, Me.NeueLektionToolStripMenuItem, Me.LektionImportierenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 142)
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        Me.ÖffnenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ÖffnenToolStripMenuItem.Text = "Öffnen"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DruckenToolStripMenuItem.Text = "Drucken"
        '
        'ExternÖffnenToolStripMenuItem
        '
        Me.ExternÖffnenToolStripMenuItem.Name = "ExternÖffnenToolStripMenuItem"
        Me.ExternÖffnenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ExternÖffnenToolStripMenuItem.Text = "Extern öffnen"
        '
        'EntfernenToolStripMenuItem
        '
        Me.EntfernenToolStripMenuItem.Name = "EntfernenToolStripMenuItem"
        Me.EntfernenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.EntfernenToolStripMenuItem.Text = "Entfernen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(150, 6)
        '
        'NeueLektionToolStripMenuItem
        '
        Me.NeueLektionToolStripMenuItem.Name = "NeueLektionToolStripMenuItem"
        Me.NeueLektionToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.NeueLektionToolStripMenuItem.Text = "Neue Lektion"
        '
        'LektionImportierenToolStripMenuItem
        '
        Me.LektionImportierenToolStripMenuItem.Name = "LektionImportierenToolStripMenuItem"
        Me.LektionImportierenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.LektionImportierenToolStripMenuItem.Text = "Lektion importieren"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.TabControl1.ItemSize = New System.Drawing.Size(100, 30)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(594, 352)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.VtLinkLabel5)
        Me.TabPage1.Controls.Add(Me.VtPanel2)
        Me.TabPage1.Controls.Add(Me.VtControl1)
        Me.TabPage1.Controls.Add(Me.VtLine1)
        Me.TabPage1.Controls.Add(Me.VtLinkLabel2)
        Me.TabPage1.Controls.Add(Me.VtLinkLabel11)
        Me.TabPage1.Controls.Add(Me.VtLinkLabel12)
        Me.TabPage1.Controls.Add(Me.VtLinkLabel13)
        Me.TabPage1.Controls.Add(Me.VtLinkLabel14)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.VtLinkLabel6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 314)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Willkommen"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'VtLinkLabel5
        '
        Me.VtLinkLabel5.BackColor = System.Drawing.Color.Transparent
        Me.VtLinkLabel5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel5.Location = New System.Drawing.Point(42, 202)
        Me.VtLinkLabel5.Name = "VtLinkLabel5"
        Me.VtLinkLabel5.Size = New System.Drawing.Size(537, 20)
        Me.VtLinkLabel5.TabIndex = 56
        Me.VtLinkLabel5.Text = "Onlineinhalte"
        Me.VtLinkLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtPanel2
        '
        Me.VtPanel2.Controls.Add(Me.Label5)
        Me.VtPanel2.Controls.Add(Me.Label4)
        Me.VtPanel2.Location = New System.Drawing.Point(43, 233)
        Me.VtPanel2.Name = "VtPanel2"
        Me.VtPanel2.Size = New System.Drawing.Size(475, 50)
        Me.VtPanel2.TabIndex = 55
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(31, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 15)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "Lade..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(30, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 21)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Neues:"
        '
        'VtControl1
        '
        Me.VtControl1.BackColor = System.Drawing.Color.White
        Me.VtControl1.Bild = CType(resources.GetObject("VtControl1.Bild"), System.Drawing.Image)
        Me.VtControl1.Durchgestrichen = False
        Me.VtControl1.DurchgestrichenBeiClick = False
        Me.VtControl1.Location = New System.Drawing.Point(555, 286)
        Me.VtControl1.Name = "VtControl1"
        Me.VtControl1.Rand = False
        Me.VtControl1.Size = New System.Drawing.Size(25, 25)
        Me.VtControl1.TabIndex = 44
        Me.VtControl1.Text = "VtControl1"
        '
        'VtLine1
        '
        Me.VtLine1.Location = New System.Drawing.Point(21, 158)
        Me.VtLine1.Name = "VtLine1"
        Me.VtLine1.Size = New System.Drawing.Size(150, 1)
        Me.VtLine1.TabIndex = 43
        Me.VtLine1.Text = "VtLine1"
        '
        'VtLinkLabel2
        '
        Me.VtLinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.VtLinkLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel2.Location = New System.Drawing.Point(42, 182)
        Me.VtLinkLabel2.Name = "VtLinkLabel2"
        Me.VtLinkLabel2.Size = New System.Drawing.Size(537, 20)
        Me.VtLinkLabel2.TabIndex = 42
        Me.VtLinkLabel2.Text = "Neue Lektion erstellen"
        Me.VtLinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtLinkLabel11
        '
        Me.VtLinkLabel11.BackColor = System.Drawing.Color.Transparent
        Me.VtLinkLabel11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel11.Location = New System.Drawing.Point(42, 162)
        Me.VtLinkLabel11.Name = "VtLinkLabel11"
        Me.VtLinkLabel11.Size = New System.Drawing.Size(537, 20)
        Me.VtLinkLabel11.TabIndex = 41
        Me.VtLinkLabel11.Text = "Meine Lektionen"
        Me.VtLinkLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtLinkLabel12
        '
        Me.VtLinkLabel12.BackColor = System.Drawing.Color.Transparent
        Me.VtLinkLabel12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel12.Location = New System.Drawing.Point(41, 135)
        Me.VtLinkLabel12.Name = "VtLinkLabel12"
        Me.VtLinkLabel12.Size = New System.Drawing.Size(537, 20)
        Me.VtLinkLabel12.TabIndex = 40
        Me.VtLinkLabel12.Text = "<zuletzt verwendete Lektion>"
        Me.VtLinkLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtLinkLabel13
        '
        Me.VtLinkLabel13.BackColor = System.Drawing.Color.Transparent
        Me.VtLinkLabel13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel13.Location = New System.Drawing.Point(41, 115)
        Me.VtLinkLabel13.Name = "VtLinkLabel13"
        Me.VtLinkLabel13.Size = New System.Drawing.Size(537, 20)
        Me.VtLinkLabel13.TabIndex = 39
        Me.VtLinkLabel13.Text = "<zuletzt verwendete Lektion>"
        Me.VtLinkLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtLinkLabel14
        '
        Me.VtLinkLabel14.BackColor = System.Drawing.Color.Transparent
        Me.VtLinkLabel14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel14.Location = New System.Drawing.Point(41, 95)
        Me.VtLinkLabel14.Name = "VtLinkLabel14"
        Me.VtLinkLabel14.Size = New System.Drawing.Size(537, 20)
        Me.VtLinkLabel14.TabIndex = 38
        Me.VtLinkLabel14.Text = "<zuletzt verwendete Lektion>"
        Me.VtLinkLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 15)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Bitte wähle eine Lektion"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(378, 15)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "VocTrainor ist ein Vokabeltrainer, der dir helfen soll, Sprachen zu lernen"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(40, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 21)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Willkommen"
        '
        'VtLinkLabel6
        '
        Me.VtLinkLabel6.BackColor = System.Drawing.Color.Transparent
        Me.VtLinkLabel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.VtLinkLabel6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel6.Location = New System.Drawing.Point(3, 286)
        Me.VtLinkLabel6.Name = "VtLinkLabel6"
        Me.VtLinkLabel6.Size = New System.Drawing.Size(580, 25)
        Me.VtLinkLabel6.TabIndex = 15
        Me.VtLinkLabel6.Text = "Einstellungen"
        Me.VtLinkLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.VtLinkLabel4)
        Me.TabPage2.Controls.Add(Me.VtLinkLabel3)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.ListBox1)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 314)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Lektionen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'VtLinkLabel4
        '
        Me.VtLinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel4.Location = New System.Drawing.Point(167, 279)
        Me.VtLinkLabel4.Name = "VtLinkLabel4"
        Me.VtLinkLabel4.Size = New System.Drawing.Size(120, 20)
        Me.VtLinkLabel4.TabIndex = 49
        Me.VtLinkLabel4.Text = "Lektion importieren"
        Me.VtLinkLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtLinkLabel3
        '
        Me.VtLinkLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel3.Location = New System.Drawing.Point(41, 279)
        Me.VtLinkLabel3.Name = "VtLinkLabel3"
        Me.VtLinkLabel3.Size = New System.Drawing.Size(120, 20)
        Me.VtLinkLabel3.TabIndex = 48
        Me.VtLinkLabel3.Text = "Neue Lektion"
        Me.VtLinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(469, 278)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Öffnen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 50
        Me.ListBox1.Location = New System.Drawing.Point(44, 68)
        Me.ListBox1.LöschenUnterdrücken = False
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(500, 204)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 46
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(41, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(203, 15)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Wähle oder erstelle eine neue Lektion"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(40, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 21)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Lektionen"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.VtLinkLabel1)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(586, 314)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Tag = "false"
        Me.TabPage4.Text = "Vokabel"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'VtLinkLabel1
        '
        Me.VtLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel1.Location = New System.Drawing.Point(113, 175)
        Me.VtLinkLabel1.Name = "VtLinkLabel1"
        Me.VtLinkLabel1.Size = New System.Drawing.Size(59, 15)
        Me.VtLinkLabel1.TabIndex = 39
        Me.VtLinkLabel1.Text = "Lektionen"
        Me.VtLinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(113, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(361, 15)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Wähle zuerst eine Lektion aus, um deren Vokabelliste zu bearbeiten."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(112, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(174, 21)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Bitte Lektion auswählen"
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(586, 314)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Einstellungen"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.VtVerticalTabControl1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(586, 314)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Auswertung"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(4, 282)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 23)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Drucken"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'VtVerticalTabControl1
        '
        Me.VtVerticalTabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.VtVerticalTabControl1.Controls.Add(Me.TabPage6)
        Me.VtVerticalTabControl1.Controls.Add(Me.TabPage7)
        Me.VtVerticalTabControl1.Controls.Add(Me.TabPage8)
        Me.VtVerticalTabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.VtVerticalTabControl1.Hintergrund = Nothing
        Me.VtVerticalTabControl1.ItemSize = New System.Drawing.Size(30, 100)
        Me.VtVerticalTabControl1.Location = New System.Drawing.Point(3, 3)
        Me.VtVerticalTabControl1.Multiline = True
        Me.VtVerticalTabControl1.Name = "VtVerticalTabControl1"
        Me.VtVerticalTabControl1.SelectedIndex = 0
        Me.VtVerticalTabControl1.Size = New System.Drawing.Size(580, 310)
        Me.VtVerticalTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.VtVerticalTabControl1.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.VtAuswertungslistbox1)
        Me.TabPage6.Location = New System.Drawing.Point(104, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(472, 302)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Details"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'VtAuswertungslistbox1
        '
        Me.VtAuswertungslistbox1.BackColor = System.Drawing.Color.White
        Me.VtAuswertungslistbox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VtAuswertungslistbox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.VtAuswertungslistbox1.FormattingEnabled = True
        Me.VtAuswertungslistbox1.ItemHeight = 100
        Me.VtAuswertungslistbox1.Location = New System.Drawing.Point(3, 3)
        Me.VtAuswertungslistbox1.Name = "VtAuswertungslistbox1"
        Me.VtAuswertungslistbox1.Size = New System.Drawing.Size(466, 300)
        Me.VtAuswertungslistbox1.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Diagramm21)
        Me.TabPage7.Location = New System.Drawing.Point(104, 4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(472, 302)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Lernerfolg"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Diagramm21
        '
        Me.Diagramm21.BackColor = System.Drawing.Color.White
        Me.Diagramm21.Liste = ""
        Me.Diagramm21.ListeBeschreibung = Nothing
        Me.Diagramm21.Location = New System.Drawing.Point(6, 6)
        Me.Diagramm21.Name = "Diagramm21"
        Me.Diagramm21.Size = New System.Drawing.Size(460, 290)
        Me.Diagramm21.TabIndex = 0
        Me.Diagramm21.Text = "Diagramm21"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Button3)
        Me.TabPage8.Controls.Add(Me.Button2)
        Me.TabPage8.Controls.Add(Me.Label8)
        Me.TabPage8.Controls.Add(Me.Label11)
        Me.TabPage8.Location = New System.Drawing.Point(104, 4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(472, 302)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Auswertung löschen"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(44, 68)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(217, 23)
        Me.Button3.TabIndex = 39
        Me.Button3.Text = "Ich habs mir anders überlegt..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(267, 68)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 40
        Me.Button2.Text = "Ja"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(41, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(301, 15)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Willst du wirklich alle Auswertungen endgütlig löschen?"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(40, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 21)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Löschen"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(594, 372)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VocTrainor"
        Me.Panel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.VtPanel2.ResumeLayout(False)
        Me.VtPanel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.VtVerticalTabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As VocTrainor.VTTabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents VTStatusBarLabel5 As VocTrainor.VTStatusBarLabel
    Friend WithEvents VTStatusBarLabel4 As VocTrainor.VTStatusBarLabel
    Friend WithEvents VtLinkLabel6 As VocTrainor.VTLinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents VtLinkLabel11 As VocTrainor.VTLinkLabel
    Friend WithEvents VtLinkLabel12 As VocTrainor.VTLinkLabel
    Friend WithEvents VtLinkLabel13 As VocTrainor.VTLinkLabel
    Friend WithEvents VtLinkLabel14 As VocTrainor.VTLinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel1 As VocTrainor.VTLinkLabel
    Friend WithEvents VtLinkLabel2 As VocTrainor.VTLinkLabel
    Friend WithEvents VtLine1 As VocTrainor.VTLine
    Friend WithEvents ListBox1 As VocTrainor.VTLektionenListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents VtLinkLabel3 As VocTrainor.VTLinkLabel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents VtVerticalTabControl1 As VocTrainor.VTVerticalTabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents VtAuswertungslistbox1 As VocTrainor.VTAuswertungslistbox
    Friend WithEvents VtLinkLabel4 As VocTrainor.VTLinkLabel
    Friend WithEvents Diagramm21 As VocTrainor.Diagramm2
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EntfernenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExternÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NeueLektionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LektionImportierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VtControl1 As VocTrainor.VTControl
    Friend WithEvents VtPanel2 As VocTrainor.VTPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel5 As VocTrainor.VTLinkLabel

End Class
