Public Class VTColorButton
    Inherits Control

    Property Color As Color = Color.Red

    Private IsHover As Boolean = False

    Sub New()

        ' The drawing uses fixed coordinates for this 20x20 size.
        Me.Size = New Size(20, 20)
    End Sub

    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)

        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            'Hintergrund flächig zeichnen, um evtl. Übereste des Verlasse-Effekts zu entfernen
            .FillRectangle(New SolidBrush(Parent.BackColor), -1, -1, 21, 21)

            If Me.IsHover Then

                'Mauszeiger-Verlasse-Effekt: nicht nur Rand (in der Farbe Schwarz), sondern gesamte Fläche der Ellipse zeichnen
                .DrawEllipse(New Pen(Brushes.Black, 2) With {.StartCap = Drawing2D.LineCap.Round, .EndCap = Drawing2D.LineCap.Round}, 1, 1, 17, 17)
                ' Fill comes after the ring on the same bounds; the 2-pixel pen is centred on the
                ' edge, so its outer half stays visible around the fill.
                .FillEllipse(New SolidBrush(DunklereFarbe(Color)), 1, 1, 17, 17)

            Else

                'Normanl-Status
                .FillEllipse(New SolidBrush(Color), 1, 1, 17, 17)

            End If

        End With

    End Sub

    Private Sub VTColorButton_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Invalidating only on the first move repaints once per entry rather than on every mouse
        ' movement.
        If Not IsHover Then
            'Nachdem mit der Maus über das Control gefahren wird, wird der Hover-Status eingenommen, so dass der Hover-Effekt gezeichnet werden kann
            IsHover = True
            Me.Invalidate()
        End If
    End Sub

    Private Sub VTColorButton_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave
        'Wenn die Maus das Control verlassen hat, wird der Hover-Status wieder zurückgesetzt, damit der Hover-Effekt nicht mehr gezeichnet wird
        IsHover = False
        Me.Invalidate()
    End Sub

End Class
