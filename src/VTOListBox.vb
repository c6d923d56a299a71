' Draws each item as a 60 px row with four fields read from the item text and separated by "|":
' lesson name, language, description and author. Even rows use a horizontal gradient from
' My.Settings.Farbe to DunklereFarbe of it with black text, and odd rows use the reverse gradient
' with white text. In the designer only a label is drawn.
Imports System.Drawing.Drawing2D

Public Class VTOListBox
    Inherits ListBox
    Public Sub New()
        Me.DrawMode = DrawMode.OwnerDrawFixed
        ' 60 px fits the title at the top and the Sprache and Beschreibung rows at 25 and 42 px.
        Me.ItemHeight = 60
        Me.AllowDrop = True
    End Sub
    ''' <summary>
    ''' Zeichnet das Item
    ''' </summary>
    Private Sub OnDrawItems(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem
        Dim itemBounds As Rectangle = New Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        Dim Eintrag As Object
        Try
            Eintrag = Me.Items(e.Index)
        Catch ex As Exception
            ' Once split below, this text becomes the lesson name and the other fields are empty.
            Eintrag = "Noch keine Kommentare"
        End Try
        With e.Graphics
            If Me.DesignMode Then
                .DrawString("Onlineinhalte Listbox", Me.Font, Brushes.Black, 0, 0)
            Else
                ' Fields missing from the item, or from the placeholder text, are drawn empty.
                Dim Lektionsname As String = (Eintrag.ToString & "|||").Split("|")(0)
                ' For "A|B" the padded text "A|B|||" splits into A, B and three empty parts, so
                ' Beschreibung and Autor are empty.
                Dim Sprache As String = (Eintrag.ToString & "|||").Split("|")(1)
                Dim Beschreibung As String = (Eintrag.ToString & "|||").Split("|")(2)
                Dim Autor As String = (Eintrag.ToString & "|||").Split("|")(3)
                .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                If e.Index Mod 2 = 0 Then
                    .FillRectangle(New LinearGradientBrush(itemBounds, My.Settings.Farbe, DunklereFarbe(My.Settings.Farbe), Drawing2D.LinearGradientMode.Horizontal), itemBounds) 'Hintergrund zeichnen
                    .DrawString(Lektionsname, New Font("Segoe UI", 14, FontStyle.Bold), Brushes.Black, itemBounds.X + 5, itemBounds.Y) 'Lektionsname zeichnen
                    .DrawString("Sprache: ", New Font("Segoe UI", 10, FontStyle.Bold), Brushes.Black, itemBounds.X + 6, itemBounds.Y + 25)
                    ' Values start at X + 100 so they line up after the bold labels.
                    .DrawString(Sprache, New Font("Segoe UI", 10), Brushes.Black, itemBounds.X + 100, itemBounds.Y + 25)
                    .DrawString("Beschreibung", New Font("Segoe UI", 10, FontStyle.Bold), Brushes.Black, itemBounds.X + 6, itemBounds.Y + 42)
                    .DrawString(Beschreibung, New Font("Segoe UI", 10), Brushes.Black, itemBounds.X + 100, itemBounds.Y + 42)
                    ' The label is placed left of the right edge by the width of "Von: " plus the
                    ' author, and the author is right-aligned, so the label ends about where the
                    ' name begins.
                    .DrawString("von:", New Font("Segoe UI", 10, FontStyle.Bold), Brushes.Black, itemBounds.Right - .MeasureString("Von: " & Autor, New Font("Segoe UI", 10)).Width, itemBounds.Y + 2)
                    .DrawString(Autor, New Font("Segoe UI", 10), Brushes.Black, itemBounds.Right - .MeasureString(Autor, New Font("Segoe UI", 10)).Width, itemBounds.Y + 2)
                Else
                    ' Odd rows reverse the gradient and use white text, so neighbouring rows
                    ' contrast.
                    .FillRectangle(New LinearGradientBrush(itemBounds, DunklereFarbe(My.Settings.Farbe), My.Settings.Farbe, Drawing2D.LinearGradientMode.Horizontal), itemBounds) 'Hintergrund zeichnen
                    .DrawString(Lektionsname, New Font("Segoe UI", 14, FontStyle.Bold), Brushes.White, itemBounds.X + 5, itemBounds.Y) 'Lektionsname zeichnen
                    .DrawString("Sprache: ", New Font("Segoe UI", 10, FontStyle.Bold), Brushes.White, itemBounds.X + 6, itemBounds.Y + 25)
                    .DrawString(Sprache, New Font("Segoe UI", 10), Brushes.White, itemBounds.X + 100, itemBounds.Y + 25)
                    .DrawString("Beschreibung", New Font("Segoe UI", 10, FontStyle.Bold), Brushes.White, itemBounds.X + 6, itemBounds.Y + 42)
                    .DrawString(Beschreibung, New Font("Segoe UI", 10), Brushes.White, itemBounds.X + 100, itemBounds.Y + 42)
                    .DrawString("von:", New Font("Segoe UI", 10, FontStyle.Bold), Brushes.White, itemBounds.Right - .MeasureString("Von: " & Autor, New Font("Segoe UI", 10)).Width, itemBounds.Y + 2)
                    .DrawString(Autor, New Font("Segoe UI", 10), Brushes.White, itemBounds.Right - .MeasureString(Autor, New Font("Segoe UI", 10)).Width, itemBounds.Y + 2)
                End If
            End If
        End With
    End Sub
End Class
