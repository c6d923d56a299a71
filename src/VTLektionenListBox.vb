''' <summary>
''' Liste der Lektionen: jede Zeile zeigt den Namen und, aus Form1.Lektionen, Beschreibung und Sprache.
''' </summary>
Public Class VTLektionenListBox
    Inherits ListBox

    ''' <summary>
    ''' Solange False, entfernt die Entf-Taste die markierte Lektion wie das Kontextmenü "Entfernen" von Form1.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True)>
    Public Property LöschenUnterdrücken As Boolean = True

    Public Sub New()
        ' Owner-drawn fixed rows of 50 px. The DrawItem handler below paints the bold 12-pt name
        ' at the top and the description at y+27.
        Me.DrawMode = DrawMode.OwnerDrawFixed
        Me.ItemHeight = 50
    End Sub

    Private Sub OnDrawItems(sender As Object, e As DrawItemEventArgs) Handles Me.DrawItem
        ' Index is -1 when there is nothing to draw, for example an empty list receiving focus;
        ' nothing is painted then.
        If e.Index < 0 Then Exit Sub
        Dim R As Rectangle = e.Bounds
        Dim Name As String = Items(e.Index).ToString
        Dim Beschreibung As String = ""
        Dim Sprache As String = ""
        ' The lookup runs on every paint. With duplicate names the last match wins, and a name
        ' missing from Form1.Lektionen leaves both texts empty.
        For Each L As Lektion In Form1.Lektionen
            If L.Name = Name Then
                Beschreibung = L.Beschreibung
                Sprache = L.Sprache
            End If
        Next
        With e.Graphics
            .FillRectangle(Brushes.White, R)
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                .FillRectangle(New SolidBrush(Color.FromArgb(209, 232, 255)), New Rectangle(R.X + 1, R.Y + 1, R.Width - 3, R.Height - 2))
                .DrawRectangle(New Pen(Color.FromArgb(102, 167, 232)), New Rectangle(R.X + 1, R.Y + 1, R.Width - 3, R.Height - 2))
            End If
            .DrawString(Name, New Font(Font.FontFamily, 12, FontStyle.Bold), Brushes.Black, R.X + 5, R.Y + 3)
            .DrawString(Beschreibung, Font, Brushes.DimGray, R.X + 6, R.Y + 27)
            ' The language is right-aligned: its measured width plus 5 px is subtracted from the
            ' row's right edge.
            .DrawString(Sprache, Font, New SolidBrush(DunklereFarbe(My.Settings.Farbe)), R.Right - .MeasureString(Sprache, Font).Width - 5, R.Y + 5)
        End With
    End Sub

    Private Sub VTLektionenListBox_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Delete reaches Form1's context-menu handler only when LöschenUnterdrücken is False,
        ' which is not its default.
        If e.KeyCode = Keys.Delete AndAlso Not LöschenUnterdrücken Then
            Form1.EntfernenToolStripMenuItem_Click(Me, e)
        End If
    End Sub
End Class
