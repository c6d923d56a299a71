''' <summary>
''' A small tile that paints an optional image and a border, and can be struck through with a
''' diagonal line. MouseMove sets a hover flag that turns the border black, and MouseLeave clears
''' it. Each change calls Invalidate so OnPaint redraws. When DurchgestrichenBeiClick is set, a
''' click toggles Durchgestrichen.
''' </summary>
Public Class VTControl
    Inherits Control
    ''' <summary>
    ''' A 2x2 bitmap serves as the "no image" default, and OnPaint skips any image of exactly that
    ''' size.
    ''' </summary>
    Public Property Bild As Image = New Bitmap(2, 2)

    Public Property Durchgestrichen As Boolean = False

    Public Property DurchgestrichenBeiClick As Boolean = False

    Public Property Rand As Boolean = True

    Private IsHover As Boolean = False

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        With e.Graphics

            If Not Bild.Size = New Size(2, 2) Then
                ' The image is drawn at its native size from the top-left corner, so a larger
                ' image is clipped by the control bounds.
                .DrawImageUnscaled(Bild, New Rectangle(0, 0, Width, Height))
            End If

            ' Hover takes precedence, so the black border replaces the light-gray Rand border
            ' while the mouse is over the tile.
            If IsHover Then
                .DrawRectangle(Drawing.Pens.Black, New Rectangle(0, 0, Width - 1, Height - 1))
            ElseIf Rand Then
                .DrawRectangle(Drawing.Pens.LightGray, New Rectangle(0, 0, Width - 1, Height - 1))
            End If

            If Durchgestrichen Then
                ' The line runs from the top-left to the bottom-right corner.
                .DrawLine(New Pen(Brushes.Black, 2) With {.StartCap = Drawing2D.LineCap.Round, .EndCap = Drawing2D.LineCap.Round}, 0, 0, Width, Height)
            End If

        End With
    End Sub

    Private Sub VTControl_Click(sender As Object, e As EventArgs) Handles Me.Click
        If DurchgestrichenBeiClick Then
            If Durchgestrichen Then
                Durchgestrichen = False
            Else
                Durchgestrichen = True
            End If
            Invalidate()
        End If
    End Sub

    Private Sub VTControl_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        IsHover = False
        Invalidate()
    End Sub

    Private Sub VTControl_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Repaints only on the first move after entering, not on every mouse move.
        If Not IsHover Then
            IsHover = True
            Invalidate()
        End If
    End Sub

    Public Sub New()
        MyBase.New()
        Me.Size = New Size(20, 20)
    End Sub
End Class
