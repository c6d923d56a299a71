' Shows label text in a fixed link blue with Segoe UI at 9 points, turning a lighter blue while
' the pointer moves over it.
Imports System.Drawing.Drawing2D
Public Class VTLinkLabel : Inherits Label

    Public Sub New()
        Me.ForeColor = Color.FromArgb(0, 102, 204)
        Me.Font = New Font("Segoe UI", 9)
    End Sub

    Private Sub VTLinkLabel_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
        Me.ForeColor = Color.FromArgb(0, 102, 204)
    End Sub

    Private Sub VTLinkLabel_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Me.ForeColor = Color.FromArgb(51, 153, 255)
    End Sub
End Class
