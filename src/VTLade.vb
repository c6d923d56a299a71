''' <summary>
''' Ladeanzeige: ein sich drehender Bogen, solange das Control sichtbar ist.
''' </summary>
Public Class VTLade
    Inherits Control

    ' Der Timer läuft immer, weil Visible auch vom BackgroundWorker aus gesetzt wird.
    Private WithEvents Timer1 As New Timer With {.Interval = 50, .Enabled = True}
    Private Winkel As Integer = 0

    Public Sub New()
        Me.Size = New Size(75, 75)
        Me.DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .FillRectangle(New SolidBrush(BackColor), ClientRectangle)
            .DrawArc(New Pen(Color.White, 5), 15, 15, Width - 31, Height - 31, Winkel, 270)
        End With
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Visible Then
            Winkel = (Winkel + 30) Mod 360
            Invalidate()
        End If
    End Sub
End Class
