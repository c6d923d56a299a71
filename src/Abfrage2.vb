''' <summary>
''' Runs a multiple-choice vocabulary quiz for one lesson, whose file is read on load as
''' "term|answer" lines into two lists. Zufall shows a random remaining term with seven answer
''' buttons, and Button_Click scores the chosen button against Richtiges, the answer Zufall stored,
''' before asking again. Entries leave Liste only when answered correctly, so each is repeated until
''' right. When Liste is empty, or the back button is clicked, Schließen logs the result to Form1
''' and writes three ini files into a folder named after the end time. Timer2 then slides the form
''' off screen and closes it.
''' </summary>
Public Class Abfrage2
    Public Property Lektion As Lektion
    Dim Korrekte As Integer = 0
    Dim Falsche As Integer = 0
    Dim Liste As New List(Of String)
    Dim GanzeListe As New List(Of String)
    Dim Richtiges As String
    Dim ListeFalsch As New List(Of String)
    Dim StartZeit As Date

    Dim Endzeit As Date

    Private Sub Abfrage2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label3.Text = Lektion.Name
        Label3.ForeColor = Drawing.ColorTranslator.FromHtml(Settings.Load("Farbe"))
        Form1.Text = Lektion.Name & " - VocTrainor"
        ' Every line becomes an entry, and each needs a "|" or the Split(...)(1) in Zufall throws.
        Using sr As New IO.StreamReader(Form1.Dir & "\VocTrainor\Lektionen\" & Lektion.Name & ".ini")
            While Not sr.EndOfStream
                Dim Tmp As String = sr.ReadLine
                Liste.Add(Tmp)
                GanzeListe.Add(Tmp)
            End While
        End Using
        StartZeit = Now
        Zufall()
    End Sub
    Sub Zufall()
        ' Removes the previous question's buttons before new ones are built.
        For Each Ctr In Panel1.Controls
            Panel1.Controls.Clear()
        Next

        If Liste.Count > 0 Then
            Dim Random As New Random
            Randomize()

            Dim Datensatz As String

            ' The upper bound of Next is exclusive, so the index always falls inside Liste.
            Dim ZufallZahl As Integer = Random.Next(0, Liste.Count)

            Datensatz = Liste(ZufallZahl)

            Label1.Text = Datensatz.Split("|")(0)
            Richtiges = Datensatz.Split("|")(1)
            Label4.Text = "Noch " & Liste.Count.ToString & " Vokabeln"

            Dim y As Integer = 0
            ' Next(1, 8) yields 1 to 7, matching the loop bounds, so exactly one button gets
            ' Richtiges.
            Dim Zeile As Integer = Random.Next(1, 8)

            For i As Integer = 1 To 7

                Dim Button As New Button
                Button.AutoSize = True
                Button.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
                Button.Top = y
                Button.UseVisualStyleBackColor = True
                Button.Font = New Font(Me.Font.FontFamily, 9.5)

                If i = Zeile Then
                    Button.Text = Richtiges
                Else
                    ' Wrong choices are drawn from GanzeListe, which never shrinks, so they stay
                    ' available after Liste empties.
                    Button.Text = GanzeListe(Random.Next(0, GanzeListe.Count)).Split("|")(1)
                End If

                AddHandler Button.Click, AddressOf Button_Click

                ' Rows are 28 pixels apart, giving tops 0, 28, … 168 for the seven buttons.
                y = y + 28
                Panel1.Controls.Add(Button)
                ' Centres the button, e.g. panel width 300 and button width 90 give 150 - 45 =
                ' 105.
                Button.Left = CInt(Panel1.Width / 2) - CInt(Button.Width / 2)
            Next
        Else
            MessageBox.Show("Du hast diese Lerneinheit abgeschlossen.")
            Schließen(True)
        End If
        ' The chart is refreshed after every question with the running counts.
        VtPieChart1.Wert1 = Korrekte
        VtPieChart1.Wert2 = Falsche
        VtPieChart1.Invalidate()
    End Sub
    Sub Button_Click(sender As Object, e As EventArgs)
        Dim btn As Button = sender
        If btn.Text = Richtiges Then
            ' The entry is rebuilt from the shown term and answer to find it in Liste.
            Liste.Remove(Label1.Text & "|" & Richtiges)
            Label7.Text = "Korrekt ist """ & Richtiges & """"
            Label7.ForeColor = Color.Green
            Korrekte += 1
            Label6.Text = Korrekte & " Korrekte"
            If Settings.Load("Sound") = "T" Then
                Console.Beep(500, 100)
            End If
        Else
            Label7.Text = "Falsch - Richtig wäre """ & Richtiges & """"
            ' A term answered wrongly several times is added once per miss.
            ListeFalsch.Add(Label1.Text & "|" & Richtiges)
            Label7.ForeColor = Color.Red
            Falsche += 1
            Label5.Text = Falsche & " Falsche"
            If Settings.Load("Sound") = "T" Then
                Console.Beep(2000, 100)
            End If
        End If
        Zufall()
    End Sub
    Sub Schließen(Abgeschlossen As Boolean)
        Endzeit = Now
        If Abgeschlossen Then
            Form1.AddAuswertung(Now & "|" & Lektion.Name & "|" & Korrekte & "|" & Falsche & "|" & System.Environment.UserName & "|" & "Abgeschlossen")
        Else
            Form1.AddAuswertung(Now & "|" & Lektion.Name & "|" & Korrekte & "|" & Falsche & "|" & System.Environment.UserName & "|" & "Abgebrochen")
        End If
        Try
            ' Errors such as an already existing folder are ignored. Two sessions ending in the
            ' same minute share the folder, and the files below overwrite each other.
            MkDir(Form1.Dir & "\VocTrainor\Auswertungen\" & Endzeit.Day & "_" & Endzeit.Month & "_" & Endzeit.Year & "_" & Endzeit.Hour & "_" & Endzeit.Minute & "_" & Lektion.Name)
        Catch ex As Exception

        End Try
        Using sw As New IO.StreamWriter(Form1.Dir & "\VocTrainor\Auswertungen\" & Endzeit.Day & "_" & Endzeit.Month & "_" & Endzeit.Year & "_" & Endzeit.Hour & "_" & Endzeit.Minute & "_" & Lektion.Name & "\Lektion.ini")
            sw.Write("Name: " & Lektion.Name & vbNewLine & "Sprache: " & Lektion.Sprache & vbNewLine & "Beschreibung: " & Lektion.Beschreibung & vbNewLine & "Anzahl der Vokabel: " & GanzeListe.Count)
        End Using

        Using sw As New IO.StreamWriter(Form1.Dir & "\VocTrainor\Auswertungen\" & Endzeit.Day & "_" & Endzeit.Month & "_" & Endzeit.Year & "_" & Endzeit.Hour & "_" & Endzeit.Minute & "_" & Lektion.Name & "\Falsche.ini")
            Dim SB As New Text.StringBuilder
            For Each S As String In ListeFalsch
                SB.AppendLine(S)
            Next
            sw.Write(SB.ToString)
        End Using

        Using sw As New IO.StreamWriter(Form1.Dir & "\VocTrainor\Auswertungen\" & Endzeit.Day & "_" & Endzeit.Month & "_" & Endzeit.Year & "_" & Endzeit.Hour & "_" & Endzeit.Minute & "_" & Lektion.Name & "\Abfrage.ini")
            sw.Write("Korrekte: " & Korrekte & vbNewLine & "Falsche: " & Falsche & vbNewLine & "Startzeit: " & StartZeit & vbNewLine & "Endzeit: " & Endzeit & vbNewLine & "Benutzer: " & System.Environment.UserName)
        End Using
        ' The form only closes once Timer2 has moved it fully off screen.
        Timer2.Start()
        EventAuslösen("lectionclose")
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Slides the form down 5 pixels per tick and clamps it at Top 0.
        Me.Top = Me.Top + 5
        If Me.Top >= 0 Then
            Me.Top = 0
            Timer1.Stop()
        End If
    End Sub

    Private Sub Abfrage2_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .DrawLine(Pens.Black, 0, Me.Height - 1, Me.Width, Me.Height - 1)
            .DrawLine(Pens.Black, Me.Width - 1, 0, Me.Width - 1, Me.Height - 1)
        End With
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The step is (Left + Width + 50) / 20, e.g. Left 0 and Width 600 give 32.5. While Left ≥
        ' -Width the step is at least 2.5, so the loop always ends.
        Me.Left = Me.Left - ((Me.Left + Me.Width + 50) / 20)
        If Me.Left < -Me.Width Then
            Timer2.Stop()
            ' Form1's tab 4 is shown before this form closes.
            Form1.TabControl1.SelectedIndex = 4
            Me.Close()
        End If
    End Sub

    Private Sub VtZurück1_Click(sender As Object, e As EventArgs) Handles VtZurück1.Click
        ' During the slide-out the lesson is already closed and logged.
        If Timer2.Enabled Then Exit Sub
        ' A manual exit is logged as "Abgebrochen" with the counts so far.
        Schließen(False)
    End Sub
End Class
