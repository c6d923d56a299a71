''' <summary>
''' Collects one non-empty line of text as a modal dialog: the button is enabled only while the box
''' holds text, and clicking it stores the text in the form's Text and returns OK.
''' </summary>
Public Class InPut
    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.TextLength > 0 Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Text = TextBox1.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
