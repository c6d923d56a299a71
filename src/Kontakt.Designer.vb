<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kontakt
    Inherits DialogForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kontakt))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VtLinkLabel1 = New VocTrainor.VTLinkLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.VtLinkLabel2 = New VocTrainor.VTLinkLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(68, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 37)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Kontakt"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(72, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(266, 54)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "<Kontakt>"
        '
        'VtLinkLabel1
        '
        Me.VtLinkLabel1.AutoSize = True
        Me.VtLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel1.Location = New System.Drawing.Point(72, 95)
        Me.VtLinkLabel1.Name = "VtLinkLabel1"
        Me.VtLinkLabel1.Size = New System.Drawing.Size(45, 15)
        Me.VtLinkLabel1.TabIndex = 41
        Me.VtLinkLabel1.Text = "<Link>"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(238, 115)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 42
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'VtLinkLabel2
        '
        Me.VtLinkLabel2.AutoSize = True
        Me.VtLinkLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.VtLinkLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel2.Location = New System.Drawing.Point(72, 111)
        Me.VtLinkLabel2.Name = "VtLinkLabel2"
        Me.VtLinkLabel2.Size = New System.Drawing.Size(45, 15)
        Me.VtLinkLabel2.TabIndex = 43
        Me.VtLinkLabel2.Text = "<Link>"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(12, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        '
        'Kontakt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 150)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.VtLinkLabel2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.VtLinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.KeyPreview = True
        Me.Name = "Kontakt"
        Me.Text = "Kontakt"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel1 As VocTrainor.VTLinkLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents VtLinkLabel2 As VocTrainor.VTLinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
