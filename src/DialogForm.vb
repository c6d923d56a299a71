''' <summary>
''' Shows a borderless white form whose region is a box with a small upward triangle at its top
''' left, peaking at x = 20, y = 0. The caller sets Point before the form loads. Load pushes Point
''' back into the screen's working area and, if it had to move, swaps the triangle region for a
''' plain rectangle and records that in IsOutOfScreen, so Paint outlines the matching shape. The
''' form then starts fully transparent and Timer1 fades it in. SizeChanged rebuilds the triangle
''' region for the new size, and Escape sets DialogResult to Abort.
''' </summary>
Public Class DialogForm
    Inherits System.Windows.Forms.Form  'DialogForm leitet sich von der Klasse Form ab.

    ''' <summary>
    ''' Position des Formulars
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Point As Point = New Point(10, 10)
    Private IsOutOfScreen As Boolean = False 'Variable definiert ob das Formular ausserhalb der Arbeitsfeldes sichtbar ist (Ausserhalb nicht aufblenden)

    Public Sub New()
        InitializeComponent()

        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.BackColor = Color.White

        ' The region uses the size left by InitializeComponent, and the top 10 pixels are cut away
        ' except for the triangle between x = 10 and x = 30.
        Dim g As New Drawing2D.GraphicsPath
        g.AddLine(0, 10, 10, 10)
        g.AddLine(10, 10, 20, 0)
        g.AddLine(20, 0, 30, 10)
        g.AddLine(30, 10, Me.Width, 10)
        g.AddLine(Me.Width, 10, Me.Width, Me.Height)
        g.AddLine(Me.Width, Me.Height, 0, Me.Height)
        g.AddLine(0, 10, 0, Me.Height)
        g.CloseFigure()

        Me.Region = New Region(g)
        Me.ShowInTaskbar = False

    End Sub

    Private Sub DialogForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            DialogResult = Windows.Forms.DialogResult.Abort
        End If
    End Sub

    Private Sub DialogForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Fenster so verschieben das es ganz sichtbar ist
        If Point.Y > My.Computer.Screen.WorkingArea.Height - Me.Height Then 'Wenn unten ausserhalb des Bildschirms
            ' Moves the form up so its bottom edge meets the working area: with a working area
            ' 1040 high and a form 200 high, a Y of 900 becomes 840.
            Point = New Point(Point.X, My.Computer.Screen.WorkingArea.Height - Me.Height)
            IsOutOfScreen = True
            Dim g As New Drawing2D.GraphicsPath
            g.AddRectangle(Me.ClientRectangle)
            g.CloseFigure()
            Me.Region = New Region(g)
        End If

        If Point.X > My.Computer.Screen.WorkingArea.Width - Me.Width Then 'Wenn rechst ausserhalb des Bildschirms
            Point = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, Point.Y)
            IsOutOfScreen = True
            Dim g As New Drawing2D.GraphicsPath
            g.AddRectangle(Me.ClientRectangle)
            g.CloseFigure()
            Me.Region = New Region(g)
        End If

        Me.Location = Point
        Me.Opacity = 0
        Timer1.Start()
    End Sub

    Private WithEvents Timer1 As New Timer With {.Interval = 1}

    Private Sub DialogForm_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim r As New Drawing2D.GraphicsPath
        ' Coordinates stop at Width - 1 and Height - 1 so the one-pixel pen stays inside the
        ' region, which clips at Width and Height.
        If IsOutOfScreen = False Then
            r.AddLine(0, 10, 10, 10)
            r.AddLine(10, 10, 20, 0)
            r.AddLine(19, 0, 29, 10)
            r.AddLine(29, 10, Me.Width - 1, 10)
            r.AddLine(Me.Width - 1, 10, Me.Width - 1, Me.Height - 1)
            r.AddLine(Me.Width - 1, Me.Height - 1, 0, Me.Height - 1)
            r.AddLine(0, 10, 0, Me.Height - 1)
        Else
            r.AddRectangle(New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
        End If

        r.CloseFigure()

        e.Graphics.DrawPath(Pens.Black, r)
        r.Dispose()
    End Sub

    Private Sub DialogForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim r As New Drawing2D.GraphicsPath
        r.AddLine(0, 10, 10, 10)
        r.AddLine(10, 10, 20, 0)
        r.AddLine(20, 0, 30, 10)
        r.AddLine(30, 10, Me.Width, 10)
        r.AddLine(Me.Width, 10, Me.Width, Me.Height)
        r.AddLine(Me.Width, Me.Height, 0, Me.Height)
        r.AddLine(0, 10, 0, Me.Height)
        r.CloseFigure()
        Me.Region = New Region(r)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds 0.05 opacity, so the fade-in from 0 takes about 20 ticks.
        Me.Opacity += 0.05
        If Me.Opacity = 1 Then Timer1.Stop()
    End Sub

End Class
