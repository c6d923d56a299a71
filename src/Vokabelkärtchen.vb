''' <summary>
''' Klassisches Vokabelkärtchen: zeigt die Vorderseite jeder Zeile "Vorderseite|Rückseite" der Lektion; ein Klick
''' dreht die Karte um, Weiter geht zur nächsten Karte.
''' </summary>
Public Class Vokabelkärtchen
    ''' <summary>
    ''' Must be set before the form loads, because Load reads its name.
    ''' </summary>
    Public Property Lektion As Lektion
    ''' <summary>
    ''' Holds the non-blank lines of the lesson file in file order. A line without '|' shows the
    ''' same text on both sides.
    ''' </summary>
    Private Karten As New List(Of String)
    Private Index As Integer = 0
    Private Vorderseite As Boolean = True

    Private Sub Vokabelkärtchen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = Lektion.Name & " - Vokabelkärtchen"
        Label1.BackColor = My.Settings.Farbe
        Dim Pfad As String = Form1.Dir & "\VocTrainor\Lektionen\" & Lektion.Name & ".ini"
        If IO.File.Exists(Pfad) Then
            Karten = IO.File.ReadAllLines(Pfad).Where(Function(Zeile) Zeile.Trim <> "").ToList
        End If
        ' With no file, or only blank lines, the form closes during Load and Zeigen is never
        ' called.
        If Karten.Count = 0 Then
            MessageBox.Show("Diese Lektion enthält noch keine Vokabeln.", "VocTrainor")
            Me.Close()
            Exit Sub
        End If
        Zeigen()
    End Sub

    Private Sub Zeigen()
        Vorderseite = True
        ' Every new card starts on its front, the text before the first '|'; for "Haus|house" that
        ' is "Haus".
        Label1.Text = Karten(Index).Split("|").First
        Label2.Text = "Karte " & (Index + 1).ToString & " von " & Karten.Count.ToString
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        Vorderseite = Not Vorderseite
        Label1.Text = If(Vorderseite, Karten(Index).Split("|").First, Karten(Index).Split("|").Last)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Index passes the last card before the check. With 3 cards, the third click on Button1
        ' reaches 3 and closes the form.
        Index += 1
        If Index < Karten.Count Then
            Zeigen()
        Else
            MessageBox.Show("Du hast alle Karten dieser Lektion durchgearbeitet.", "VocTrainor")
            Me.Close()
        End If
    End Sub
End Class
