''' <summary>
''' Adds "Vokabel|Bedeutung" lines to the list of Vokabelliste1; the dialog stays open for the next word.
''' </summary>
Public Class VokabelHinzufügen
    Public Property Vokabelliste1 As Vokabelliste

    Private Sub TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        ' Wie bei LektionNeu: Hinzufügen nur, wenn beide Felder Text enthalten.
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Vokabelliste1.ListBox1.Items.Add(TextBox1.Text & "|" & TextBox2.Text)
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
