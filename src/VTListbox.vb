Imports System.Drawing.Drawing2D
'Ein Namespace ist nützlich, um Objekte mit gleichem Namen zusammenzufassen
<ToolboxBitmap(GetType(ListBox))> Public Class VTListbox : Inherits ListBox
    Public Sub New()
        Me.BackColor = Color.White
        ' With OwnerDrawFixed, every row is painted by the DrawItem handler at the fixed
        ' ItemHeight of 20.
        Me.DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ItemHeight = 20
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Private Sub OnDrawItems(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem
        'Die Elemente werden im Format Vokabel|Bedeutung übergeben. Vorangestellte Artikel der Bedeutung (el, la, los, las, the, le, les) werden grün gezeichnet

        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        Dim TextColor As Color = Color.Black
        Dim Vokabel As Object
        Dim R As Rectangle = e.Bounds
        ' e.Index is -1 when there is no item to draw, as in an empty list. The lookup then throws
        ' and the placeholder is drawn.
        Try
            Vokabel = Me.Items.Item(e.Index)
        Catch ex As Exception
            Vokabel = "Noch keine Vokabel"
        End Try
        If e.State = (e.State Or DrawItemState.Selected) Then 'Wenn das Element angeklickt ist, wird es blau gefärbt
            e.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(209, 232, 255)), New Rectangle(R.X + 1, R.Y + 1, R.Width - 3, R.Height - 2)) 'Das Symbol × mit den Wingdings und mit rechtem Abstand erstellen (mit Wingdings kann man leicht Symbole darstellen. Die Schriftart lässt sich einfach ändern)
            e.Graphics.DrawRectangle(New Pen(New SolidBrush(Color.FromArgb(102, 167, 232)), 1), New Rectangle(R.X + 1, R.Y + 1, R.Width - 3, R.Height - 2))
            ' The mark sits 15 pixels from the right edge, the same zone MouseMove arms for
            ' removal.
            e.Graphics.DrawString("û", New Font("Wingdings", 12), Brushes.Red, R.Width - 15, R.Y + 2)
        ElseIf Me.Items.IndexOf(Vokabel) Mod 2 Then 'Wenn der Index nicht durch 2 teilbar ist, ist er ungerade und das Element bekommt die Fensterfarbe
            e.Graphics.FillRectangle(SystemBrushes.Window, R)
        Else
            e.Graphics.FillRectangle(Brushes.White, R)
        End If
        Dim Textbrush As New SolidBrush(TextColor), Textfont = New Font(e.Font, FontStyle.Regular) 'Zeichentool für den Text erstellen: Die VB-Farbe Schwarz und die Schriftart, mit der auch der ComboBox-Text angezeigt wird

        Dim MitteX As Integer = R.X + CInt(R.Width / 2)
        ' Text before the first "|". Without a "|", both halves get the whole string.
        Dim TextLinks As String = Vokabel.ToString.Split(New Char() {"|"c}).First() 'Die Vokabel aus dem Array laden. Char() ist wichtig, damit der Compiler weiß, dass er mit einem Char() und nicht einem String arbeiten muss
        ' Widths are measured with the control's Font, while drawing uses Textfont.
        Dim TextbreiteL As SizeF = e.Graphics.MeasureString(TextLinks, Font) 'Breite des Texts bestimmen
        ' The left limit is half the row minus 10 pixels. A 200-pixel row allows 90 pixels here
        ' and 110 for the right part.
        If TextbreiteL.Width > CInt(R.Width / 2 - 10) Then 'Wenn der Text größer als der halbe Listbox-Elementerbereich - 10 Pixel (Textrand) ist, dann...
            Do
                TextLinks = TextLinks.Substring(0, TextLinks.Length - 1) 'wird solange Buchstabe für Buchstabe aus dem String entfernt, bis 
                TextbreiteL = e.Graphics.MeasureString(TextLinks & "...", Font) 'dieser String + drei Pünktchen zusammen weniger breit sind als der halbe Listbox-Elementerbereich - 10 Pixel.
            Loop While Not TextbreiteL.Width < CInt(R.Width / 2 - 10) 'Die Schleife wird solange wiederholt wie der Bereich so breit ist
            TextLinks &= "..."
            e.Graphics.DrawString(TextLinks, Textfont, Textbrush, R.X + 1, R.Y + 2) 'Den gekürzten String mit den Pünktchen zeichnen
        Else
            e.Graphics.DrawString(TextLinks, Textfont, Textbrush, R.X + 1, R.Y + 2) 'Sonst einfach den normalen String zeichnen
        End If

        Dim TextRechts As String = Vokabel.ToString.Split(New Char(0) {"|"c}).Last() 'Den zweiten Teil des Strings finden
        Dim TextPositionX As Integer = R.X + MitteX
        ' ToLower makes the check case-insensitive, and the trailing space keeps words that only
        ' begin with these letters from matching.
        If TextRechts.ToLower.StartsWith("el ") Or TextRechts.ToLower.StartsWith("la ") Or TextRechts.ToLower.StartsWith("los ") Or TextRechts.ToLower.StartsWith("las ") Or TextRechts.ToLower.StartsWith("the ") Or TextRechts.ToLower.StartsWith("le ") Or TextRechts.ToLower.StartsWith("la ") Or TextRechts.ToLower.StartsWith("les ") Then
            e.Graphics.DrawString(TextRechts.Split(New Char() {" "c}).First(), Textfont, Brushes.Green, TextPositionX, R.Y + 2) 'Ersten Teil des Strings in grün zeichnen und TextpositionX verschieben
            ' The rest starts after the article's width plus one space. Only the rest is measured
            ' and shortened below.
            TextPositionX += CInt(e.Graphics.MeasureString(TextRechts.Split(New Char() {" "c}).First() & " ", Font).Width)
            TextRechts = TextRechts.Substring(TextRechts.Split(New Char() {" "c}).First().Length + 1)
        End If

        Dim TextbreiteR As SizeF = e.Graphics.MeasureString(TextRechts, Font) 'Breite des 2. Texts bestimmen
        If TextbreiteR.Width > CInt(R.Width / 2 + 10) Then 'Wenn der Text größer als der halbe Listbox-Elementerbereich + 10 Pixel ist, dann...
            Do
                TextRechts = TextRechts.Substring(0, TextRechts.Length - 1) 'wird solange Buchstabe für Buchstabe aus dem String entfernt, bis 
                TextbreiteR = e.Graphics.MeasureString(TextRechts & "...", Font) 'dieser String + drei Pünktchen zusammen weniger breit sind als der halbe Listbox-Elementerbereich + 10 Pixel.
            Loop While Not TextbreiteR.Width < CInt(R.Width / 2 + 10) 'Die Schleife wird solange wiederholt wie der Bereich so breit ist
            TextRechts &= "..."
            e.Graphics.DrawString(TextRechts, Textfont, Textbrush, TextPositionX, R.Y + 2)
        Else
            e.Graphics.DrawString(TextRechts, Textfont, Textbrush, TextPositionX, R.Y + 2) 'den 2. Teil des Strings zeichnen
        End If
        Textbrush.Dispose()
        Textfont.Dispose()
    End Sub

    Private Sub VTListbox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete AndAlso Me.SelectedItems.Count > 0 Then
            'Löschen von Elementen mit Entf-Taste
            Me.Items.Remove(Me.SelectedItem)
            ' Parent must be a Vokabelliste, or CType throws. Only the one SelectedItem is
            ' removed.
            CType(Me.Parent, Vokabelliste).Speichern()
        End If
    End Sub

    Private IsRemoving As Boolean = False
    Private Sub VTListbox_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' IsRemoving is only set while the mouse is over the selected row's right 15 pixels, so a
        ' click removes only there.
        If IsRemoving Then
            Me.Items.Remove(Me.SelectedItem)
            Me.Cursor = Cursors.Default
            IsRemoving = False
            CType(Me.Parent, Vokabelliste).Speichern()
        End If
    End Sub

    Private Sub VTListbox_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' With nothing selected, the cursor and IsRemoving keep their last state.
        If Me.SelectedItems.Count > 0 Then
            If e.Location.X > Me.GetItemRectangle(Me.SelectedIndex).Width - 15 Then 'Wenn die Maus in den rechten 15 Pixeln des Elements steht
                ' Cursor.Position is converted to client coordinates so the vertical position is
                ' checked as well.
                If Me.GetItemRectangle(Me.SelectedIndex).Contains(Me.PointToClient(Cursor.Position)) Then 'Funktion wird durchlaufen, um die Position des Mauszeigers 'innerhalb' des Selektierten Elementes zu untersuchen
                    Me.Cursor = Cursors.Hand
                    IsRemoving = True
                    Exit Sub
                End If
            End If
            Me.Cursor = Cursors.Default
            IsRemoving = False
        End If
    End Sub

End Class
