''' <summary>
''' Fills a fixed German changelog dialog when it loads and closes it from a button. Label1 shows
''' the assembly name and its version text, and TextBox1 gets six bullet lines joined with
''' vbNewLine. Button1 sets DialogResult to OK, which closes a dialog opened with ShowDialog.
''' </summary>
Public Class AboutChangelog
    Private Sub AboutChangelog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Neu in " & My.Application.Info.AssemblyName & " " & My.Application.Info.Version.ToString
        TextBox1.Text = "● Lektionen anlegen, importieren, durchsuchen und drucken" & vbNewLine &
                        "● Vokabeln hinzufügen und löschen" & vbNewLine &
                        "● Lernen mit Abfrage, Vokabelkärtchen und Memory" & vbNewLine &
                        "● Auswertungen als Liste und Diagramm" & vbNewLine &
                        "● Notizen, Fremdzeichen, Events und Onlineinhalte" & vbNewLine &
                        "● Farbe, Sound und Geschwindigkeit in den Einstellungen"
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
