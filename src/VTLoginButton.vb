' Paints a rounded button in the settings colour Farbe, passed through DunklereFarbe on hover and
' shown light grey while pressed, with an optional image in a fixed 90-by-90 box. The mouse
' handlers share the IsHover and IsClicked flags and invalidate only the four strips around that
' box, so state changes do not repaint the image area.
Imports System.Drawing.Drawing2D

Public Class VTLoginButton : Inherits Control
    Private GP As GraphicsPath
    Private _Image As Image
    Public Overloads Property Image As Image
        Get
            Return _Image
        End Get
        Set(ByVal value As Image)
            ' Assigning Image does not invalidate the control, so a new picture appears only at
            ' the next repaint.
            _Image = value
        End Set
    End Property
    Public Sub New()
        Me.Size = New Size(100, 150)
        Me.BackColor = Color.White
        ' The outline uses the 100-by-150 size set just above, with 10-by-10 corner arcs; the
        ' Region is fixed here, so resizing the control later does not reshape it.
        GP = New GraphicsPath
        'oberer Rand
        GP.AddLine(10, 0, 0 + Me.Width - 10, 0)
        GP.AddArc(0 + Me.Width - 10, 0, 10, 10, 270, 90) 'Bogen oben rechts
        GP.AddLine(0 + Me.Width, 10, 0 + Me.Width, 0 + Me.Height - 10) 'rechter Rand
        GP.AddArc(0 + Me.Width - 10, 0 + Me.Height - 10, 10, 10, 0, 90)
        GP.AddLine(0 + Me.Width - 10, 0 + Me.Height, 10, 0 + Me.Height)
        GP.AddArc(0, 0 + Me.Height - 10, 10, 10, 90, 90) 'Bogen unten links
        GP.AddLine(0, 0 + Me.Height - 10, 0, 10) 'der linke Rand
        GP.AddArc(0, 0, 10, 10, 180, 90) 'Bogen oben links
        GP.CloseFigure() 'zum Schluss noch den Graphicspath schließen
        Me.Region = New Region(GP)
        GP.Dispose()

    End Sub
    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        Dim G As Graphics = e.Graphics
        G.SmoothingMode = SmoothingMode.HighQuality

        ' IsHover is tested before IsClicked; MouseDown clears IsHover so a pressed button shows
        ' grey, and after MouseUp the plain colour stays until the next MouseMove.
        If IsHover Then
            G.FillRectangle(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), Me.ClientRectangle)

        ElseIf IsClicked Then
            G.FillRectangle(New SolidBrush(Color.LightGray), Me.ClientRectangle)

        Else
            G.FillRectangle(New SolidBrush(My.Settings.Farbe), Me.ClientRectangle)
        End If
        ' The image box is fixed at 90x90 from (5,5) to match the strips the mouse handlers
        ' invalidate. It does not follow Size. Before Image is assigned only the background shows.
        If Me.Image IsNot Nothing Then G.DrawImage(Me.Image, New Rectangle(5, 5, 90, 90))
        G = Nothing
    End Sub
    Private IsHover, IsClicked As Boolean

    Private Sub VTLoginButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        IsClicked = True
        IsHover = False
        ' The strips are x 0–5 and x 95–100 over y 0–95, x 5–95 over y 0–5, and the full width
        ' over y 95–150; together they cover everything except the image box (5,5)–(95,95).
        Me.Invalidate(New Rectangle(0, 0, 5, 95))
        Me.Invalidate(New Rectangle(95, 0, 5, 95))
        Me.Invalidate(New Rectangle(5, 0, 90, 5))
        Me.Invalidate(New Rectangle(0, 95, 100, 55))
    End Sub

    Private Sub VTLoginButton_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
        IsHover = False
        Me.Invalidate(New Rectangle(0, 0, 5, 95))
        Me.Invalidate(New Rectangle(95, 0, 5, 95))
        Me.Invalidate(New Rectangle(5, 0, 90, 5))
        Me.Invalidate(New Rectangle(0, 95, 100, 55))
    End Sub

    Private Sub VTLoginButton_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Only the first move after a leave or release changes state; moves while the button is
        ' held do nothing.
        If Not IsHover And Not IsClicked Then
            IsHover = True
            Me.Invalidate(New Rectangle(0, 0, 5, 95))
            Me.Invalidate(New Rectangle(95, 0, 5, 95))
            Me.Invalidate(New Rectangle(5, 0, 90, 5))
            Me.Invalidate(New Rectangle(0, 95, 100, 55))
        End If
    End Sub

    Private Sub VTLoginButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        IsClicked = False
        Me.Invalidate(New Rectangle(0, 0, 5, 95))
        Me.Invalidate(New Rectangle(95, 0, 5, 95))
        Me.Invalidate(New Rectangle(5, 0, 90, 5))
        Me.Invalidate(New Rectangle(0, 95, 100, 55))
    End Sub
End Class
