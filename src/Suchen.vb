''' <summary>
''' Lists the names of lessons in Form1.Lektionen whose name, language or description contains
''' Suchbegriff, ignoring case, and shows how many matched. The caller sets Suchbegriff before the
''' form loads, an empty term matches every lesson, and the button closes the form with OK.
''' </summary>
Public Class Suchen
    Public Property Suchbegriff As String = ""
    Private Sub Suchen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Suchbegriff = Suchbegriff.ToLower
        For Each Lektion As Lektion In Form1.Lektionen
            If Lektion.Name.ToLower.Contains(Suchbegriff) OrElse Lektion.Sprache.ToLower.Contains(Suchbegriff) OrElse Lektion.Beschreibung.ToLower.Contains(Suchbegriff) Then
                VtLektionenListBox1.Items.Add(Lektion.Name)
            End If
        Next
        Label2.Text = "Es wurden " & VtLektionenListBox1.Items.Count.ToString & " Lektionen gefunden."
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
