' A TabControl with its tabs in a left column, drawing each tab itself. The selected tab is filled
' darker, a hovered unselected tab gets a darker border, and the others use the settings colour;
' all labels are black and centred. The client area shows Hintergrund stretched over it, or white
' when it is not set. The mouse handlers store the tab under the cursor in HoverTab and IsHover
' for OnPaint, unless My.Settings.Schnell is set.
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Ein Steuerelement, das den Benutzern die Anzeige von mehreren Reitern ermöglicht wobei die Reiter seitlich angeordnet sind.
''' </summary>
Public Class VTVerticalTabControl
    Inherits TabControl

    Public Property Hintergrund As Image
    Private SF As New StringFormat With {.Alignment = StringAlignment.Center,
                                         .LineAlignment = StringAlignment.Center}
    ''' <summary>
    ''' OnPaint draws labels with a fixed black brush and does not read this property.
    ''' </summary>
    <System.ComponentModel.Browsable(True)> Public Overrides Property ForeColor As Color = Color.Black
    Private HoverTab As Integer = 0
    Private IsHover As Boolean = False

    Public Sub New()
        MyBase.New()
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True) 'Doppelpufferung einschalten um das Flackern der Komponente beim Zeichnen der Einzelteile zu unterdrücken
        DrawMode = TabDrawMode.OwnerDrawFixed
        SizeMode = TabSizeMode.Fixed
        Alignment = TabAlignment.Left
        ' With left-aligned tabs the two ItemSize values swap roles, giving tabs 100 wide and 30
        ' tall.
        ItemSize = New Size(30, 100)
        Size = New Size(600, 350)
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)
        If Hintergrund IsNot Nothing Then
            ' Drawing into ClientRectangle stretches the image to the control size, and
            ' ResizeRedraw repaints it after each resize.
            pevent.Graphics.DrawImage(Hintergrund, ClientRectangle)
        Else
            pevent.Graphics.FillRectangle(New SolidBrush(Color.White), ClientRectangle)
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        With e.Graphics
            ' Antialiasing mainly smooths the hover border.
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            For i As Integer = 0 To TabCount - 1
                ' This is the same widened rectangle MouseMove uses for hit-testing, so the two
                ' must stay identical.
                Dim Bereich As New Rectangle(New Point(GetTabRect(i).Location.X - 2, GetTabRect(i).Location.Y + 2), New Size(GetTabRect(i).Width + 3, GetTabRect(i).Height))

                If Not DesignMode AndAlso
                   Not My.Settings.Schnell AndAlso
                   HoverTab = i AndAlso
                   IsHover AndAlso
                   HoverTab <> SelectedIndex Then

                    .FillRectangle(New SolidBrush(My.Settings.Farbe), Bereich)
                    ' A 2-pixel pen is centred on the line, so insetting the rectangle by 1 keeps
                    ' the whole border inside Bereich.
                    .DrawRectangle(New Pen(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), 2), New Rectangle(Bereich.X + 1, Bereich.Y + 1, Bereich.Width - 3, Bereich.Height - 3))

                ElseIf i = SelectedIndex Then

                    .FillRectangle(New SolidBrush(DunklereFarbe(My.Settings.Farbe)), Bereich)

                Else
                    .FillRectangle(New SolidBrush(My.Settings.Farbe), Bereich)
                End If

                ' Text is drawn after the fill so it stays on top, in the control's Font.
                .DrawString(s:=TabPages(i).Text,
                            font:=Font,
                            brush:=New SolidBrush(Color.Black),
                            layoutRectangle:=Bereich,
                            format:=SF)
            Next
            ' All tabs sit in one left column, so the right edge of tab 0 marks where the pages
            ' begin. Without tabs there is no such edge.
            If TabCount > 0 Then .DrawLine(Pens.LightGray, GetTabRect(0).Width + GetTabRect(0).X, 0, GetTabRect(0).Width + GetTabRect(0).X, Height)
        End With
    End Sub

    Private Sub VTVerticalTabControl_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        If Not My.Settings.Schnell Then
            ' Repainting removes the hover border once the pointer leaves the control.
            IsHover = False
            Invalidate()
        End If
    End Sub

    Private Sub VTVerticalTabControl_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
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
End Class
