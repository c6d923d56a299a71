''' <summary>
''' A dialog for freehand drawing on a bitmap shown in PictureBox1. Load creates a blank bitmap the
''' size of the box. Dragging with the left button draws round-capped 5-pixel segments in the
''' current colour, and the colour buttons change that colour. Button4 clears the drawing and
''' Button2 closes the dialog. The caption of Button2 records whether anything was drawn, and so
''' decides between OK, which publishes the bitmap through Image, and Abort.
''' </summary>
Public Class VokabelPaint
    Public Property Image As Image
    ''' <summary>
    ''' The current pen colour, read each time a stroke segment is drawn.
    ''' </summary>
    Dim Color As System.Drawing.Color = Color.Black

    Private Sub VokabelPaint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Image = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        PictureBox1.Image = Image
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Draws into the bitmap currently shown, then assigns it back to PictureBox1.
            Dim TmpImage As System.Drawing.Image = PictureBox1.Image
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(TmpImage)
            Dim Stift As New System.Drawing.Pen(New SolidBrush(Color), 5) With {.StartCap = Drawing2D.LineCap.Round, .EndCap = Drawing2D.LineCap.Round}
            ' LetztePosition is the previous mouse position, updated on every move, so a stroke
            ' starts where the cursor was before the button went down.
            g.DrawLine(Stift, LetztePosition, e.Location)
            g.Dispose()
            PictureBox1.Image = TmpImage
            ' Any stroke sets the caption to "OK", which Button2_Click reads as "there is a
            ' drawing to return".
            Button2.Text = "OK"
        End If
        ' Updated on every move, with or without the button, so each segment joins the previous
        ' cursor position.
        LetztePosition = e.Location
    End Sub
    Dim LetztePosition As Point
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Button2.Text = "OK" Then
            ' Callers read Image after an OK result. A cleared canvas reaches Image only once OK
            ' is pressed again.
            Image = PictureBox1.Image
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            DialogResult = Windows.Forms.DialogResult.Abort
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Replaces the bitmap with a blank one and resets the caption, so Button2 returns Abort
        ' until something is drawn again.
        PictureBox1.Image = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Button2.Text = "Abbrechen"
        Button2.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Color = Color.Red
        ' The group box colour shows which pen colour is active, and its change handler moves
        ' focus to Button2.
        GroupBox1.ForeColor = Color.Red
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Color = Color.Blue
        GroupBox1.ForeColor = Color.Blue
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Color = Color.Yellow
        GroupBox1.ForeColor = Color.Yellow
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Color = Color.Black
        GroupBox1.ForeColor = Color.Black
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Color = Color.Orange
        GroupBox1.ForeColor = Color.Orange
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Color = Color.Green
        GroupBox1.ForeColor = Color.Green
    End Sub

    Private Sub GroupBox1_ForeColorChanged(sender As Object, e As EventArgs) Handles GroupBox1.ForeColorChanged
        ' ForeColorChanged fires only when the colour actually changes, so picking the current
        ' colour again leaves focus where it is.
        Button2.Focus()
    End Sub
End Class
