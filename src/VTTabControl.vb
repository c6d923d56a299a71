' Draws the tab headers of a TabControl as centred text and slides a coloured underline to the
' selected tab. A selection change starts Timer1, and each Tick moves ActualPosition a fifth of
' the remaining distance toward SelectedIndex*100+5, stopping once it is within 3 pixels. The
' mouse handlers record the tab under the cursor in HoverTab and IsHover, and OnPaint draws that
' tab's text in a darker colour unless it is selected. The underline target assumes fixed
' 100-pixel tabs starting at x 0, which matches ItemSize.
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Ein Steuerelement, das den Benutzern die Anzeige von mehreren Reitern ermöglicht. 
''' </summary>
Public Class VTTabControl
    Inherits TabControl

    ''' <summary>
    ''' One shared format centres every label horizontally and vertically within its rectangle.
    ''' </summary>
    Private SF As New StringFormat With {.Alignment = StringAlignment.Center,
                                         .LineAlignment = StringAlignment.Center}
    Private WithEvents Timer1 As New Timer
    ''' <summary>
    ''' This is the x start of the underline; 5 equals the target for index 0 (0*100+5).
    ''' </summary>
    Private ActualPosition As Integer = 5
    ''' <summary>
    ''' Only meaningful while IsHover is True.
    ''' </summary>
    Private HoverTab As Integer = 0
    Private IsHover As Boolean = False

    Public Sub New()
        MyBase.New()
        ' UserPaint routes all drawing through OnPaint and OnPaintBackground instead of the native
        ' tab rendering.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True) 'Doppelpufferung einschalten um das Flackern der Komponente beim Zeichnen der Einzelteile zu unterdrücken
        DrawMode = TabDrawMode.OwnerDrawFixed
        SizeMode = TabSizeMode.Fixed
        Alignment = TabAlignment.Top
        ItemSize = New Size(100, 30)
        Size = New Size(600, 350)
        ' The effective tick rate is limited by the system timer resolution, so the animation
        ' speed depends on it.
        Timer1.Interval = 1
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)
        pevent.Graphics.FillRectangle(New SolidBrush(Color.White), ClientRectangle)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        With e.Graphics
            .DrawLine(New Pen(My.Settings.Farbe, 5), ActualPosition, 30, ActualPosition + 90, 30)
            For i As Integer = 0 To TabCount - 1
                ' Each tab rectangle is widened by 2 on the left and 1 on the right and moved down
                ' 2; MouseMove hit-tests with the same rectangle, so both must change together.
                Dim Bereich As New Rectangle(New Point(GetTabRect(i).Location.X - 2, GetTabRect(i).Location.Y + 2), New Size(GetTabRect(i).Width + 3, GetTabRect(i).Height))

                ' Hover colouring applies only to a non-selected tab, and never in designer or
                ' Schnell mode.
                If Not DesignMode AndAlso Not My.Settings.Schnell AndAlso
                   HoverTab = i AndAlso IsHover AndAlso
                   HoverTab <> SelectedIndex Then

                    .DrawString(s:=TabPages(i).Text,
                                font:=New Font(familyName:="Segoe UI", emSize:=9),
                                brush:=New SolidBrush(DunklereFarbe(My.Settings.Farbe)),
                                layoutRectangle:=Bereich,
                                format:=SF)

                ElseIf i = SelectedIndex Then

                    .DrawString(s:=TabPages(i).Text,
                                font:=New Font(familyName:="Segoe UI", emSize:=9, style:=FontStyle.Bold),
                                brush:=New SolidBrush(Color.Black),
                                layoutRectangle:=Bereich,
                                format:=SF)
                Else

                    .DrawString(s:=TabPages(i).Text,
                                font:=New Font(familyName:="Segoe UI", emSize:=9),
                                brush:=New SolidBrush(Color.Black),
                                layoutRectangle:=Bereich,
                                format:=SF)
                End If
            Next
        End With
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If ActualPosition < (SelectedIndex * 100 + 5) Then
            ' The Double step is rounded back to Integer: moving from 5 toward 205 goes 45, 77,
            ' 103, and so on.
            ActualPosition += ((SelectedIndex * 100 + 5) - ActualPosition) / 5
            Invalidate()
        ElseIf ActualPosition > (SelectedIndex * 100 + 5) Then
            ActualPosition -= (ActualPosition - (SelectedIndex * 100 + 5)) / 5
            Invalidate()
        End If

        ' Once the gap shrinks to 2, a step of 0.4 rounds to 0 and movement stops, so this window
        ' (target ±3) must contain that position or the timer would never stop.
        If ActualPosition > (SelectedIndex * 100 + 2) And ActualPosition < (SelectedIndex * 100 + 8) Then
            Timer1.Stop()
        End If
    End Sub

    Private Sub VTTabControl_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        If Not My.Settings.Schnell Then
            ' Repainting removes the hover colour once the pointer leaves.
            IsHover = False
            Invalidate()
        End If
    End Sub

    Private Sub VTTabControl_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If Not My.Settings.Schnell Then
            If Not DesignMode Then
                ' If no tab contains the point, HoverTab keeps its last value and nothing is
                ' repainted.
                IsHover = True
                For i As Integer = 0 To TabCount - 1
                    Dim Bereich As New Rectangle(New Point(GetTabRect(i).Location.X - 2, GetTabRect(i).Location.Y + 2), New Size(GetTabRect(i).Width + 3, GetTabRect(i).Height))
                    If Bereich.Contains(PointToClient(Cursor.Position)) Then
                        HoverTab = i
                        Invalidate()
                        Exit Sub
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub VTTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Me.SelectedIndexChanged
        ' Every selection change restarts the underline animation from the current ActualPosition.
        Timer1.Start()
    End Sub
End Class
