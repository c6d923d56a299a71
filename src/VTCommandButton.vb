''' <summary>
''' Eine Schaltfläche mit großem Text und einer kleineren Beschreibung darunter.
''' </summary>
Public Class VTCommandButton
    Inherits Control

    ''' <summary>
    ''' Secondary text, drawn in 8-pt Segoe UI 27 px from the left and 18 px above the bottom edge,
    ''' so it sits under the arrow-prefixed caption.
    ''' </summary>
    Public Property Beschreibung As String = ""

    ''' <summary>
    ''' True from the first mouse move until the pointer leaves. It selects the light blue fill and
    ''' the frame in My.Settings.Farbe.
    ''' </summary>
    Private IsHover As Boolean = False

    Public Sub New()
        Me.Size = New Size(410, 50)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .FillRectangle(New SolidBrush(If(IsHover, Color.FromArgb(229, 241, 251), BackColor)), ClientRectangle)
            If IsHover Then .DrawRectangle(New Pen(My.Settings.Farbe), New Rectangle(0, 0, Width - 1, Height - 1))
            .DrawString("➜ " & Text, Font, New SolidBrush(ForeColor), 5, 2)
            .DrawString(Beschreibung, New Font("Segoe UI", 8), Brushes.DimGray, 27, Height - 18)
        End With
    End Sub

    Private Sub VTCommandButton_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Repaints only on the change into hover, not on every move.
        If Not IsHover Then
            IsHover = True
            Invalidate()
        End If
    End Sub

    Private Sub VTCommandButton_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        IsHover = False
        Invalidate()
    End Sub
End Class
