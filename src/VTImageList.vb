''' <summary>
''' Shows one image at a time as a Height-by-Height square centred horizontally at ImageX, with
''' arrow strips on the left and right edges. Hovering slides the strips in: MouseMove starts
''' Timer1, which steps HoverFortschritt from -20 up to 0, and MouseLeave starts Timer2, which steps
''' it back. A mouse press on a strip starts Timer4 for the previous image or Timer3 for the next.
''' That timer moves ImageY a fraction of the height per tick while OnPaint draws the neighbouring
''' image sliding in, and it changes ImageIndex only once the move ends. Colours are read from the
''' Farbe setting on every paint.
''' </summary>
Public Class VTImageList
    Inherits Control

    Public Property Images As List(Of Image) = New List(Of Image)
    Public Property ImageIndex As Integer = 0
    Public Property IsHover As Boolean = False
    Private IsLeftHover As Boolean = False
    Private IsRightHover As Boolean = False
    ''' <summary>
    ''' Horizontal offset of both arrow strips: -20 puts the left strip at x -20 to 0 and the right
    ''' one just past the right edge, so both are hidden; 0 shows them fully.
    ''' </summary>
    Private HoverFortschritt As Integer = -20
    Sub New()
        Me.Size = New System.Drawing.Size(400, 100)
        ' With the default 400 x 100 size this gives 200 - 50 = 150, so the image square spans x
        ' 150 to 250; SizeChanged repeats the calculation.
        ImageX = ((Me.Width / 2) - (Me.Height / 2))
    End Sub
    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        With e.Graphics
            .FillRectangle(New SolidBrush(ColorTranslator.FromHtml(Settings.Load("Farbe"))), Me.ClientRectangle)
            .FillRectangle(New SolidBrush(DunklereFarbe(ColorTranslator.FromHtml(Settings.Load("Farbe")))), ImageX, 0, Me.Height, Me.Height)
            If Me.Images.Count > 0 Then
                ' A negative ImageY means Timer4 is moving to the previous image, which enters
                ' from below; a positive one means Timer3 is moving to the next image, which
                ' enters from above. At rest ImageY is 0 and only the current image is drawn.
                If ImageY < 0 Then
                    .DrawImage(Me.Images(ImageIndex - 1), ImageX, ImageY + Me.Height, Me.Height, Me.Height)
                ElseIf ImageY > 0 Then
                    .DrawImage(Me.Images(ImageIndex + 1), ImageX, ImageY - Me.Height, Me.Height, Me.Height)
                End If
                .DrawImage(Me.Images(ImageIndex), ImageX, ImageY, Me.Height, Me.Height)
            End If
            .FillRectangle(New SolidBrush(DunklereFarbe(ColorTranslator.FromHtml(Settings.Load("Farbe")))), New Rectangle(HoverFortschritt, 0, 20, Me.Height))
            .FillRectangle(New SolidBrush(DunklereFarbe(ColorTranslator.FromHtml(Settings.Load("Farbe")))), New Rectangle(Me.Width - 20 - HoverFortschritt, 0, 20, Me.Height))
            Dim Zeichentinte As Pen = New Pen(Brushes.White, 3)
            Zeichentinte.StartCap = Drawing2D.LineCap.Round
            Zeichentinte.EndCap = Drawing2D.LineCap.Round
            If IsLeftHover Then
                Zeichentinte.Color = Color.Black
            Else
                Zeichentinte.Color = Color.White
            End If
            ' The two lines form a left-pointing chevron 10 px wide and 20 px tall, centred
            ' vertically; it moves with HoverFortschritt, so at -20 it lies outside the control.
            .DrawLine(Zeichentinte, HoverFortschritt + 15, CInt(Me.Height / 2) - 10, HoverFortschritt + 5, CInt(Me.Height / 2))
            .DrawLine(Zeichentinte, HoverFortschritt + 15, CInt(Me.Height / 2) + 10, HoverFortschritt + 5, CInt(Me.Height / 2))
            If IsRightHover Then
                Zeichentinte.Color = Color.Black
            Else
                Zeichentinte.Color = Color.White
            End If
            .DrawLine(Zeichentinte, Me.Width - 15 - HoverFortschritt, CInt(Me.Height / 2) - 10, Me.Width - 5 - HoverFortschritt, CInt(Me.Height / 2))
            .DrawLine(Zeichentinte, Me.Width - 15 - HoverFortschritt, CInt(Me.Height / 2) + 10, Me.Width - 5 - HoverFortschritt, CInt(Me.Height / 2))
        End With
    End Sub
    Private Sub VTImageList_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' On the first move after entering, the strips start sliding in; the last branch below
        ' then sets IsHover, so this runs once per visit.
        If IsHover = False Then
            Timer2.Stop()
            Timer1.Start()
        End If
        ' Each branch reacts only to a change of zone, so moving within one zone causes no
        ' repaint. The hot zones are the outer 20 px; x exactly 20 or Width - 20 matches no branch
        ' and keeps the previous state.
        If e.X < 20 AndAlso IsLeftHover = False Then
            IsLeftHover = True
            IsHover = True
            Me.Invalidate(New Rectangle(0, 0, 20, Me.Height))
        ElseIf e.X > Me.Width - 20 AndAlso IsRightHover = False Then
            IsRightHover = True
            IsHover = True
            Me.Invalidate(New Rectangle(Me.Width - 20, 0, 20, Me.Height))
        ElseIf ((IsLeftHover = True OrElse IsRightHover = True) AndAlso e.X > 20 AndAlso e.X < Me.Width - 20) OrElse IsHover = False Then
            IsHover = True
            Me.Invalidate(New Rectangle(0, 0, 20, Me.Height))
            Me.Invalidate(New Rectangle(Me.Width - 20, 0, 20, Me.Height))
            IsLeftHover = False
            IsRightHover = False
        End If
    End Sub
    Private Sub VTImageList_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        IsHover = False
        Timer1.Stop()
        Timer2.Start()
        Me.Invalidate()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Steps of 2 take ten ticks to go from -20 to 0, where the timer stops.
        HoverFortschritt += 2
        Me.Invalidate(New Rectangle(0, 0, 20, Me.Height))
        Me.Invalidate(New Rectangle(Me.Width - 20, 0, 20, Me.Height))
        If HoverFortschritt >= 0 Then
            HoverFortschritt = 0
            Timer1.Stop()
        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        HoverFortschritt -= 2
        Me.Invalidate(New Rectangle(0, 0, 20, Me.Height))
        Me.Invalidate(New Rectangle(Me.Width - 20, 0, 20, Me.Height))
        If HoverFortschritt <= -20 Then
            HoverFortschritt = -20
            Timer2.Stop()
        End If
    End Sub
    Private WithEvents Timer1 As New Timer With {.Interval = 1}
    Private WithEvents Timer2 As New Timer With {.Interval = 1}
    Private Sub VTImageList_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ImageX = ((Me.Width / 2) - (Me.Height / 2))
    End Sub
    Private Sub VTImageList_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' A scroll starts only when a neighbour exists on that side and no scroll is running,
        ' which keeps ImageIndex - 1 and ImageIndex + 1 in range for OnPaint.
        If e.X < 20 AndAlso Me.ImageIndex > 0 AndAlso Timer3.Enabled = False AndAlso Timer4.Enabled = False Then
            Timer4.Start()
        ElseIf e.X > Me.Width - 20 AndAlso Me.ImageIndex < Images.Count - 1 AndAlso Timer3.Enabled = False AndAlso Timer4.Enabled = False Then
            Timer3.Start()
        End If
        Me.Invalidate()
    End Sub
    Private WithEvents Timer3 As New Timer With {.Interval = 1}
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' The step is Height / 30 rounded: for Height 100 it is 3, so ImageY reaches 102 on the
        ' 34th tick, then the index advances and ImageY returns to 0.
        ImageY += CInt(Me.Height / 30)
        If ImageY >= Me.Height Then
            ImageIndex += 1
            ImageY = 0
            Timer3.Stop()
        End If
        ' Only the image square is repainted during the scroll.
        Me.Invalidate(New Rectangle(ImageX, 0, Me.Height, Me.Height))
    End Sub
    Private WithEvents Timer4 As New Timer With {.Interval = 1}
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        ImageY -= CInt(Me.Height / 30)
        ' Mirrors Timer3: ImageY falls to -Height before the index moves back.
        If ImageY <= 0 - Me.Height Then
            ImageIndex -= 1
            ImageY = 0
            Timer4.Stop()
        End If
        Me.Invalidate(New Rectangle(ImageX, 0, Me.Height, Me.Height))
    End Sub
    Private ImageX As Integer = 0
    ''' <summary>
    ''' Vertical offset of the current image during a scroll; 0 when no scroll runs.
    ''' </summary>
    Private ImageY As Integer = 0

End Class
