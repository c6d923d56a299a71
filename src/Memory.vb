''' <summary>
''' A memory card game for one lesson. Load reads each line of the lesson file into Liste, and
''' Timer1 deals those lines onto the form's controls, a line's front part on one blank control and
''' its last part on the next. Timer2 slides the form down until its top edge reaches zero. Winning
''' (the last control removed) or pressing Escape starts Timer3, which slides the form off to the
''' left, switches Form1's tab control to its first tab and closes the form.
''' </summary>
Public Class Memory
    Public Property Liste As New List(Of String)
    Public Property Lektion As Lektion
    Public Property AktuellesItem As String
    Private Sub Memory_ControlRemoved(sender As Object, e As ControlEventArgs) Handles Me.ControlRemoved
        If Me.Controls.Count = 0 Then
            MessageBox.Show("Du hast gewonnen")
            Timer3.Start()
        End If
    End Sub

    Private Sub Memory_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then

            Timer3.Start()


        End If

    End Sub

    Private Sub Memory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Lektion must be set before the form loads. Each line of the file becomes one entry,
        ' duplicates included.
        Using s As New IO.StreamReader(Form1.Dir & "\VocTrainor\Lektionen\" & Lektion.Name & ".ini")
            Do Until s.EndOfStream
                Liste.Add(s.ReadLine)
            Loop
        End Using

    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        For Each ctrl As Control In Me.Controls
            ctrl.Text = ""
        Next
        Dim rnd As New Random

        Dim Zeile As String = ""

        ' A lesson without words has no cards to deal; the game slides out again.
        If Liste.Count = 0 Then
            Timer1.Stop()
            MessageBox.Show("Diese Lektion enthält noch keine Vokabeln.", "VocTrainor")
            Timer3.Start()
            Exit Sub
        End If
        For Each ctrl As Control In Me.Controls
            If ctrl.Text = "" Then
                If Zeile = "" Then
                    ' Lines are picked with replacement, so the same word can be dealt twice.
                    Zeile = Liste(rnd.Next(0, Liste.Count))
                    ctrl.Text = Zeile.Split("|").First

                Else
                    ' A line without "|" gives the whole line to both cards.
                    ctrl.Text = Zeile.Split("|").Last
                    Zeile = ""
                End If
            End If

        Next

        Timer1.Stop()

    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Me.Top += 5
        If Me.Top >= 0 Then
            Me.Top = 0
            Me.Focus()
            Timer2.Stop()
        End If


    End Sub
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick

        ' The step is a twentieth of the remaining distance plus 50 pixels, so it never drops
        ' below 2.5. For example, Left 0 and Width 400 give a first step of 22.5.
        Me.Left -= (Me.Left + Me.Width + 50) / 20

        If Me.Left < -Me.Width Then

            Timer2.Stop()
            Form1.TabControl1.SelectedIndex = 0
            Me.Close()

        End If

    End Sub
    Private Sub Memory_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .DrawLine(Pens.Black, 0, Me.Height - 1, Me.Width, Me.Height - 1)
            .DrawLine(Pens.Black, Me.Width - 1, 0, Me.Width - 1, Me.Height - 1)
            .DrawString("ESC zum Abbrechen", Me.Font, Brushes.Black, 40, 5)
        End With

    End Sub

End Class
