''' <summary>
''' Zurück-Schaltfläche: ein Pfeil nach links in einem Kreis; die Formulare behandeln Click.
''' </summary>
Public Class VTZurück
    Inherits Control

    Private IsHover As Boolean = False

    Public Sub New()
        Me.Size = New Size(40, 40)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .FillRectangle(New SolidBrush(BackColor), ClientRectangle)
            ' The pen is gray while hovered and ForeColor otherwise, for both circle and arrow.
            Dim P As New Pen(If(IsHover, Color.Gray, ForeColor), 2)
            ' At the default 40×40 the circle spans 8 to 31 px. M is 20, so the shaft runs from
            ' x=14 to 26, and the barbs go to (20,14) and (20,26).
            .DrawEllipse(P, 8, 8, Width - 17, Height - 17)
            Dim M As Integer = CInt(Height / 2)
            .DrawLine(P, 14, M, Width - 14, M)
            .DrawLine(P, 14, M, 20, M - 6)
            .DrawLine(P, 14, M, 20, M + 6)
        End With
    End Sub

    Private Sub VTZurück_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Invalidates only when entering hover; MouseLeave resets the flag.
        If Not IsHover Then
            IsHover = True
            Invalidate()
        End If
    End Sub

    Private Sub VTZurück_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        IsHover = False
        Invalidate()
    End Sub
End Class
