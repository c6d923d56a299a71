' A custom WinForms control that draws a lesson entry as a rounded panel showing the name,
' description, language and a language picture. The mouse handlers set two flags and call
' Invalidate, and OnPaint reads those flags to shade one diagonal half of the panel. A click
' builds a Lektion from the control's properties and embeds a VTOBestätigung form inside the
' parent form. The rounded clip region is built in the constructor and rebuilt on every size
' change.
Imports System.Drawing.Drawing2D

Public Class VTOButton
    Inherits Control
    ''' <summary>
    ''' MouseDown clears IsHover, and MouseMove only sets it while IsClicked is false, so the two
    ''' flags are never both true.
    ''' </summary>
    Dim IsHover, IsClicked As Boolean
    Public Property Lektionsname As String = "unbekannt"
    Public Property Lektionssprache As String = "unbekannt"
    Public Property Lektionsbeschreibung As String = "unbekannt"
    Public Property DownloadLink As String = "unbekannt"

    Public Sub New()
        Size = New Size(400, 50)
        Dim pat As New GraphicsPath
        ' The outline runs clockwise with straight edges inset 10 px and corner arcs in 10x10
        ' boxes; at the default 400x50 size, the top edge runs from x=10 to x=390.
        pat.AddLine(10, 0, 0 + Width - 10, 0)
        pat.AddArc(0 + Width - 10, 0, 10, 10, 270, 90)
        pat.AddLine(0 + Width, 10, 0 + Width, 0 + Height - 10)
        pat.AddArc(0 + Width - 10, 0 + Height - 10, 10, 10, 0, 90)
        pat.AddLine(0 + Width - 10, 0 + Height, 10, 0 + Height)
        pat.AddArc(0, 0 + Height - 10, 10, 10, 90, 90)
        pat.AddLine(0, 0 + Height - 10, 0, 10)
        pat.AddArc(0, 0, 10, 10, 180, 90)
        pat.CloseFigure()
        ' The region clips both painting and mouse hit testing to the rounded shape.
        Region = New Region(pat)
        Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Me.BackColor = My.Settings.Farbe
        g.SmoothingMode = SmoothingMode.HighQuality

        ' highlight is the upper-right triangle above the diagonal from (0,0) to (Width,Height),
        ' and pressed is the lower-left triangle below it.
        Dim highlight, pressed As New GraphicsPath
        highlight.AddLine(0, 0, Width, 0)
        highlight.AddLine(Width, 0, Width, Height)
        highlight.AddLine(Width, Height, 0, 0)
        highlight.CloseFigure()

        pressed.AddLine(0, 0, Width, Height)
        pressed.AddLine(Width, Height, 0, Height)
        pressed.AddLine(0, 0, 0, Height)
        pressed.CloseFigure()
        ' The whole surface is filled first, so when neither flag is set no triangle is drawn.
        g.FillRectangle(New SolidBrush(My.Settings.Farbe), 0, 0, Width, Height)

        If IsHover Then
            g.FillPath(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), highlight)
            g.FillPath(New SolidBrush(My.Settings.Farbe), pressed)
        ElseIf IsClicked Then
            g.FillPath(New SolidBrush(My.Settings.Farbe), highlight)
            g.FillPath(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), pressed)
        End If

        g.DrawString(Lektionsname, New Font(Font.FontFamily, 10, FontStyle.Bold), New SolidBrush(ForeColor), 5, 5)
        ' The language text ends 50 px from the right edge, which leaves room for the 40 px
        ' picture at Width-45; it is centred vertically, so for a height of 50 and a text height
        ' of 16 it is drawn at y = 25 - 8 = 17.
        g.DrawString(Lektionssprache, New Font(Font.FontFamily, 10), New SolidBrush(ForeColor), Width - 50 - g.MeasureString(Lektionssprache, New Font(Font.FontFamily, 10)).Width, CInt(Height / 2) - CInt(g.MeasureString(Lektionssprache, New Font(Font.FontFamily, 10)).Height / 2))
        g.DrawString(Lektionsbeschreibung, New Font(Font.FontFamily, 10), New SolidBrush(ForeColor), 5, 25)
        If IO.File.Exists(Form1.Dir & "\VocTrainor\Bilder\" & Lektionssprache & ".png") Then
            ' The picture is released after drawing, so the file is not held open.
            Using Bild As Image = Image.FromFile(Form1.Dir & "\VocTrainor\Bilder\" & Lektionssprache & ".png")
                g.DrawImage(Bild, Width - 45, 5, 40, 40)
            End Using
        Else
            ' When no picture exists for the language, an empty frame fills the same 40x40 slot.
            g.DrawRectangle(Pens.Black, Width - 45, 5, 40, 40)
        End If
        g = Nothing
    End Sub

    Private Sub VTOButton_Click(sender As Object, e As EventArgs) Handles Me.Click
        Dim VTOB As New VTOBestätigung
        VTOB.DownloadLink = DownloadLink
        VTOB.DownloadArt1 = VTOBestätigung.DownloadArt.Lektion
        Dim L As New Lektion
        L.Name = Lektionsname
        L.Beschreibung = Lektionsbeschreibung
        L.Sprache = Lektionssprache
        VTOB.Lektion = L

        ' The form starts one parent-form height above the top edge, out of view, and is 15 px
        ' narrower and 37 px shorter than the parent form.
        VTOB.Location = New Point(0, -FindForm.Height)
        VTOB.Size = New Size(FindForm.Width - 15, FindForm.Height - 37)
        VTOB.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection.
        VTOB.TopLevel = False
        FindForm.Controls.Add(VTOB)
        VTOB.Show()
        VTOB.BringToFront()
    End Sub

    Private Sub VTOButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        IsClicked = True
        IsHover = False
        Invalidate()
    End Sub

    Private Sub VTOButton_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        IsHover = False
        Invalidate()
    End Sub

    Private Sub VTOButton_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Hover is set only on the first move, so later moves don't cause repaints.
        If Not IsHover And Not IsClicked Then
            IsHover = True
            Invalidate()
        End If
    End Sub

    Private Sub VTOButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' IsHover stays false after release until the next MouseMove sets it again.
        IsClicked = False
        Invalidate()
    End Sub

    Private Sub VTOButton_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' A Region keeps fixed coordinates, so the path is rebuilt here from the new Width and
        ' Height.
        Dim pat As New GraphicsPath
        pat.AddLine(10, 0, 0 + Width - 10, 0)
        pat.AddArc(0 + Width - 10, 0, 10, 10, 270, 90)
        pat.AddLine(0 + Width, 10, 0 + Width, 0 + Height - 10)
        pat.AddArc(0 + Width - 10, 0 + Height - 10, 10, 10, 0, 90)
        pat.AddLine(0 + Width - 10, 0 + Height, 10, 0 + Height)
        pat.AddArc(0, 0 + Height - 10, 10, 10, 90, 90)
        pat.AddLine(0, 0 + Height - 10, 0, 10)
        pat.AddArc(0, 0, 10, 10, 180, 90)
        pat.CloseFigure()
        Region = New Region(pat)
    End Sub
End Class
