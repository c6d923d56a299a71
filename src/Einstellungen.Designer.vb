<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Einstellungen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstellungen))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.VtPanel3 = New VTPanel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.VtPanel2 = New VTPanel()
        Me.VtLinkLabel5 = New VTLinkLabel()
        Me.VtLinkLabel3 = New VTLinkLabel()
        Me.VtLinkLabel4 = New VTLinkLabel()
        Me.VtLinkLabel2 = New VTLinkLabel()
        Me.VtLinkLabel1 = New VTLinkLabel()
        Me.VtPanel1 = New VTPanel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.VtControl3 = New VTControl()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.VtControl1 = New VTControl()
        Me.VtPanel3.SuspendLayout()
        Me.VtPanel2.SuspendLayout()
        Me.VtPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 15)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Allgemeine Einstellungen"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(40, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 21)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Einstellungen"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(41, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 15)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "Erweiterte Einstellungen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 15)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Tools"
        '
        'VtPanel3
        '
        Me.VtPanel3.Controls.Add(Me.ComboBox2)
        Me.VtPanel3.Controls.Add(Me.Label10)
        Me.VtPanel3.Location = New System.Drawing.Point(43, 178)
        Me.VtPanel3.Name = "VtPanel3"
        Me.VtPanel3.Size = New System.Drawing.Size(475, 80)
        Me.VtPanel3.TabIndex = 55
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"ja", "nein"})
        Me.ComboBox2.Location = New System.Drawing.Point(221, 6)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 47
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 20)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Internetzugriff erlauben"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtPanel2
        '
        Me.VtPanel2.Controls.Add(Me.VtLinkLabel5)
        Me.VtPanel2.Controls.Add(Me.VtLinkLabel3)
        Me.VtPanel2.Controls.Add(Me.VtLinkLabel4)
        Me.VtPanel2.Controls.Add(Me.VtLinkLabel2)
        Me.VtPanel2.Controls.Add(Me.VtLinkLabel1)
        Me.VtPanel2.Location = New System.Drawing.Point(43, 288)
        Me.VtPanel2.Name = "VtPanel2"
        Me.VtPanel2.Size = New System.Drawing.Size(475, 80)
        Me.VtPanel2.TabIndex = 54
        '
        'VtLinkLabel5
        '
        Me.VtLinkLabel5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.VtLinkLabel5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel5.Location = New System.Drawing.Point(16, 63)
        Me.VtLinkLabel5.Name = "VtLinkLabel5"
        Me.VtLinkLabel5.Size = New System.Drawing.Size(443, 15)
        Me.VtLinkLabel5.TabIndex = 53
        Me.VtLinkLabel5.Text = "Onlineinhalte"
        '
        'VtLinkLabel3
        '
        Me.VtLinkLabel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.VtLinkLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel3.Location = New System.Drawing.Point(16, 48)
        Me.VtLinkLabel3.Name = "VtLinkLabel3"
        Me.VtLinkLabel3.Size = New System.Drawing.Size(443, 15)
        Me.VtLinkLabel3.TabIndex = 52
        Me.VtLinkLabel3.Text = "Über VocTrainor"
        '
        'VtLinkLabel4
        '
        Me.VtLinkLabel4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.VtLinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel4.Location = New System.Drawing.Point(16, 33)
        Me.VtLinkLabel4.Name = "VtLinkLabel4"
        Me.VtLinkLabel4.Size = New System.Drawing.Size(443, 15)
        Me.VtLinkLabel4.TabIndex = 51
        Me.VtLinkLabel4.Text = "Importmanager"
        '
        'VtLinkLabel2
        '
        Me.VtLinkLabel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.VtLinkLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel2.Location = New System.Drawing.Point(16, 18)
        Me.VtLinkLabel2.Name = "VtLinkLabel2"
        Me.VtLinkLabel2.Size = New System.Drawing.Size(443, 15)
        Me.VtLinkLabel2.TabIndex = 49
        Me.VtLinkLabel2.Text = "Eventmanager"
        '
        'VtLinkLabel1
        '
        Me.VtLinkLabel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.VtLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel1.Location = New System.Drawing.Point(16, 3)
        Me.VtLinkLabel1.Name = "VtLinkLabel1"
        Me.VtLinkLabel1.Size = New System.Drawing.Size(443, 15)
        Me.VtLinkLabel1.TabIndex = 48
        Me.VtLinkLabel1.Text = "Ressourcenmanager"
        '
        'VtPanel1
        '
        Me.VtPanel1.Controls.Add(Me.ComboBox1)
        Me.VtPanel1.Controls.Add(Me.Label6)
        Me.VtPanel1.Controls.Add(Me.VtControl3)
        Me.VtPanel1.Controls.Add(Me.Label5)
        Me.VtPanel1.Controls.Add(Me.Label4)
        Me.VtPanel1.Controls.Add(Me.VtControl1)
        Me.VtPanel1.Location = New System.Drawing.Point(43, 68)
        Me.VtPanel1.Name = "VtPanel1"
        Me.VtPanel1.Size = New System.Drawing.Size(475, 80)
        Me.VtPanel1.TabIndex = 53
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"schnell", "schön"})
        Me.ComboBox1.Location = New System.Drawing.Point(222, 30)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 47
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Designfarbe"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtControl3
        '
        Me.VtControl3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.VtControl3.BackColor = System.Drawing.Color.Orange
        Me.VtControl3.Bild = CType(resources.GetObject("VtControl3.Bild"), System.Drawing.Image)
        Me.VtControl3.Durchgestrichen = False
        Me.VtControl3.DurchgestrichenBeiClick = False
        Me.VtControl3.Location = New System.Drawing.Point(222, 57)
        Me.VtControl3.Name = "VtControl3"
        Me.VtControl3.Rand = True
        Me.VtControl3.Size = New System.Drawing.Size(20, 20)
        Me.VtControl3.TabIndex = 45
        Me.VtControl3.Text = "VtControl3"
        Me.ToolTip1.SetToolTip(Me.VtControl3, "Ändere hier das Theme von VocTrainor!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rechtsklick für eine Farbpalette ;)")
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 20)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Design"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 20)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Unterstützung durch Ton"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VtControl1
        '
        Me.VtControl1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.VtControl1.Bild = CType(resources.GetObject("VtControl1.Bild"), System.Drawing.Image)
        Me.VtControl1.Durchgestrichen = False
        Me.VtControl1.DurchgestrichenBeiClick = True
        Me.VtControl1.Location = New System.Drawing.Point(222, 5)
        Me.VtControl1.Name = "VtControl1"
        Me.VtControl1.Rand = True
        Me.VtControl1.Size = New System.Drawing.Size(20, 20)
        Me.VtControl1.TabIndex = 41
        Me.VtControl1.Text = "VtControl1"
        Me.ToolTip1.SetToolTip(Me.VtControl1, "Bestimmt, ob von VocTrainor Ton ausgelöst werden soll")
        '
        'Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 50)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(652, 362)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.VtPanel3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.VtPanel2)
        Me.Controls.Add(Me.VtPanel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Einstellungen"
        Me.Text = "Einstellungen"
        Me.VtPanel3.ResumeLayout(False)
        Me.VtPanel2.ResumeLayout(False)
        Me.VtPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VtControl1 As VTControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents VtControl3 As VTControl
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents VtLinkLabel1 As VTLinkLabel
    Friend WithEvents VtLinkLabel2 As VTLinkLabel
    Friend WithEvents VtLinkLabel4 As VTLinkLabel
    Friend WithEvents VtPanel1 As VTPanel
    Friend WithEvents VtPanel2 As VTPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents VtLinkLabel3 As VTLinkLabel
    Friend WithEvents VtLinkLabel5 As VTLinkLabel
    Friend WithEvents VtPanel3 As VTPanel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
