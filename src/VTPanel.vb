''' <summary>
''' Ein Benutzersteuerelement, das wie ein Panel funktioniert aber den VocTrainor Hintergrund zeichnet.
''' </summary>
Public Class VTPanel
    Inherits Panel

    Public Sub New()
        MyBase.New()
    End Sub

    Private Sub VTPanel_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        With e.Graphics
            ' The settings colour fills everything first, and the white or tiled area drawn from x
            ' 10 to Width-1 leaves a 10-pixel coloured strip on the left.
            .FillRectangle(Brush:=New SolidBrush(My.Settings.Farbe), rect:=ClientRectangle)
            If BackgroundImage Is Nothing Then
                .FillRectangle(Brush:=Brushes.White, rect:=New Rectangle(New Point(10, 1), New Size(Width - 11, Height - 2)))
            Else
                .FillRectangle(Brush:=New TextureBrush(BackgroundImage, System.Drawing.Drawing2D.WrapMode.TileFlipX), rect:=New Rectangle(New Point(10, 1), New Size(Width - 11, Height - 2)))
            End If
        End With
    End Sub
End Class
