''' <summary>
''' Ein Label für die Statusleiste, das in der Farbe der Leiste gezeichnet wird und beim Überfahren dunkler wird.
''' </summary>
Public Class VTStatusBarLabel
    Inherits Label

    ''' <summary>
    ''' Farbe der Leiste; Form1 setzt sie beim Zeichnen der Leiste auf My.Settings.Farbe.
    ''' </summary>
    Public Property Farbe As Color = Color.Orange

    Private IsHover As Boolean = False

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim SF As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center}
        ' ContentAlignment-Namen enden auf Left, Center oder Right.
        If TextAlign.ToString.EndsWith("Center") Then SF.Alignment = StringAlignment.Center
        If TextAlign.ToString.EndsWith("Right") Then SF.Alignment = StringAlignment.Far
        With e.Graphics
            If IsHover Then
                .FillRectangle(New SolidBrush(DunklereFarbe(Farbe)), ClientRectangle)
            Else
                .FillRectangle(New SolidBrush(Farbe), ClientRectangle)
            End If
            .DrawString(Text, Font, New SolidBrush(ForeColor), ClientRectangle, SF)
        End With
    End Sub

    Private Sub VTStatusBarLabel_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If Not IsHover Then
            IsHover = True
            Invalidate()
        End If
    End Sub

    Private Sub VTStatusBarLabel_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        IsHover = False
        Invalidate()
    End Sub
End Class
