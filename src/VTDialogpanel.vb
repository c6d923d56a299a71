' Docks a 50-pixel-high panel to the bottom of its parent and paints it in the system control
' colour with a shaded top edge.
Imports System.Drawing.Drawing2D
Public Class VTDialogpanel : Inherits Panel
    Public Sub New()
        Me.Dock = DockStyle.Bottom
        Me.Height = 50
    End Sub

    Private Sub VTDialogpanel_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim G As Graphics = e.Graphics
        G.FillRectangle(New SolidBrush(Color.FromKnownColor(KnownColor.Control)), Me.ClientRectangle)
        ' The three-pixel band fades downward from ControlDark to Control.
        G.FillRectangle(New LinearGradientBrush(New Rectangle(0, 0, Me.Width, 3), Color.FromKnownColor(KnownColor.ControlDark), Color.FromKnownColor(KnownColor.Control), LinearGradientMode.Vertical), New Rectangle(0, 0, Me.Width, 3))
    End Sub
End Class
