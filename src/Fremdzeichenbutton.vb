''' <summary>
''' A 30×30 button that shows one character. Clicking it writes that character into its Fremdzeichen
''' form's Zeichen, shows it in Label1, then enables and focuses Button2, so it only works on that
''' form.
''' </summary>
Public Class Fremdzeichenbutton
    Inherits Button

    Public Sub New()
        Me.Size = New Size(30, 30)
        Me.Font = New Font("Segoe UI Light", 10)
    End Sub

    Private Sub Fremdzeichenbutton_Click(sender As Object, e As EventArgs) Handles Me.Click
        DirectCast(Me.FindForm, Fremdzeichen).Label1.Text = """" & Me.Text & """ wird in die Zwischenlage kopiert und eingefügt."
        DirectCast(Me.FindForm, Fremdzeichen).Zeichen = CChar(Me.Text)
        DirectCast(Me.FindForm, Fremdzeichen).Button2.Enabled = True
        DirectCast(Me.FindForm, Fremdzeichen).Button2.Focus()
    End Sub
End Class
