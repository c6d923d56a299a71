''' <summary>
''' Diagramm um Ergenisse zu zeigen
''' </summary>
''' <remarks></remarks>
Public Class Diagramm2
    Inherits System.Windows.Forms.Control 'Diagramm2 leitet sich von der Klasse Control ab.

    ''' <summary>
    ''' Liste -> Trennung mit |
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Liste As String

    ''' <summary>
    ''' Captions for the points, split at | and matched to Liste by position. Each entry is split at
    ''' #, and its first and last parts become two lines above the point, so an entry without #
    ''' prints the same text twice.
    ''' </summary>
    Public Property ListeBeschreibung As String

    ''' <summary>
    ''' Gibt an ob sich die Maus über dem Diagramm befindet. Wird verwendet um Linei3 zu ziehen
    ''' </summary>
    ''' <remarks></remarks>
    Dim IsHover As Boolean = False

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim RectText As New Rectangle(70, 0, Me.Width - 100, Me.Height - 1)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        g.DrawRectangle(Pens.Gray, New Rectangle(30, 0, Me.Width - 31, Me.Height - 1))
        ' Eleven ticks label 0 % to 100 % on the left, spaced CInt(Height / 10) apart. With a
        ' height of 200 the ticks are 20 pixels apart and the 100 % tick sits at y = 0.
        For i As Integer = 0 To 10
            g.DrawLine(Pens.Gray, 0, Me.Height - i * CInt(Me.Height / 10), 27, Me.Height - i * CInt(Me.Height / 10))
            g.DrawString((i * 10).ToString + " %", Font, Brushes.Gray, 0, Me.Height - i * CInt(Me.Height / 10))
        Next

        ' An empty or unset Liste shows a message instead.
        If String.IsNullOrEmpty(Liste) Then
            Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            e.Graphics.DrawString("Es sind noch keine Daten vorhanden", New Font("Consolas", 12), New SolidBrush(Color.Black), Me.ClientRectangle, sf)
            Exit Sub
        End If

        Dim StartPoint As Point = New Point(RectText.X, RectText.Height)
        ' Horizontal step per value: with a width of 400 the text area is 300 wide, and three
        ' values give 100 pixels between points.
        Dim Zwischenplatz As Integer = RectText.Width / Liste.Split("|").Count

        ' Each value is read as a percentage of RectText.Height, and a segment runs from the
        ' previous point to the new one. With a height of 201 and a value of 50, y = 201 -
        ' CInt(200 / 100 * 50) = 101. The first segment starts at x = 70 on the bottom of the text
        ' area.
        For Each s As String In Liste.Split("|")
            g.DrawLine(New Pen(New SolidBrush(My.Settings.Farbe), 5) With {.StartCap = Drawing2D.LineCap.Round, .EndCap = Drawing2D.LineCap.Round}, StartPoint.X, StartPoint.Y, StartPoint.X + Zwischenplatz, Me.Height - CInt(RectText.Height / 100 * CInt(s)))
            ' The circle marks the start of each segment, so the last point only gets its circle
            ' in the caption loop below.
            g.DrawEllipse(New Pen(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), 5), New Rectangle(StartPoint.X - 3, StartPoint.Y - 3, 6, 6))
            StartPoint.X += Zwischenplatz
            StartPoint.Y = Me.Height - CInt(RectText.Height / 100 * CInt(s))

            ' While the mouse is over the control, a light guide line runs from the axis to each
            ' point, and the value is printed at the axis end.
            If IsHover Then
                g.DrawLine(Pens.LightGray, 1 + 30, StartPoint.Y, StartPoint.X, StartPoint.Y)
                g.DrawString(s + " %", Font, New SolidBrush(DunklereFarbe(My.Settings.Farbe)), 30 + 1, StartPoint.Y)
            End If
        Next

        ' Replays the same positions from the origin so each caption lands above its point.
        StartPoint.Y = RectText.Height
        StartPoint.X = RectText.X
        Dim x_Counter As Integer = 0
        For Each s As String In ListeBeschreibung.Split("|")
            StartPoint.X += Zwischenplatz
            StartPoint.Y = Me.Height - CInt(RectText.Height / 100 * CInt(Liste.Split("|")(x_Counter)))
            x_Counter += 1
            g.DrawString(s.Split("#").First(), New Font(Font.FontFamily, Font.Size, FontStyle.Bold), Brushes.Black, StartPoint.X - CInt(g.MeasureString(s.Split("#").First(), Font).Width / 2), StartPoint.Y - (g.MeasureString(s, Font).Height * 2)) 'Erstes Headder
            g.DrawString(s.Split("#").Last(), Font, Brushes.Black, StartPoint.X - CInt(g.MeasureString(s.Split("#").Last(), Font).Width / 2), StartPoint.Y - (g.MeasureString(s, Font).Height) - 5)    'Zweites Headder
            g.DrawEllipse(New Pen(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), 5), New Rectangle(StartPoint.X - 3, StartPoint.Y - 3, 6, 6))
        Next
        g = Nothing

    End Sub

    ''' <summary>
    ''' MouseMove only invalidates when hovering starts and MouseLeave when it ends, so the strip
    ''' from x = 30 repaints once per change instead of on every move.
    ''' </summary>
    Private Sub Diagramm2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        IsHover = False
        Me.Invalidate(New Rectangle(30, 0, Me.Width - 60, Me.Height - 1))
    End Sub

    Private Sub Diagramm2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If IsHover = False Then
            IsHover = True
            Me.Invalidate(New Rectangle(30, 0, Me.Width - 60, Me.Height - 1))
        End If
    End Sub

End Class
