Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' All three images stay Nothing until Image is assigned.
''' </summary>
Public Class VTLektionButton : Inherits Control
    Private Bild, Bild2, Bild3 As Image
    Private GP As GraphicsPath
    Public Shadows Property Image() As Image
        Get
            Return Bild
        End Get
        Set(ByVal value As Image)
            ' Both state images are built once here. Bild2 adds 75/255 to blue for hover, and
            ' Bild3 adds 50/255 to each color channel for pressed.
            Bild = value
            Bild2 = Filter(value, 0, 0, 75)
            Bild3 = Filter(value, 50, 50, 50)
        End Set
    End Property

    Public Sub New()
        Me.Size = New Size(100, 100)
        Me.BackColor = Color.White
        ' The outline uses the 100x100 size set just above and is not rebuilt when Size changes.
        ' Each 10x10 arc box gives a 5-pixel corner radius.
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
        ' MouseDown clears IsHover, so a pressed button shows Bild3. After MouseUp the plain image
        ' stays until the next MouseMove. Before Image is assigned nothing is drawn.
        If Bild Is Nothing Then
        ElseIf IsHover Then
            G.DrawImage(Bild2, Me.ClientRectangle)
        ElseIf IsClicked Then
            G.DrawImage(Bild3, Me.ClientRectangle)
        Else
            G.DrawImage(Bild, Me.ClientRectangle)
        End If
        G = Nothing
    End Sub
    Private IsHover, IsClicked As Boolean

    Private Sub VTLektionButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        IsClicked = True : IsHover = False
        Me.Invalidate()
    End Sub

    Private Sub VTLektionButton_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
        IsHover = False
        Me.Invalidate()
    End Sub

    Private Sub VTLektionButton_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Not IsHover And Not IsClicked Then
            IsHover = True
            Me.Invalidate()
        End If
    End Sub

    'Eigene Transkript in Bildbearbeitung
    Function Filter(ByVal image As Image, ByVal red As Single, ByVal green As Single, ByVal blue As Single, _
    Optional ByVal alpha As Single = 0) As Image
        Dim bm As New Bitmap(image)

        'ColorMatrix entspricht einer 5x5-Farbmatrix RGBA. Die letzte Zeile verschiebt rot, grün, blau und alpha
        Dim r As Single = red / 255, g As Single = green / 255, b As Single = blue / 255, a As Single = alpha
        Dim ColorMatrix As New ColorMatrix(New Single()() _
        {New Single() {1, 0, 0, 0, 0},
         New Single() {0, 1, 0, 0, 0},
         New Single() {0, 0, 1, 0, 0},
         New Single() {0, 0, 0, 1, 0},
         New Single() {r, g, b, a, 1}})
        Dim ImageAttributes As New ImageAttributes
        'image attributes anlegen und color matrix setzen
        ImageAttributes.SetColorMatrix(ColorMatrix)
        'dem Graphics-Objekt die color matrix zusammen mit den neuen koordinaten übergeben, damit es selbst übernehmen kann
        Dim original As New Rectangle(0, 0, bm.Width, bm.Height)
        Using Grafik As Graphics = Graphics.FromImage(bm)
            Grafik.DrawImage(bm, original, 0, 0, bm.Width, bm.Height, GraphicsUnit.Pixel, ImageAttributes)
        End Using
        ImageAttributes.Dispose()

        Return bm
    End Function

    Private Sub VTLektionButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        IsClicked = False
        Me.Invalidate()
    End Sub
End Class
