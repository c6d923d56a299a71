''' <summary>
''' Eine Memory-Karte: zeigt ihre Rückseite, bis sie angeklickt wird. Die zweite aufgedeckte Karte wird mit der
''' ersten (Memory.AktuellesItem) verglichen: zwei Hälften einer Zeile der Lektion verschwinden, sonst werden
''' beide nach einer kurzen Wartezeit wieder umgedreht.
''' </summary>
Public Class VTMemorykärtchen
    Inherits Control

    Private Aufgedeckt As Boolean = False

    Public Sub New()
        Me.Size = New Size(100, 100)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        With e.Graphics
            If Aufgedeckt Then
                .FillRectangle(Brushes.White, ClientRectangle)
                .DrawRectangle(New Pen(My.Settings.Farbe, 2), New Rectangle(1, 1, Width - 2, Height - 2))
                .DrawString(Text, Font, Brushes.Black, ClientRectangle, New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
            Else
                .FillRectangle(New SolidBrush(My.Settings.Farbe), ClientRectangle)
                .DrawRectangle(New Pen(DunklereFarbe(My.Settings.Farbe), 2), New Rectangle(1, 1, Width - 2, Height - 2))
            End If
        End With
    End Sub

    Private Sub VTMemorykärtchen_Click(sender As Object, e As EventArgs) Handles Me.Click
        Dim Spiel As Memory = CType(Parent, Memory)
        Dim Offen = Spiel.Controls.OfType(Of VTMemorykärtchen).Where(Function(K) K.Aufgedeckt).ToList
        ' Während zwei Karten offen liegen, zählt kein weiterer Klick.
        If Aufgedeckt OrElse Offen.Count > 1 Then Exit Sub
        Aufgedeckt = True
        Refresh()
        If Offen.Count = 0 Then
            Spiel.AktuellesItem = Text
            Exit Sub
        End If
        Dim Erste As VTMemorykärtchen = Offen(0)
        Dim Paar As Boolean = Spiel.Liste.Any(Function(Zeile) (Zeile.Split("|").First = Spiel.AktuellesItem AndAlso Zeile.Split("|").Last = Text) OrElse (Zeile.Split("|").First = Text AndAlso Zeile.Split("|").Last = Spiel.AktuellesItem))
        Spiel.AktuellesItem = ""
        Wartezeit(If(Paar, 300, 1000))
        If Paar Then
            Spiel.Controls.Remove(Erste)
            Spiel.Controls.Remove(Me)
        Else
            Erste.Aufgedeckt = False
            Aufgedeckt = False
            Erste.Invalidate()
            Invalidate()
        End If
    End Sub
End Class
