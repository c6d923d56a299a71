''' <summary>
''' Ein Schalter: ein Klick schaltet Checked um und löst CheckedChange aus; in Code gesetzt zeichnet er nicht neu.
''' </summary>
Public Class VTSwitcher
    Inherits Control

    Public Property Checked As Boolean = False

    Public Event CheckedChange(sender As Object, e As EventArgs)

    Public Sub New()
        Me.Size = New Size(50, 20)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .FillRectangle(New SolidBrush(BackColor), ClientRectangle)
            Dim Bahn As New Drawing2D.GraphicsPath
            ' The track is a capsule: a left half circle from 90° sweeping 180°, a right one from
            ' 270°, joined by CloseFigure.
            Bahn.AddArc(0, 0, Height - 1, Height - 1, 90, 180)
            Bahn.AddArc(Width - Height, 0, Height - 1, Height - 1, 270, 180)
            Bahn.CloseFigure()
            .FillPath(New SolidBrush(If(Checked, My.Settings.Farbe, Color.Gray)), Bahn)
            ' The knob has diameter Height-5 and sits 2 px in when off, or at Width-Height+2 when
            ' on; at the default 50×20 that is x=32.
            .FillEllipse(Brushes.White, If(Checked, Width - Height + 2, 2), 2, Height - 5, Height - 5)
        End With
    End Sub

    Private Sub VTSwitcher_Click(sender As Object, e As EventArgs) Handles Me.Click
        Checked = Not Checked
        ' Repaints before raising CheckedChange, so handlers already see the new Checked value.
        Invalidate()
        RaiseEvent CheckedChange(Me, e)
    End Sub
End Class
