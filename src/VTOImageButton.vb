''' <summary>
''' Shows a picture entry as a rounded button with bold title, description and a 40x40 thumbnail,
''' and opens a VTOBestätigung form for that picture when clicked. The constructor and SizeChanged
''' build the same rounded Region from the current Width and Height, so the outline follows
''' resizing. The mouse handlers set IsHover and IsClicked and call Invalidate, and OnPaint reads
''' those flags to darken one of two diagonal triangles. The thumbnail is fetched from DownloadLink
''' during a paint outside the designer while Vorschaubild is Nothing; success or the fallback icon
''' both fill it, so later paints skip the download.
''' </summary>
Public Class VTOImageButton
    Inherits Control

    Public Property Bildtitel As String = "unbekannt"
    Public Property Bildbeschreibung As String = "unbekannt"
    Public Property DownloadLink As String = "unbekannt"
    Public Property Vorschaubild As Image
    Private IsHover As Boolean
    Private IsClicked As Boolean

    Public Sub New()
        ' Size is set before the path is built because the path reads Width and Height; with
        ' 400x50 the outline runs from x 0 to 400 and y 0 to 50.
        Size = New Size(400, 50)
        Dim Pfad As New System.Drawing.Drawing2D.GraphicsPath
        ' The outline runs clockwise from the top-left, joining four straight edges with a quarter
        ' arc in a 10x10 box at each corner.
        Pfad.AddLine(10, 0, 0 + Width - 10, 0)
        Pfad.AddArc(0 + Width - 10, 0, 10, 10, 270, 90)
        Pfad.AddLine(0 + Width, 10, 0 + Width, 0 + Height - 10)
        Pfad.AddArc(0 + Width - 10, 0 + Height - 10, 10, 10, 0, 90)
        Pfad.AddLine(0 + Width - 10, 0 + Height, 10, 0 + Height)
        Pfad.AddArc(0, 0 + Height - 10, 10, 10, 90, 90)
        Pfad.AddLine(0, 0 + Height - 10, 0, 10)
        Pfad.AddArc(0, 0, 10, 10, 180, 90)
        Pfad.CloseFigure()
        ' The Region clips both drawing and mouse hit-testing to the rounded shape.
        Region = New Region(Pfad)
        Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
    End Sub

    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        With e.Graphics
            BackColor = My.Settings.Farbe
            'Hintergrund glätten
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            Dim GraphicsPfad1 As New System.Drawing.Drawing2D.GraphicsPath
            Dim GraphicsPfad2 As New System.Drawing.Drawing2D.GraphicsPath
            ' GraphicsPfad1 is the upper-right triangle above the top-left to bottom-right
            ' diagonal, and GraphicsPfad2 is the lower-left triangle below it.
            GraphicsPfad1.AddLine(0, 0, Width, 0)
            GraphicsPfad1.AddLine(Width, 0, Width, Height)
            GraphicsPfad1.AddLine(Width, Height, 0, 0)
            GraphicsPfad1.CloseFigure()

            GraphicsPfad2.AddLine(0, 0, Width, Height)
            GraphicsPfad2.AddLine(Width, Height, 0, Height)
            GraphicsPfad2.AddLine(0, 0, 0, Height)
            GraphicsPfad2.CloseFigure()


            .FillRectangle(New SolidBrush(My.Settings.Farbe), 0, 0, Width, Height)

            ' Hover darkens the upper-right half and pressing darkens the lower-left half;
            ' MouseDown clears IsHover and MouseMove sets it only while not pressed, so the two
            ' flags are never both set.
            If IsHover Then
                .FillPath(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), GraphicsPfad1)
                .FillPath(New SolidBrush(My.Settings.Farbe), GraphicsPfad2)
            ElseIf IsClicked Then
                .FillPath(New SolidBrush(My.Settings.Farbe), GraphicsPfad1)
                .FillPath(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), GraphicsPfad2)
            End If

            ' Title at y 5 and description at y 25 fit two lines into the default 50-pixel height.
            .DrawString(Bildtitel, New Font(Font.FontFamily, 10, FontStyle.Bold), New SolidBrush(ForeColor), 5, 5)
            .DrawString(Bildbeschreibung, New Font(Font.FontFamily, 10), New SolidBrush(ForeColor), 5, 25)

            If Vorschaubild Is Nothing AndAlso Not DesignMode Then
                Dim client As New Net.WebClient
                Try
                    ' The temporary file is named after the control's Name, so each button needs a
                    ' distinct Name to get its own file.
                    client.DownloadFile(DownloadLink, Form1.Dir & "\VocTrainor\thumbnail " & Name & ".png")
                    ' The copy no longer needs the stream, which is closed before the file is
                    ' deleted.
                    Using stream As New IO.FileStream(Form1.Dir & "\VocTrainor\thumbnail " & Name & ".png", IO.FileMode.Open), Geladen As New Bitmap(stream)
                        Vorschaubild = New Bitmap(Geladen)
                    End Using
                    ' Deleting only works after the Using block, because the open stream locks the
                    ' file until then.
                    IO.File.Delete(Form1.Dir & "\VocTrainor\thumbnail " & Name & ".png")
                Catch ex As Exception
                    Vorschaubild = My.Resources.Icon1
                End Try
                client.Dispose()
            End If

            If Vorschaubild IsNot Nothing AndAlso Not DesignMode Then
                ' For a width of 400 the thumbnail lands at x 355, leaving a 5-pixel margin on the
                ' right and top.
                .DrawImage(Vorschaubild, Width - 45, 5, 40, 40)
            End If
        End With
    End Sub
    Private Sub VTOButton_Click(sender As Object, e As System.EventArgs) Handles Me.Click
        Dim VTOBest As New VTOBestätigung
        VTOBest.DownloadArt1 = VTOBestätigung.DownloadArt.Bild
        VTOBest.Titel = Bildtitel
        VTOBest.DownloadLink = DownloadLink
        ' The form starts one full form height above the top edge, out of view, and is sized 15 by
        ' 37 pixels smaller than the containing form.
        VTOBest.Location = New Point(0, -FindForm.Height)
        VTOBest.Size = New Size(FindForm.Width - 15, FindForm.Height - 37)
        VTOBest.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' A Form must stop being top-level before it can be added to another control's Controls
        ' collection.
        VTOBest.TopLevel = False
        FindForm.Controls.Add(VTOBest)
        VTOBest.Show()
        VTOBest.BringToFront()
    End Sub

    Private Sub VTOButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        IsClicked = True
        IsHover = False
        Invalidate()
    End Sub

    Private Sub VTOButton_MouseLeave(sender As Object, e As System.EventArgs) Handles MyBase.MouseLeave
        IsHover = False
        Invalidate()
    End Sub

    Private Sub VTOButton_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Only the change from idle repaints, so continued movement while hovering causes no
        ' further redraws.
        If Not IsHover And Not IsClicked Then
            IsHover = True
            Invalidate()
        End If
    End Sub

    Private Sub VTOButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ' IsHover stays cleared after release, so the button paints plain until the mouse moves
        ' again.
        IsClicked = False
        Invalidate()
    End Sub

    Private Sub VTOButton_SizeChanged(sender As Object, e As System.EventArgs) Handles MyBase.SizeChanged
        ' Without rebuilding the Region, the control would keep clipping to its previous size.
        Dim Pfad As New System.Drawing.Drawing2D.GraphicsPath
        Pfad.AddLine(10, 0, 0 + Width - 10, 0)
        Pfad.AddArc(0 + Width - 10, 0, 10, 10, 270, 90)
        Pfad.AddLine(0 + Width, 10, 0 + Width, 0 + Height - 10)
        Pfad.AddArc(0 + Width - 10, 0 + Height - 10, 10, 10, 0, 90)
        Pfad.AddLine(0 + Width - 10, 0 + Height, 10, 0 + Height)
        Pfad.AddArc(0, 0 + Height - 10, 10, 10, 90, 90)
        Pfad.AddLine(0, 0 + Height - 10, 0, 10)
        Pfad.AddArc(0, 0, 10, 10, 180, 90)
        Pfad.CloseFigure()
        Region = New Region(Pfad)
    End Sub
End Class
