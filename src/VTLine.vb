Imports System.Drawing.Drawing2D
Public Class VTLine : Inherits Control
    Public Sub New()
        ' Default height of 1 pixel makes a thin horizontal rule.
        Me.Size = New Size(100, 1)
    End Sub

    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        Dim G As Graphics = e.Graphics
        Dim Verlauf As LinearGradientBrush
        'Linie_Anfang
        Verlauf = New LinearGradientBrush(New Rectangle(0, 0, Me.Width / 2, Me.Height), Color.White, Color.LightGray, LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(Verlauf, New Rectangle(0, 0, Me.Width / 2, Me.Height))
        'Linie_Ende
        Verlauf = New LinearGradientBrush(New Rectangle(0, 0, Me.Width / 2, Me.Height), Color.LightGray, Color.White, LinearGradientMode.Horizontal)
        ' The brush rectangle starts at 0, but the gradient repeats every Width/2 pixels, so the
        ' right half still starts LightGray at the middle.
        e.Graphics.FillRectangle(Verlauf, New Rectangle(Me.Width / 2, 0, Me.Width / 2, Me.Height))

        ' A 4 px solid band covers the seam, e.g. x 48–51 for Width 100.
        e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(Me.Width / 2 - 2, 0, 4, Me.Height))
    End Sub
End Class
