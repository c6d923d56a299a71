''' <summary>
''' Draws each list item as a 100-pixel card from a pipe-separated string: field 1 is the bold
''' title, fields 2 and 3 feed the pie chart and its green and red legend, and fields 5, 0 and 4
''' form the bottom line joined by " am " and " von ". The title is also matched against
''' Form1.Lektionen by Name to draw that entry's Beschreibung and Sprache. The constructor switches
''' the list to OwnerDrawFixed, which is what makes the DrawItem handler run for each visible row.
''' </summary>
Public Class VTAuswertungslistbox
    Inherits ListBox

    ''' <summary>
    ''' Row colour is chosen first, and the same colour is passed to CreatePieChart so the chart
    ''' background matches the row.
    ''' </summary>
    Private Sub OnDrawItems(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles MyBase.DrawItem
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        Dim fontcolor As New Color
        fontcolor = Color.Black

        Dim item As Object
        Dim rc As Rectangle
        rc = e.Bounds
        Dim rcbackcolor As Color
        rcbackcolor = Color.White
        Try
            ' e.Index can be -1, for example in an empty list, so indexing throws. The fallback
            ' "0" has no pipe, so Split("|")(1) below throws and the row keeps only its
            ' background.
            item = Me.Items(e.Index)
        Catch ex As Exception
            item = "0"
        End Try
        ' State is a flag set, so the Selected bit is masked out rather than compared directly.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            '' Highlight Selected Item
            e.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(209, 232, 255)), New Rectangle(rc.X + 1, rc.Y + 1, rc.Width - 3, rc.Height - 2))
            e.Graphics.DrawRectangle(New Pen(New SolidBrush(Color.FromArgb(102, 167, 232)), 1), New Rectangle(rc.X + 1, rc.Y + 1, rc.Width - 3, rc.Height - 2))
            fontcolor = Color.Black
            rcbackcolor = Color.FromArgb(209, 232, 255)
        Else
            ' IndexOf returns the first equal entry, so duplicate strings get the same parity.
            If (Me.Items.IndexOf(item) Mod 2 <> 0) Then
                e.Graphics.FillRectangle(SystemBrushes.Window, rc)
                fontcolor = Color.Black
                rcbackcolor = Color.White
            Else
                e.Graphics.FillRectangle(Brushes.White, rc)
                fontcolor = Color.Black
                rcbackcolor = Color.White
            End If
        End If

        ' A string with fewer than six pipe fields throws IndexOutOfRange here. The empty Catch
        ' then stops drawing that row at the failing field, and everything drawn before it stays
        ' visible.
        Try
            With e.Graphics
                'Title
                .DrawString(item.ToString.Split("|")(1), New Font(Me.Font.FontFamily, 12, FontStyle.Bold), New SolidBrush(fontcolor), New Point(5, rc.Y + 5))
                'Lektions Info
                For Each l In Form1.Lektionen
                    ' Every lesson whose Name equals the title draws at the same offsets, so
                    ' several matches would overlap.
                    If l.Name = item.ToString.Split("|")(1) Then
                        .DrawString(l.Beschreibung, New Font(Me.Font.FontFamily, 9, FontStyle.Regular), New SolidBrush(fontcolor), New Point(7, rc.Y + 30))
                        .DrawString(l.Sprache, New Font(Me.Font.FontFamily, 9, FontStyle.Regular), New SolidBrush(fontcolor), New Point(7, rc.Y + 45))
                    End If
                Next
                'Description
                .DrawString(item.ToString.Split("|")(5) & " am " & item.ToString.Split("|")(0) & " von " & item.ToString.Split("|")(4), New Font(Me.Font.FontFamily, 9, FontStyle.Regular), New SolidBrush(fontcolor), New Point(7, rc.Y + rc.Height - 20))
                'Piecart
                .DrawImage(CreatePieChart(item.ToString.Split("|")(2), item.ToString.Split("|")(3), New Size(90, 90), rcbackcolor), Me.Width - 120, rc.Y + 5)
                ' Legend positions are measured from the control's Width, not from rc. With
                ' ItemHeight 100, the green square sits at rc.Y+33 beside text at rc.Y+30, and the
                ' red square at rc.Y+10 beside text at rc.Y+7.
                .FillRectangle(Brushes.Green, New Rectangle(Me.Width - 250, rc.Y + rc.Height - 67, 10, 10))
                .DrawString("Korrekte: " & item.ToString.Split("|")(2), New Font(Me.Font.FontFamily, 9, FontStyle.Regular), New SolidBrush(fontcolor), New Point(Me.Width - 235, rc.Y + rc.Height - 70))

                .FillRectangle(Brushes.Red, New Rectangle(Me.Width - 250, rc.Y + rc.Height - 90, 10, 10))
                .DrawString("Falsche: " & item.ToString.Split("|")(3), New Font(Me.Font.FontFamily, 9, FontStyle.Regular), New SolidBrush(fontcolor), New Point(Me.Width - 235, rc.Y + rc.Height - 93))
            End With
        Catch eh As Exception

        End Try
    End Sub

    Public Sub New()
        Me.BackColor = System.Drawing.Color.White
        Me.DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed
        ' The drawing offsets assume this height. For example, the bottom line is at rc.Y+100-20 =
        ' rc.Y+80.
        Me.ItemHeight = 100
        Me.BorderStyle = Windows.Forms.BorderStyle.None
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
End Class
