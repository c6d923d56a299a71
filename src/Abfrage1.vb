' Runs a vocabulary quiz for one lesson. Load reads the lesson's lines, each of the form
' prompt|answer, into a shrinking pool and a full copy, and Zufall draws a random entry, shows its
' prompt and keeps the expected answer. Button1_Click, which Enter also reaches, checks the typed
' answer. It removes correct entries from the pool, logs wrong ones and asks FindMistake for a
' hint before the next draw. When the pool runs empty or the user goes back, Schließen records the
' result through Form1 and writes three report files into a folder named after the end time and
' lesson, after which Timer2 slides the form out and closes it. Lektion must be set before the
' form loads.
Imports System.IO
Imports System.Drawing.Drawing2D

Public Class Abfrage1
    ''' <summary>
    ''' Running tallies for this session; they feed the status labels, the pie chart and every
    ''' report Schließen writes.
    ''' </summary>
    Private Korrekte As Integer = 0
    Private Falsche As Integer = 0
    ''' <summary>
    ''' Entries still to be asked; correct answers remove their entry, wrong ones leave it in so it
    ''' can be drawn again.
    ''' </summary>
    Private Liste As New List(Of String)
    ''' <summary>
    ''' Expected answer of the entry currently shown in Label1; Zufall overwrites it on each draw.
    ''' </summary>
    Private Richtiges As String = ""
    ''' <summary>
    ''' Never shrinks, so Schließen can report the lesson's total entry count after Liste has been
    ''' emptied.
    ''' </summary>
    Private GanzeListe As New List(Of String)
    ''' <summary>
    ''' One prompt|answer line per wrong attempt, so a word missed twice appears twice in
    ''' Falsche.ini.
    ''' </summary>
    Private ListeFalsch As New List(Of String)
    Dim StartZeit As DateTime
    Dim Endzeit As DateTime
    Public Property Lektion As Lektion
    ''' <summary>
    ''' Picks a random remaining entry, or ends the lesson as completed when none remain.
    ''' </summary>
    Public Sub Zufall()
        If Liste.Count > 0 Then
            Dim Zufallsgenerator As New Random
            ' Next(0, Count) excludes the upper bound, so the index is always valid. A wrong
            ' answer may be drawn again immediately.
            Dim Vokabel As String = Liste(Zufallsgenerator.Next(0, Liste.Count))
            ' Each line must contain a | with the prompt before it and the answer after it;
            ' anything after a second | is ignored.
            Label1.Text = Vokabel.Split("|")(0)
            Richtiges = Vokabel.Split("|")(1)
            Label4.Text = "Noch " & Liste.Count.ToString & " Vokabeln"
            ' An optional picture is looked up by the prompt text, so a prompt "Haus" shows
            ' Bilder\Haus.png if that file exists.
            If IO.File.Exists(Form1.Dir & "\VocTrainor\Bilder\" & Label1.Text & ".png") Then
                PictureBox1.ImageLocation = Form1.Dir & "\VocTrainor\Bilder\" & Label1.Text & ".png"
                PictureBox1.Show()
            Else
                PictureBox1.Hide()
            End If
        Else
            MessageBox.Show("Du hast diese Lerneinheit abgeschlossen.")
            ' Reached as soon as the last entry is answered correctly, or at load time if the
            ' lesson file is empty.
            Schließen(True)
        End If
    End Sub
    ''' <summary>
    ''' Slides the form down 5 pixels per tick until its top reaches 0 and clamps it there. Starting
    ''' from a top of -100, this takes 20 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Top = Me.Top + 5
        If Me.Top >= 0 Then
            Me.Top = 0
            Timer1.Stop()
        End If
    End Sub

    Private Sub Abfrage1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form1.Text = "VocTrainor"
    End Sub

    ''' <summary>
    ''' Lektion must already be set here, because its name selects the .ini file read below.
    ''' </summary>
    Private Sub Abfrage1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label3.Text = Me.Lektion.Name
        Label3.ForeColor = ColorTranslator.FromHtml(Settings.Load("Farbe"))
        Form1.Text = Me.Lektion.Name & " - VocTrainor"
        Using Stream As New IO.StreamReader(Form1.Dir & "\VocTrainor\Lektionen\" & Me.Lektion.Name & ".ini")
            Dim row As String
            While Not Stream.EndOfStream
                row = Stream.ReadLine()
                ' The same line goes into both lists: Liste is consumed during the quiz, while
                ' GanzeListe is kept for the report.
                Liste.Add(row)
                GanzeListe.Add(row)
            End While
        End Using
        ' The start time is taken after the file is read, so loading is not counted in the
        ' reported duration.
        StartZeit = Now()
        TextBox1.Focus()
        ' Shows the first question; with an empty file this closes the lesson at once.
        Zufall()
    End Sub

    Private Sub Abfrage1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        With e.Graphics
            .SmoothingMode = SmoothingMode.HighQuality
            ' Coordinates end at Height - 1 and Width - 1 because the last visible pixel row and
            ' column are one less than the size. These two lines draw a border on the bottom and
            ' right edges only.
            .DrawLine(Pens.Black, 0, Height - 1, Width, Height - 1)
            .DrawLine(Pens.Black, Width - 1, 0, Width - 1, Height - 1)
        End With
    End Sub

    Private Sub VtZurück1_Click(sender As Object, e As EventArgs) Handles VtZurück1.Click
        ' During the slide-out the lesson is already closed and logged.
        If Timer2.Enabled Then Exit Sub
        Schließen(False)
    End Sub
    ''' <summary>
    ''' Abgeschlossen is True when the pool ran empty and False when the user left early; only the
    ''' status word in the log record differs.
    ''' </summary>
    Public Sub Schließen(Abgeschlossen As Boolean)
        ' Endzeit is captured once, so all three report paths below name the same folder even if
        ' the minute changes while they are written.
        Endzeit = Now()
        If Abgeschlossen Then
            Form1.AddAuswertung(Now() & "|" & Lektion.Name & "|" & Korrekte & "|" & Falsche & "|" & Environment.UserName & "|" & "Abgeschlossen")
        Else
            Form1.AddAuswertung(Now() & "|" & Lektion.Name & "|" & Korrekte & "|" & Falsche & "|" & Environment.UserName & "|" & "Abgebrochen")
        End If
        Try
            ' The folder name has minute resolution. MkDir throws if the folder already exists and
            ' the exception is swallowed, so two closes of the same lesson within one minute share
            ' a folder and the later files replace the earlier ones.
            MkDir(Form1.Dir & "\VocTrainor\Auswertungen\" & Endzeit.Day & "_" & Endzeit.Month & "_" & Endzeit.Year & "_" & Endzeit.Hour & "_" & Endzeit.Minute & "_" & Lektion.Name)
        Catch ex As Exception

        End Try

        Using Stream As New StreamWriter(Form1.Dir & "\VocTrainor\Auswertungen\" & Endzeit.Day & "_" & Endzeit.Month & "_" & Endzeit.Year & "_" & Endzeit.Hour & "_" & Endzeit.Minute & "_" & Lektion.Name & "\" & "Lektion.ini")
            Stream.Write("Name: " & Lektion.Name & vbNewLine & "Sprache: " & Lektion.Sprache & vbNewLine & "Beschreibung: " & Lektion.Beschreibung & vbNewLine & "Anzahl der Vokabel: " & GanzeListe.Count)
        End Using
        Using Stream As New StreamWriter(Form1.Dir & "\VocTrainor\Auswertungen\" & Endzeit.Day & "_" & Endzeit.Month & "_" & Endzeit.Year & "_" & Endzeit.Hour & "_" & Endzeit.Minute & "_" & Lektion.Name & "\" & "Falsche.ini")
            Dim sb As New Text.StringBuilder()
            For Each s As String In ListeFalsch
                sb.AppendLine(s)
            Next
            'alle möglichen Zeichenfolgen werden mittels AppendLine zum StringBuilder hinzugefügt.
            Stream.Write(sb.ToString())
        End Using
        Using Stream As New StreamWriter(Form1.Dir & "\VocTrainor\Auswertungen\" & Endzeit.Day & "_" & Endzeit.Month & "_" & Endzeit.Year & "_" & Endzeit.Hour & "_" & Endzeit.Minute & "_" & Lektion.Name & "\" & "Abfrage.ini")
            Stream.Write("Korrekte: " & Korrekte & vbNewLine & "Falsche: " & Falsche & vbNewLine & "Startzeit: " & StartZeit & vbNewLine & "Endzeit: " & Endzeit & vbNewLine & "Benutzer: " & Environment.UserName)
        End Using
        ' Timer2 is started only after the files are written; while it runs, the back button and
        ' answer button return early.
        Timer2.Start()
        EventAuslösen("lectionclose")
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Each tick moves the form left by a twentieth of its distance to 50 pixels past its own
        ' width. With Left 0 and Width 400, the first step is 22.5 pixels. The extra 50 keeps the
        ' step at least 2.5 even near the end, so Left always passes -Width and the timer stops.
        Me.Left = Me.Left - (Me.Left + Me.Width + 50) / 20
        If Me.Left < 0 - Me.Width Then
            Timer2.Stop()
            ' Selects tab 4 of the main form before this form closes.
            Form1.TabControl1.SelectedIndex = 4
            Me.Close()
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' In VB, a String compared with Nothing equals "". So an empty box skips the check, but
        ' the pie chart and the text box below are still updated. During the slide-out the lesson
        ' is already closed and logged.
        If Timer2.Enabled Then Exit Sub
        If TextBox1.Text <> Nothing Then
            If TextBox1.Text = Richtiges Then
                ' Remove deletes only the first matching line, so a duplicate entry in the lesson
                ' file has to be answered correctly once per copy.
                Liste.Remove(Label1.Text & "|" & Richtiges)
                Label7.Text = "Korrekt"
                Label7.ForeColor = Color.Green
                Label8.Text = "richtig ist"
                Label9.Text = Chr(34) + Richtiges + Chr(34)
                Korrekte += 1
                Label6.Text = Korrekte & " Korrekte"
                Label_Fehlerart.Text = ""
                If Settings.Load("Sound") = "T" Then
                    Console.Beep(500, 100)
                End If
            Else
                Label7.Text = "Falsch"
                Label7.ForeColor = Color.Red
                Label8.Text = "richtig wäre"
                Label9.Text = Chr(34) + Richtiges + Chr(34)
                ' FindMistake must run before Zufall, because it reads Label1 and Richtiges for
                ' the question just answered and reads the typed text before it is cleared below.
                ListeFalsch.Add(Label1.Text & "|" & Richtiges)
                Falsche += 1
                Label5.Text = Falsche & " Falsche"
                FindMistake()
                If Settings.Load("Sound") = "T" Then
                    Console.Beep(2000, 100)
                End If
            End If

            ' If this correct answer emptied the pool, Zufall starts the close sequence here, yet
            ' the lines after it still update the panel and chart.
            Zufall()
            Panel2.Show()
        Else
            'wenns nichts zum Bestätigen gibt.
        End If
        VtPieChart1.Wert1 = Korrekte
        VtPieChart1.Wert2 = Falsche
        VtPieChart1.Invalidate()
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Enter goes through the same handler even while Button1 is disabled; the empty-text
            ' check there makes this harmless. Suppressing the key press stops the box from
            ' handling Enter itself.
            Button1_Click(sender, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = "" Then
            ' The button is enabled only while the box has text, so a click always has an answer
            ' to check.
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Returns the index of the first character at which any text differs from the first one. If
    ''' all texts agree up to the shortest length, it returns that length. "casa" and "cosa" give 1;
    ''' "mesa" and "mes" give 3.
    ''' </summary>
    Public Function FirstDifference(ByVal ParamArray texts() As String) As Integer
        Dim shortest As Integer = texts.Min(Function(s) s.Length)
        For i As Integer = 0 To shortest - 1
            Dim c As Char = texts(0).Chars(i)
            For t As Integer = 1 To texts.Count - 1
                If Not texts(t).Chars(i).Equals(c) Then
                    Return i
                End If
            Next
        Next
        Return shortest
    End Function

    ''' <summary>
    ''' Builds hint text from independent checks: copying the prompt, first-letter case, and, for
    ''' Spanish and French, one accent hint and at most one article hint. If nothing matches, it
    ''' falls back to a generic message.
    ''' </summary>
    Public Sub FindMistake()
        If Richtiges <> TextBox1.Text Then
            Label_Fehlerart.Text = ""
            Dim Fehlerart As String = ""
            If TextBox1.Text = Label1.Text Then
                Fehlerart = "Du sollst das Wort übersetzen, nicht abschreiben. ;)" & vbNewLine
            End If
            ' This fires when the first letters differ only in case and the expected letter is
            ' lowercase. For expected "haus" and typed "Haus", "h" <> "H", but "h" equals "H"
            ' lowercased. The next check is its mirror, so at most one of the two fires.
            If Richtiges.Substring(0, 1) <> TextBox1.Text.Substring(0, 1) And Richtiges.Substring(0, 1) = TextBox1.Text.Substring(0, 1).ToLower Then
                Fehlerart += "Das Wort beginnt mit einem kleinen Buchstaben." & vbNewLine
            End If
            If Richtiges.Substring(0, 1) <> TextBox1.Text.Substring(0, 1) And Richtiges.Substring(0, 1) = TextBox1.Text.Substring(0, 1).ToUpper Then
                Fehlerart += "Das Wort beginnt mit einem großen Buchstaben." & vbNewLine
            End If
            ' Sprache is compared in lowercase, so lesson metadata in any case selects a branch.
            ' English adds no checks beyond the general ones above.
            If Lektion.Sprache.ToLower = "englisch" Then

            ElseIf Lektion.Sprache.ToLower = "spanisch" Then
                ' When the typed text is a prefix of the answer, or the reverse, diff equals the
                ' shorter length and indexing past the end throws. For expected "gato" and typed
                ' "gat", diff is 3. The catch skips the accent hint, and the article checks below
                ' still run.
                Try
                    'findet meist, wenn ein Zeichen fehlt, das Vertippte heraus
                    Dim diff As Integer = FirstDifference(Richtiges, TextBox1.Text)
                    Dim c As Char = Richtiges(diff)
                    Dim c2 As Char = TextBox1.Text(diff)

                    ' An accent hint is given only when the first differing position holds the
                    ' accented letter named in the message in the answer and its plain letter in
                    ' the input.
                    If c = ChrW(233) AndAlso c2 = "e"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'e'" & vbNewLine
                    ElseIf c = ChrW(201) AndAlso c2 = "E"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'E'" & vbNewLine
                    ElseIf c = ChrW(225) AndAlso c2 = "a"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'a'" & vbNewLine
                    ElseIf c = ChrW(193) AndAlso c2 = "A"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'A'" & vbNewLine
                    ElseIf c = ChrW(243) AndAlso c2 = "o"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'o'" & vbNewLine
                    ElseIf c = ChrW(211) AndAlso c2 = "O"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'Ó'" & vbNewLine
                    ElseIf c = ChrW(237) AndAlso c2 = "i"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'i'" & vbNewLine
                    ElseIf c = ChrW(205) AndAlso c2 = "I"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'I'" & vbNewLine
                    ElseIf c = ChrW(250) AndAlso c2 = "u"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'u'" & vbNewLine
                    ElseIf c = ChrW(218) AndAlso c2 = "U"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'U'" & vbNewLine
                    ElseIf c = ChrW(241) AndAlso c2 = "n"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'n'" & vbNewLine
                    ElseIf c = ChrW(209) AndAlso c2 = "N"c Then
                        Fehlerart &= "Es fehlt ein Akzent auf dem 'N'" & vbNewLine
                    End If
                Catch ex As Exception
                End Try

                ' The ElseIf chain gives at most one article hint. Each article is checked with
                ' its trailing space, so "las casas" does not match "la ". For expected "el perro"
                ' and typed "perro", the masculine hint is added.
                If Richtiges.ToLower.StartsWith("el ") And TextBox1.Text.ToLower.StartsWith("el ") = False Then
                    Fehlerart &= "Das Wort ist männlich. Füge also den richtigen Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("la ") And TextBox1.Text.ToLower.StartsWith("la ") = False Then
                    Fehlerart &= "Das Wort ist weiblich. Füge also den richtigen Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("las ") And TextBox1.Text.ToLower.StartsWith("las ") = False Then
                    Fehlerart &= "Das Wort ist weiblich, Mehrzahl. Füge also den richtigen Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("los ") And TextBox1.Text.ToLower.StartsWith("los ") = False Then
                    Fehlerart &= "Das Wort ist männlich, Mehrzahl. Füge also den richtigen Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("un ") And TextBox1.Text.ToLower.StartsWith("un ") = False Then
                    Fehlerart &= "Das Wort ist männlich. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("una ") And TextBox1.Text.ToLower.StartsWith("una ") = False Then
                    Fehlerart &= "Das Wort ist weiblich. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("unos ") And TextBox1.Text.ToLower.StartsWith("unos ") = False Then
                    Fehlerart &= "Das Wort ist männlich, Mehrzahl. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("unas ") And TextBox1.Text.ToLower.StartsWith("unas ") = False Then
                    Fehlerart &= "Das Wort ist weiblich, Mehrzahl. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
                End If
            ElseIf Lektion.Sprache.ToLower = "französisch" Then
                Try
                    ' Same accent detection as the Spanish branch, including the swallowed index
                    ' error when one text is a prefix of the other.
                    Dim diff As Integer = FirstDifference(Richtiges, TextBox1.Text)
                    Dim c As Char = Richtiges(diff)
                    Dim c2 As Char = TextBox1.Text(diff)
                    If c = ChrW(233) AndAlso c2 = "e"c Then
                        Fehlerart &= "Es fehlt ein 'Accent aigu' auf dem 'e'" & vbNewLine
                    ElseIf c = ChrW(201) AndAlso c2 = "E"c Then
                        Fehlerart &= "Es fehlt ein 'Accent aigu' auf dem 'E'" & vbNewLine
                    ElseIf c = ChrW(232) AndAlso c2 = "e"c Then
                        Fehlerart &= "Es fehlt ein 'Accent grave' auf dem 'e'" & vbNewLine
                    ElseIf c = ChrW(200) AndAlso c2 = "E"c Then
                        Fehlerart &= "Es fehlt ein 'Accent grave' auf dem 'E'" & vbNewLine
                    ElseIf c = ChrW(234) AndAlso c2 = "e"c Then
                        Fehlerart &= "Es fehlt ein 'Accent circonflex' auf dem 'e'" & vbNewLine
                    ElseIf c = ChrW(202) AndAlso c2 = "E"c Then
                        Fehlerart &= "Es fehlt ein 'Accent circonflex' auf dem 'E'" & vbNewLine
                    ElseIf c = ChrW(235) AndAlso c2 = "e"c Then
                        Fehlerart &= "Es fehlt das Trema auf dem 'e'" & vbNewLine
                    ElseIf c = ChrW(203) AndAlso c2 = "E"c Then
                        Fehlerart &= "Es fehlt das Trema auf dem 'E'" & vbNewLine
                    End If
                Catch ex As Exception
                End Try

                If Richtiges.ToLower.StartsWith("le ") And TextBox1.Text.ToLower.StartsWith("le ") = False Then
                    Fehlerart &= "Das Wort ist männlich. Füge also den richtigen Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("la ") And TextBox1.Text.ToLower.StartsWith("la ") = False Then
                    Fehlerart &= "Das Wort ist weiblich. Füge also den richtigen Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("les ") And TextBox1.Text.ToLower.StartsWith("les ") = False Then
                    Fehlerart &= "Das Wort steht in der Mehrzahl. Füge also den richtigen Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("un ") And TextBox1.Text.ToLower.StartsWith("un ") = False Then
                    Fehlerart &= "Das Wort ist männlich. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("une ") And TextBox1.Text.ToLower.StartsWith("une ") = False Then
                    Fehlerart &= "Das Wort ist weiblich. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
                ElseIf Richtiges.ToLower.StartsWith("des ") And TextBox1.Text.ToLower.StartsWith("des ") = False Then
                    Fehlerart &= "Das Wort steht in der Mehrzahl. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
                End If
            End If
            ' Guarantees a wrong answer never leaves the hint label empty.
            If Fehlerart = "" Then
                Fehlerart = "Hmm das ist leider falsch..."
            End If
            Label_Fehlerart.Text = Fehlerart

        End If

    End Sub

    Private Sub VtLinkLabel1_Click(sender As Object, e As EventArgs) Handles VtLinkLabel1.Click
        Dim Fremdzeichen As New Fremdzeichen()
        ' The dialog is placed just below the link label, converted to screen coordinates.
        Fremdzeichen.Point = Me.PointToScreen(New Point(VtLinkLabel1.Left, VtLinkLabel1.Top + VtLinkLabel1.Height))
        If Fremdzeichen.ShowDialog = DialogResult.OK Then
            TextBox1.Text &= Fremdzeichen.Zeichen
            TextBox1.Focus()
            ' Putting the caret at the end lets typing continue after the inserted character
            ' instead of before it.
            TextBox1.SelectionStart = TextBox1.TextLength
        End If
    End Sub
End Class
