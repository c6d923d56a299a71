Partial Class DialogForm

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'DialogForm
        '
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.KeyPreview = True
        Me.Name = "DialogForm"
        Me.ResumeLayout(False)

    End Sub

End Class
