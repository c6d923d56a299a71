<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Onlineinhalte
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Onlineinhalte))
        Me.VtTabControl1 = New VTTabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.VtLinkLabel1 = New VTLinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.VtoListBox1 = New VTOListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.VtLade1 = New VTLade()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VtTabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'VtTabControl1
        '
        Me.VtTabControl1.Controls.Add(Me.TabPage1)
        Me.VtTabControl1.Controls.Add(Me.TabPage2)
        Me.VtTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VtTabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.VtTabControl1.ItemSize = New System.Drawing.Size(100, 30)
        Me.VtTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.VtTabControl1.Name = "VtTabControl1"
        Me.VtTabControl1.SelectedIndex = 0
        Me.VtTabControl1.Size = New System.Drawing.Size(584, 361)
        Me.VtTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.VtTabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.VtLinkLabel1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(576, 323)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Start"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'VtLinkLabel1
        '
        Me.VtLinkLabel1.AutoSize = True
        Me.VtLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.VtLinkLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.VtLinkLabel1.Location = New System.Drawing.Point(11, 140)
        Me.VtLinkLabel1.Name = "VtLinkLabel1"
        Me.VtLinkLabel1.Size = New System.Drawing.Size(124, 19)
        Me.VtLinkLabel1.TabIndex = 47
        Me.VtLinkLabel1.Text = "Jan Beispiel"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(11, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(557, 161)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(167, 37)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Onlineinhalte"
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button1.Location = New System.Drawing.Point(213, 285)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Teile deine Lektion!"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.VtoListBox1)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(576, 323)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Lektionen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'VtoListBox1
        '
        Me.VtoListBox1.AllowDrop = True
        Me.VtoListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VtoListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VtoListBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.VtoListBox1.FormattingEnabled = True
        Me.VtoListBox1.ItemHeight = 60
        Me.VtoListBox1.Location = New System.Drawing.Point(3, 33)
        Me.VtoListBox1.Name = "VtoListBox1"
        Me.VtoListBox1.Size = New System.Drawing.Size(570, 287)
        Me.VtoListBox1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 30)
        Me.Panel1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.TextBox1.Location = New System.Drawing.Point(254, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(266, 29)
        Me.TextBox1.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Button2.Location = New System.Drawing.Point(520, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 30)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "🔎"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'VtLade1
        '
        Me.VtLade1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.VtLade1.BackColor = System.Drawing.Color.Orange
        Me.VtLade1.Location = New System.Drawing.Point(255, 143)
        Me.VtLade1.Name = "VtLade1"
        Me.VtLade1.Size = New System.Drawing.Size(75, 75)
        Me.VtLade1.TabIndex = 55
        Me.VtLade1.Text = "VtLade1"
        '
        'BackgroundWorker1
        '
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(254, 30)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Suche"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Onlineinhalte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.VtLade1)
        Me.Controls.Add(Me.VtTabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Onlineinhalte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VocTrainor Onlineinhalte"
        Me.VtTabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VtTabControl1 As VTTabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents VtLade1 As VTLade
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents VtoListBox1 As VTOListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VtLinkLabel1 As VTLinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
