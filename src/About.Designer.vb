<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.VtLinkLabel6 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel5 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel4 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel3 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel2 = New VocTrainor.VTLinkLabel()
        Me.VtLinkLabel1 = New VocTrainor.VTLinkLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(40, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(149, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 19)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Version"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(146, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 37)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "VocTrainor"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(149, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 19)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Copyright"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Light", 15.0!)
        Me.Label4.Location = New System.Drawing.Point(37, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 28)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "Danke an..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(128, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 19)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "sowie dessen Community"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(189, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(227, 19)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "für die Hilfe mit dem Französischem"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(257, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(419, 19)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "die mir die nötige Motivation geben, VocTrainor weiterzuentwickeln" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'VtLinkLabel6
        '
        Me.VtLinkLabel6.AutoSize = True
        Me.VtLinkLabel6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.VtLinkLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel6.Location = New System.Drawing.Point(519, 101)
        Me.VtLinkLabel6.Name = "VtLinkLabel6"
        Me.VtLinkLabel6.Size = New System.Drawing.Size(153, 19)
        Me.VtLinkLabel6.TabIndex = 55
        Me.VtLinkLabel6.Text = "Projekt auf VB-Paradise"
        '
        'VtLinkLabel5
        '
        Me.VtLinkLabel5.AutoSize = True
        Me.VtLinkLabel5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.VtLinkLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel5.Location = New System.Drawing.Point(597, 82)
        Me.VtLinkLabel5.Name = "VtLinkLabel5"
        Me.VtLinkLabel5.Size = New System.Drawing.Size(75, 19)
        Me.VtLinkLabel5.TabIndex = 54
        Me.VtLinkLabel5.Text = "Changelog"
        '
        'VtLinkLabel4
        '
        Me.VtLinkLabel4.AutoSize = True
        Me.VtLinkLabel4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.VtLinkLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel4.Location = New System.Drawing.Point(39, 228)
        Me.VtLinkLabel4.Name = "VtLinkLabel4"
        Me.VtLinkLabel4.Size = New System.Drawing.Size(215, 19)
        Me.VtLinkLabel4.TabIndex = 52
        Me.VtLinkLabel4.Text = "Alle Benutzer dieses Programmes,"
        '
        'VtLinkLabel3
        '
        Me.VtLinkLabel3.AutoSize = True
        Me.VtLinkLabel3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.VtLinkLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel3.Location = New System.Drawing.Point(39, 209)
        Me.VtLinkLabel3.Name = "VtLinkLabel3"
        Me.VtLinkLabel3.Size = New System.Drawing.Size(143, 19)
        Me.VtLinkLabel3.TabIndex = 50
        Me.VtLinkLabel3.Text = "Erika Beispiel (Helferin)"
        '
        'VtLinkLabel2
        '
        Me.VtLinkLabel2.AutoSize = True
        Me.VtLinkLabel2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.VtLinkLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel2.Location = New System.Drawing.Point(39, 190)
        Me.VtLinkLabel2.Name = "VtLinkLabel2"
        Me.VtLinkLabel2.Size = New System.Drawing.Size(83, 19)
        Me.VtLinkLabel2.TabIndex = 48
        Me.VtLinkLabel2.Text = "VB-Paradise"
        '
        'VtLinkLabel1
        '
        Me.VtLinkLabel1.AutoSize = True
        Me.VtLinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.VtLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.VtLinkLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel1.Location = New System.Drawing.Point(149, 101)
        Me.VtLinkLabel1.Name = "VtLinkLabel1"
        Me.VtLinkLabel1.Size = New System.Drawing.Size(87, 19)
        Me.VtLinkLabel1.TabIndex = 46
        Me.VtLinkLabel1.Text = "Herausgeber"
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(684, 262)
        Me.Controls.Add(Me.VtLinkLabel6)
        Me.Controls.Add(Me.VtLinkLabel5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.VtLinkLabel4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.VtLinkLabel3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.VtLinkLabel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.VtLinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Über VocTrainor"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel1 As VocTrainor.VTLinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel2 As VocTrainor.VTLinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel3 As VocTrainor.VTLinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel4 As VocTrainor.VTLinkLabel
    Friend WithEvents VtLinkLabel5 As VocTrainor.VTLinkLabel
    Friend WithEvents VtLinkLabel6 As VocTrainor.VTLinkLabel

End Class
