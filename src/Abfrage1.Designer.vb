<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Abfrage1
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Fehlerart = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.VtLine1 = New VocTrainor.VTLine()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.VtPieChart1 = New VocTrainor.VTPieChart()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.VtLinkLabel1 = New VocTrainor.VTLinkLabel()
        Me.VtZurück1 = New VocTrainor.VTZurück()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button1.Location = New System.Drawing.Point(330, 168)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 40)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Bestätigen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.TextBox1.Location = New System.Drawing.Point(150, 119)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 43)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(573, 75)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "<Frage>"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Orange
        Me.Label3.Location = New System.Drawing.Point(330, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 21)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "<Lektion>"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'Label_Fehlerart
        '
        Me.Label_Fehlerart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label_Fehlerart.Location = New System.Drawing.Point(147, 165)
        Me.Label_Fehlerart.Name = "Label_Fehlerart"
        Me.Label_Fehlerart.Size = New System.Drawing.Size(177, 43)
        Me.Label_Fehlerart.TabIndex = 37
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Noch <0> Vokabel"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.VtLine1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.VtPieChart1)
        Me.Panel1.Location = New System.Drawing.Point(0, 322)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(595, 50)
        Me.Panel1.TabIndex = 41
        '
        'VtLine1
        '
        Me.VtLine1.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtLine1.Location = New System.Drawing.Point(0, 0)
        Me.VtLine1.Name = "VtLine1"
        Me.VtLine1.Size = New System.Drawing.Size(595, 1)
        Me.VtLine1.TabIndex = 40
        Me.VtLine1.Text = "VtLine1"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(456, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "0 Korrekte"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(456, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "0 Falsche"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VtPieChart1
        '
        Me.VtPieChart1.Location = New System.Drawing.Point(542, 0)
        Me.VtPieChart1.Name = "VtPieChart1"
        Me.VtPieChart1.Size = New System.Drawing.Size(50, 50)
        Me.VtPieChart1.TabIndex = 41
        Me.VtPieChart1.Text = "VtPieChart1"
        Me.VtPieChart1.Wert1 = 0
        Me.VtPieChart1.Wert2 = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(150, 211)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 103)
        Me.Panel2.TabIndex = 42
        Me.Panel2.Visible = False
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.Label9.Location = New System.Drawing.Point(0, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(298, 51)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "<Richtiges>"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(0, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(298, 20)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "richtig wäre"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(298, 30)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Falsch"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(41, 119)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 43
        Me.PictureBox1.TabStop = False
        '
        'VtLinkLabel1
        '
        Me.VtLinkLabel1.AutoSize = True
        Me.VtLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel1.Location = New System.Drawing.Point(456, 147)
        Me.VtLinkLabel1.Name = "VtLinkLabel1"
        Me.VtLinkLabel1.Size = New System.Drawing.Size(81, 15)
        Me.VtLinkLabel1.TabIndex = 47
        Me.VtLinkLabel1.Text = "Fremdzeichen"
        '
        'VtZurück1
        '
        Me.VtZurück1.Location = New System.Drawing.Point(0, 0)
        Me.VtZurück1.Name = "VtZurück1"
        Me.VtZurück1.Size = New System.Drawing.Size(40, 40)
        Me.VtZurück1.TabIndex = 38
        Me.VtZurück1.Text = "VtZurück1"
        '
        'Abfrage1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(597, 372)
        Me.Controls.Add(Me.VtLinkLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.VtZurück1)
        Me.Controls.Add(Me.Label_Fehlerart)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Abfrage1"
        Me.Text = "Abfrage"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label_Fehlerart As System.Windows.Forms.Label
    Friend WithEvents VtZurück1 As VocTrainor.VTZurück
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents VtLine1 As VocTrainor.VTLine
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents VtPieChart1 As VocTrainor.VTPieChart
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents VtLinkLabel1 As VocTrainor.VTLinkLabel
End Class
