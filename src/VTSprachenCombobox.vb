''' <summary>
''' For each item, looks for a PNG named after the item text in the VocTrainor\Bilder folder under
''' Form1.Dir. If one exists, it draws the picture as a square icon with the text to its right;
''' otherwise it draws only the text at the left edge.
''' </summary>
Public Class VTSprachenCombobox
    Inherits ComboBox
    Sub New()
        Me.DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed
    End Sub

    Private Sub VTSprachenCombobox_DrawItem(sender As Object, e As DrawItemEventArgs) Handles Me.DrawItem
        e.DrawBackground()
        ' Index -1 (nothing selected) has no item to draw.
        If e.Index < 0 Then Exit Sub
        With e.Graphics
            ' The picture is loaded from disk on every draw and disposed right after by the Using
            ' block.
            If System.IO.File.Exists(Form1.Dir & "\VocTrainor\Bilder\" & Me.Items(e.Index).ToString & ".png") Then
                Using Bild As Image = Image.FromFile(Form1.Dir & "\VocTrainor\Bilder\" & Me.Items(e.Index).ToString & ".png")
                    .DrawImage(Bild, 1, e.Bounds.Y, Me.ItemHeight - 3, Me.ItemHeight - 3)
                End Using
                ' The text starts at x = ItemHeight, just right of the icon, which is ItemHeight -
                ' 3 wide.
                .DrawString(Me.Items(e.Index).ToString, Me.Font, New SolidBrush(Me.ForeColor), Me.ItemHeight, e.Bounds.Y)
            Else
                .DrawString(Me.Items(e.Index).ToString, Me.Font, New SolidBrush(Me.ForeColor), 1, e.Bounds.Y)
            End If
        End With
    End Sub
End Class
