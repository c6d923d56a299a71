<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Memory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Memory))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.VtMemorykärtchen10 = New VTMemorykärtchen()
        Me.VtMemorykärtchen11 = New VTMemorykärtchen()
        Me.VtMemorykärtchen12 = New VTMemorykärtchen()
        Me.VtMemorykärtchen7 = New VTMemorykärtchen()
        Me.VtMemorykärtchen8 = New VTMemorykärtchen()
        Me.VtMemorykärtchen9 = New VTMemorykärtchen()
        Me.VtMemorykärtchen4 = New VTMemorykärtchen()
        Me.VtMemorykärtchen5 = New VTMemorykärtchen()
        Me.VtMemorykärtchen6 = New VTMemorykärtchen()
        Me.VtMemorykärtchen3 = New VTMemorykärtchen()
        Me.VtMemorykärtchen2 = New VTMemorykärtchen()
        Me.VtMemorykärtchen1 = New VTMemorykärtchen()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'VtMemorykärtchen10
        '
        Me.VtMemorykärtchen10.Location = New System.Drawing.Point(303, 260)
        Me.VtMemorykärtchen10.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen10.Name = "VtMemorykärtchen10"
        Me.VtMemorykärtchen10.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen10.TabIndex = 11
        Me.VtMemorykärtchen10.Text = "VtMemorykärtchen10"
        '
        'VtMemorykärtchen11
        '
        Me.VtMemorykärtchen11.Location = New System.Drawing.Point(409, 260)
        Me.VtMemorykärtchen11.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen11.Name = "VtMemorykärtchen11"
        Me.VtMemorykärtchen11.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen11.TabIndex = 10
        Me.VtMemorykärtchen11.Text = "VtMemorykärtchen11"
        '
        'VtMemorykärtchen12
        '
        Me.VtMemorykärtchen12.Location = New System.Drawing.Point(409, 150)
        Me.VtMemorykärtchen12.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen12.Name = "VtMemorykärtchen12"
        Me.VtMemorykärtchen12.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen12.TabIndex = 9
        Me.VtMemorykärtchen12.Text = "VtMemorykärtchen12"
        '
        'VtMemorykärtchen7
        '
        Me.VtMemorykärtchen7.Location = New System.Drawing.Point(409, 40)
        Me.VtMemorykärtchen7.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen7.Name = "VtMemorykärtchen7"
        Me.VtMemorykärtchen7.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen7.TabIndex = 8
        Me.VtMemorykärtchen7.Text = "VtMemorykärtchen7"
        '
        'VtMemorykärtchen8
        '
        Me.VtMemorykärtchen8.Location = New System.Drawing.Point(197, 150)
        Me.VtMemorykärtchen8.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen8.Name = "VtMemorykärtchen8"
        Me.VtMemorykärtchen8.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen8.TabIndex = 7
        Me.VtMemorykärtchen8.Text = "VtMemorykärtchen8"
        '
        'VtMemorykärtchen9
        '
        Me.VtMemorykärtchen9.Location = New System.Drawing.Point(303, 40)
        Me.VtMemorykärtchen9.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen9.Name = "VtMemorykärtchen9"
        Me.VtMemorykärtchen9.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen9.TabIndex = 6
        Me.VtMemorykärtchen9.Text = "VtMemorykärtchen9"
        '
        'VtMemorykärtchen4
        '
        Me.VtMemorykärtchen4.Location = New System.Drawing.Point(91, 40)
        Me.VtMemorykärtchen4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen4.Name = "VtMemorykärtchen4"
        Me.VtMemorykärtchen4.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen4.TabIndex = 5
        Me.VtMemorykärtchen4.Text = "VtMemorykärtchen4"
        '
        'VtMemorykärtchen5
        '
        Me.VtMemorykärtchen5.Location = New System.Drawing.Point(197, 260)
        Me.VtMemorykärtchen5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen5.Name = "VtMemorykärtchen5"
        Me.VtMemorykärtchen5.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen5.TabIndex = 4
        Me.VtMemorykärtchen5.Text = "VtMemorykärtchen5"
        '
        'VtMemorykärtchen6
        '
        Me.VtMemorykärtchen6.Location = New System.Drawing.Point(197, 40)
        Me.VtMemorykärtchen6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen6.Name = "VtMemorykärtchen6"
        Me.VtMemorykärtchen6.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen6.TabIndex = 3
        Me.VtMemorykärtchen6.Text = "VtMemorykärtchen6"
        '
        'VtMemorykärtchen3
        '
        Me.VtMemorykärtchen3.Location = New System.Drawing.Point(303, 150)
        Me.VtMemorykärtchen3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen3.Name = "VtMemorykärtchen3"
        Me.VtMemorykärtchen3.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen3.TabIndex = 2
        Me.VtMemorykärtchen3.Text = "VtMemorykärtchen3"
        '
        'VtMemorykärtchen2
        '
        Me.VtMemorykärtchen2.Location = New System.Drawing.Point(91, 150)
        Me.VtMemorykärtchen2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen2.Name = "VtMemorykärtchen2"
        Me.VtMemorykärtchen2.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen2.TabIndex = 1
        Me.VtMemorykärtchen2.Text = "VtMemorykärtchen2"
        '
        'VtMemorykärtchen1
        '
        Me.VtMemorykärtchen1.Location = New System.Drawing.Point(91, 260)
        Me.VtMemorykärtchen1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.VtMemorykärtchen1.Name = "VtMemorykärtchen1"
        Me.VtMemorykärtchen1.Size = New System.Drawing.Size(100, 100)
        Me.VtMemorykärtchen1.TabIndex = 0
        Me.VtMemorykärtchen1.Text = "VtMemorykärtchen1"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1
        '
        'Timer3
        '
        Me.Timer3.Interval = 1
        '
        'Memory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.VtMemorykärtchen10)
        Me.Controls.Add(Me.VtMemorykärtchen11)
        Me.Controls.Add(Me.VtMemorykärtchen12)
        Me.Controls.Add(Me.VtMemorykärtchen7)
        Me.Controls.Add(Me.VtMemorykärtchen8)
        Me.Controls.Add(Me.VtMemorykärtchen9)
        Me.Controls.Add(Me.VtMemorykärtchen4)
        Me.Controls.Add(Me.VtMemorykärtchen5)
        Me.Controls.Add(Me.VtMemorykärtchen6)
        Me.Controls.Add(Me.VtMemorykärtchen3)
        Me.Controls.Add(Me.VtMemorykärtchen2)
        Me.Controls.Add(Me.VtMemorykärtchen1)
        Me.Font = New System.Drawing.Font("Segoe Print", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "Memory"
        Me.Text = "Memory"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VtMemorykärtchen1 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen2 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen3 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen4 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen5 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen6 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen7 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen8 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen9 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen10 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen11 As VTMemorykärtchen
    Friend WithEvents VtMemorykärtchen12 As VTMemorykärtchen
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
End Class
