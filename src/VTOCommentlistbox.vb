' Draws each list item as a speech bubble with a pointer on its left, a grey drop shadow, a
' one-line comment cut down with "..." to fit, and the user name below its right end. The item
' text is split in two: the part after the last "]" is the comment, and the first space-separated
' word with its brackets trimmed is the user name. Unselected bubbles alternate by index between
' My.Settings.Farbe and DunklereFarbe of it, and the selected one is white. Double-clicking shows
' the complete item text.
Imports System.Drawing.Drawing2D

Public Class VTOCommentlistbox
    Inherits ListBox

    Sub New()
        Me.BackColor = Color.White
        Me.DrawMode = DrawMode.OwnerDrawFixed
        Me.ItemHeight = 50
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
    Private Sub OnDrawItems(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            ' The bubble is inset 10 px at top, bottom and right, so with ItemHeight 50 it is 30
            ' px tall and leaves room for the name and the shadow.
            Dim itemBounds As Rectangle = New Rectangle(e.Bounds.X, e.Bounds.Y + 10, e.Bounds.Width - 10, e.Bounds.Height - 20)
            Dim Kommentar, Nutzer As String
            Dim objCommentcontainer As Object
            ' When e.Index does not resolve to an item, such as -1 in an empty list, the
            ' placeholder text is drawn instead.
            Try
                objCommentcontainer = Me.Items(e.Index)
            Catch ex As Exception
                objCommentcontainer = "Noch keine Kommentare"
            End Try
            ' For "[u1] Hallo" this gives " Hallo", which is trimmed to "Hallo"; text without "]"
            ' is kept whole.
            Kommentar = objCommentcontainer.ToString.Split("]").Last
            Kommentar = Kommentar.Trim()
            Dim KommentarSize As SizeF = .MeasureString(Kommentar, New Font("Segoe UI", 10))
            If KommentarSize.Width > itemBounds.Right - 30 - itemBounds.X Then
                ' Each pass removes 4 characters and adds "...", so the text shrinks by one
                ' character per pass until it fits 30 px inside the bubble, or only "..." is left.
                Do
                    Kommentar = Kommentar.Substring(0, Kommentar.Length - 4) & "..."
                    KommentarSize = .MeasureString(Kommentar, New Font("Segoe UI", 10))
                Loop Until KommentarSize.Width < itemBounds.Right - 30 - itemBounds.X OrElse Kommentar.Length <= 3
            End If
            Nutzer = objCommentcontainer.ToString.Split(" ").First
            ' "[u1]" becomes "u1.", and the placeholder gives "Noch.".
            Nutzer = Nutzer.Trim("[").Trim("]") & "."
            Dim RoundRectPath As New GraphicsPath
            ' The outline starts at the pointer tip (X, Y+10) and runs to the body at X+20. It
            ' follows four 10 px corner arcs and closes back to the tip from (X+20, Y+20), which
            ' forms a triangle to the left of the body.
            RoundRectPath.AddLine(itemBounds.X, itemBounds.Y + 10, itemBounds.X + 20, itemBounds.Y + 10)
            RoundRectPath.AddArc(itemBounds.X + 20, itemBounds.Y, 10, 10, 180, 90)
            RoundRectPath.AddArc(itemBounds.Right - 10, itemBounds.Y, 10, 10, 270, 90)
            RoundRectPath.AddArc(itemBounds.Right - 10, itemBounds.Bottom - 10, 10, 10, 0, 90)
            RoundRectPath.AddArc(itemBounds.X + 20, itemBounds.Bottom - 10, 10, 10, 90, 90)
            RoundRectPath.AddLine(itemBounds.X + 20, itemBounds.Y + 20, itemBounds.X, itemBounds.Y + 10)
            RoundRectPath.CloseFigure()
            Dim shadowMatrix As New Matrix
            shadowMatrix.Translate(5, 5)
            ' The shadow is the same outline shifted 5 px right and down and filled first, so the
            ' bubble covers all of it except the lower right edge.
            Dim shadowPath As GraphicsPath = RoundRectPath.Clone
            shadowPath.Transform(shadowMatrix)
            .FillPath(Brushes.LightGray, shadowPath)
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                .FillPath(Brushes.White, RoundRectPath)
                ' Y + 15 minus half the text height centres the line in the 30 px bubble.
                .DrawString(Kommentar, New Font("Segoe UI", 10), Brushes.Black, (itemBounds.X) + 20, (itemBounds.Y) + 15 - CInt(.MeasureString(Kommentar, New Font("Segoe UI", 10)).Height / 2))
            Else
                If (e.Index Mod 2) = 0 Then
                    .FillPath(New SolidBrush(My.Settings.Farbe), RoundRectPath)
                    .DrawString(Kommentar, New Font("Segoe UI", 10), Brushes.Black, (itemBounds.X) + 20, (itemBounds.Y) + 15 - CInt(.MeasureString(Kommentar, New Font("Segoe UI", 10)).Height / 2))
                Else
                    .FillPath(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), RoundRectPath)
                    .DrawString(Kommentar, New Font("Segoe UI", 10), Brushes.White, (itemBounds.X) + 20, (itemBounds.Y) + 15 - CInt(.MeasureString(Kommentar, New Font("Segoe UI", 10)).Height / 2))
                End If
            End If
            ' Bottom - 2 places the name in the 10 px gap below the bubble.
            .DrawString(Nutzer, New Font("Segoe UI", 7.5), Brushes.Black, itemBounds.Right - 30, itemBounds.Bottom - 2)
        End With
    End Sub
    Private Sub VTOCommentlistbox_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        If Me.SelectedItems.Count > 0 Then
            MessageBox.Show(Me.SelectedItem.ToString, "Kommentar")
        End If
    End Sub
End Class
