' A 200 x 100 white tile that shows LektionName centred in large light type and draws a grey
' border while hovered or focused. Clicking opens an OnlineinhalteLektion dialog for the same
' lesson name and waits until it closes.
Imports System.Drawing.Drawing2D

Public Class VTOLection
    Inherits Control
    Public Property LektionName As String = ""
    Private IsHover As Boolean = False
    Sub New()
        Me.Height = 100
        Me.Width = 200
    End Sub
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .FillRectangle(Brushes.White, Me.ClientRectangle)
            If IsHover = True OrElse Me.Focused = True Then
                ' Width - 1 and Height - 1 keep the right and bottom border lines inside the
                ' client area.
                .DrawRectangle(Pens.Gray, 0, 0, Me.Width - 1, Me.Height - 1)
            End If
            Dim stf As New StringFormat
            stf.Alignment = StringAlignment.Center
            stf.LineAlignment = StringAlignment.Center
            .DrawString(LektionName, New Font("Segoe UI Light", 20), New SolidBrush(Color.Black), New Rectangle(0, 0, Me.Width, Me.Height), stf)
        End With
    End Sub

    Private Sub VTOLection_Click(sender As Object, e As EventArgs) Handles Me.Click
        Dim Lektionsform As New OnlineinhalteLektion With {.LektionName = LektionName}
        Lektionsform.ShowDialog()
    End Sub

    Private Sub VTOLection_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Repaints only on entering, not on every move.
        If IsHover = False Then
            IsHover = True
            Me.Invalidate()
        End If
    End Sub

    Private Sub VTOLection_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        IsHover = False
        Me.Invalidate()
    End Sub
End Class
