' Runs one vocabulary quiz for a lesson. The lesson file's lines go into a list when the form
' loads, and Zufall picks a random line and shows its question. Button1_Click checks each answer,
' counts it as right or wrong, and removes lines answered correctly; FindMistake adds hints for
' wrong Spanish and French answers. The quiz ends when the list is empty or the back button is
' clicked: either path writes a result line to Form1's list and calls Schließen, and Timer2 then
' slides the form out and closes it. Clicking the statistics area grows it over a snapshot of the
' form (Timer3), and clicking the overlay shrinks it again (Timer4).
Imports Microsoft.VisualBasic
Imports System.IO

Public Class frmAbfrage1


    ''' <summary>
    ''' Backing field for Lektion. It must be set before the form loads, because Load reads the
    ''' lesson's name and file from it.
    ''' </summary>
    Dim _Lektion As Lektion
    Public Property Lektion() As Lektion
        Get
            Return _Lektion
        End Get
        Set(ByVal value As Lektion)
            _Lektion = value
        End Set
    End Property
    ''' <summary>
    ''' Running totals for this session. They feed the labels, the pie chart, the logged result line
    ''' and the final Diagramm.
    ''' </summary>
    Dim Korrekte As Integer = 0
    Dim Falsche As Integer = 0

    ''' <summary>
    ''' Lines of the lesson not yet answered correctly, each in the form "question|answer". The quiz
    ''' is finished when this list is empty.
    ''' </summary>
    Dim Liste As New List(Of String)
    ''' <summary>
    ''' Answer for the question now shown in Label1. Zufall overwrites it, so checks and hints must
    ''' use it before the next question is drawn.
    ''' </summary>
    Dim Richtiges As String = ""
    ''' <summary>
    ''' Overlay that covers the whole form while the statistics are enlarged. WithEvents lets
    ''' BackGround_Click react to it, and it is only added to Controls on first use.
    ''' </summary>
    Dim WithEvents BackGround As New PictureBox With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Snapshot of the form taken when the statistics open. Each animation tick filters this same
    ''' image again, so the effect does not build up across frames.
    ''' </summary>
    Dim BackGroundBild As Image
    ''' <summary>
    ''' Draws a random remaining line, or ends the lesson when none remain. The count shown includes
    ''' the current question, so "Noch 1 Vokabeln" means this is the last one. A picture named after
    ''' the question text is shown only if it exists.
    ''' </summary>
    Sub Zufall()
        If Liste.Count > 0 Then
            ' A new Random is created on every call. The upper bound is exclusive, so Index runs
            ' from 0 to Count - 1.
            Dim Index As Integer = New Random().Next(0, Liste.Count)
            Dim Vokabel As String = Liste(Index)

            ' Field 0 of the line is the question and field 1 is the answer. Any text after a
            ' second "|" is ignored.
            Label1.Text = Vokabel.Split("|")(0)
            Richtiges = Vokabel.Split("|")(1)

            Label4.Text = "Noch " & Liste.Count.ToString & " Vokabeln"
            Dim Pfad As String = Form1.Dir & "\VocTrainor\Bilder\" & Label1.Text & ".png"
            If File.Exists(Pfad) Then
                PictureBox1.ImageLocation = Pfad
                PictureBox1.Show()
            Else
                PictureBox1.Hide()
            End If
        Else
            MessageBox.Show("Du hast diese Lerneinheit abgeschlossen.")
            ' Result line in the form timestamp|lesson|correct|wrong|user|status. VtZurück1_Click
            ' writes the same layout with "Abgebrochen" as the status.
            Form1.VtAuswertungslistbox1.Items.Add(Now & "|" & Lektion.Name & "|" & Korrekte & "|" & Falsche & "|" & Environment.UserName & "|" & "Abgeschlossen")
            Form1.AuswertungenSpeichern()
            Schließen()
        End If
    End Sub
    ''' <summary>
    ''' Slides the form down 5 pixels per tick and clamps it at Top = 0. For example, starting at
    ''' -23 the form moves to -18, -13, -8, -3 and then 2, which is clamped to 0.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Top = Top + 5
        If Top >= 0 Then
            Top = 0
            Timer1.Stop()
        End If
    End Sub
    Private Sub frmAbfrage1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main window title that Load changed to include the lesson name.
        Form1.Text = "VocTrainor"
    End Sub
    ''' <summary>
    ''' Shows the lesson name, loads every line of the lesson's .ini file into Liste, and asks the
    ''' first question. If the file has no lines, Zufall ends the lesson at once as completed.
    ''' </summary>
    Private Sub frmAbfrage1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label3.Text = Lektion.Name
        Label3.ForeColor = My.Settings.Farbe
        Form1.Text = Lektion.Name & " - VocTrainor"

        Using Stream As New StreamReader(Form1.Dir & "\VocTrainor\Lektionen\" & Lektion.Name & ".ini")
            While Stream.EndOfStream = False
                Liste.Add(Stream.ReadLine)
            End While
        End Using
        TextBox1.Focus()

        Zufall()
    End Sub

    ''' <summary>
    ''' Draws a one-pixel black line along the bottom edge and the right edge of the form.
    ''' </summary>
    Private Sub frmAbfrage1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .DrawLine(Pens.Black, 0, Me.Height - 1, Me.Width, Me.Height - 1)
            .DrawLine(Pens.Black, Me.Width - 1, 0, Me.Width - 1, Me.Height - 1)
        End With
    End Sub

    ''' <summary>
    ''' Ends the lesson early. It logs the current counts as "Abgebrochen" before the slide-out
    ''' begins.
    ''' </summary>
    Private Sub VtZurück1_Click(sender As Object, e As EventArgs) Handles VtZurück1.Click
        ' During the slide-out the lesson is already closed and logged.
        If Timer2.Enabled Then Exit Sub
        Form1.VtAuswertungslistbox1.Items.Add(Now & "|" & Lektion.Name & "|" & Korrekte & "|" & Falsche & "|" & Environment.UserName & "|" & "Abgebrochen")
        Form1.AuswertungenSpeichern()
        Schließen()
    End Sub
    ''' <summary>
    ''' Shared ending for completing or cancelling. It opens a Diagramm with the final counts,
    ''' starts the slide-out, and passes "lectionclose" to EventAuslösen. Timer2 being enabled is
    ''' the signal that the two click handlers check to ignore further input.
    ''' </summary>
    Sub Schließen()
        Dim Diagramm As New Diagramm

        Diagramm.Wert1 = Korrekte
        Diagramm.Wert2 = Falsche

        Diagramm.Show()


        Timer2.Start()
        EventAuslösen("lectionclose")
    End Sub
    ''' <summary>
    ''' Moves the form left by one twentieth of the distance from its position to 50 pixels past its
    ''' own width. For example, with Left 0 and Width 450 the first step is 500/20 = 25, giving -25,
    ''' and the next is 475/20 = 23.75, giving about -49. The steps shrink but stay at least 2.5, so
    ''' Left does fall below -Width.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Left = Left - (Left + Width + 50) / 20
        If Left < 0 - Width Then
            Timer2.Stop()

            ' Switches the main form to the results tab and selects the last entry, which is the
            ' result line just added by Zufall or VtZurück1_Click.
            Form1.TabControl1.SelectedIndex = 4 'Auswertungen
            Form1.VtAuswertungslistbox1.SelectedIndex = Form1.VtAuswertungslistbox1.Items.Count - 1
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A VB String compares equal to Nothing when empty, so an empty box skips checking but
        ' still refreshes the chart and clears the box. Enter reaches here even though the button
        ' is disabled. During the slide-out the lesson is already closed and logged.
        If Timer2.Enabled Then Exit Sub
        ' A correct answer is removed from the list, while a wrong answer gets hints from
        ' FindMistake, which reads TextBox1 before it is cleared below. Both cases then draw the
        ' next question and show the feedback panel.
        If TextBox1.Text <> Nothing Then
            If TextBox1.Text = Richtiges Then

                ' Remove deletes only the first line with this question and answer, so a word listed
                ' twice must be answered correctly twice. Wrong answers stay in the list and can
                ' come up again. This has to run before Zufall, which overwrites Label1 and
                ' Richtiges.
                Liste.Remove(Liste.FirstOrDefault(Function(Zeile) Zeile.Split("|")(0) = Label1.Text AndAlso Zeile.Split("|")(1) = Richtiges))

                Label7.Text = "Korrekt"
                Label7.ForeColor = Color.Green
                Label8.Text = "richtig ist"
                Label9.Text = """" & Richtiges & """"

                Korrekte += 1
                Label6.Text = Korrekte & " Korrekte"
                Label_Fehlerart.Text = ""

                If My.Settings.Sound = True Then
                    Console.Beep(500, 100)
                End If
            Else
                Label7.Text = "Falsch"
                Label7.ForeColor = Color.Red
                Label8.Text = "richtig wäre"
                Label9.Text = """" & Richtiges & """"

                Falsche += 1
                Label5.Text = Falsche & " Falsche"

                FindMistake()

                If My.Settings.Sound = True Then
                    Console.Beep(2000, 100)
                End If

            End If

            Zufall()
            Panel2.Show()
        End If

        ' The pie chart is refreshed after every submit, including an empty one.
        VtPieChart1.Wert1 = Korrekte
        VtPieChart1.Wert2 = Falsche
        VtPieChart1.Invalidate()

        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Enter submits the answer. SuppressKeyPress keeps the key from also reaching the TextBox as a
    ''' normal keystroke.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Button1_Click(sender, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Enables the check button only while the box holds text.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Opens the enlarged statistics. It renders the form into a bitmap first, so the overlay shows
    ''' the form as it looked, then lays the overlay on top with Panel1 above it. Stopping Timer4
    ''' cancels a shrink that is still running.
    ''' </summary>
    Private Sub VtPieChart1_Click(sender As Object, e As EventArgs) Handles VtPieChart1.Click
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Me.DrawToBitmap(bmp, Me.ClientRectangle)
        BackGroundBild = bmp

        Me.Controls.Add(BackGround)
        BackGround.Show()
        BackGround.BringToFront()
        Panel1.BringToFront()
        Timer3.Start()
        Timer4.Stop()
    End Sub


    ''' <summary>
    ''' Each tick grows Panel1 upward by 2 pixels, enlarges and shifts the chart, and moves the
    ''' count labels. It stops once the height passes 200.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Panel1.Top -= 2
        Panel1.Height += 2
        VtPieChart1.Left -= 2
        VtPieChart1.Size = New Size(VtPieChart1.Width + 2, VtPieChart1.Height + 2)
        VtPieChart1.Invalidate()
        Label6.Left -= 2
        Label5.Left -= 2
        Label6.Top += 1
        Label5.Top += 1
        Label4.Top += 1

        ' The first three Filter arguments are 80 minus the panel height. They are 0 at height 80
        ' and about -122 when the expansion stops.
        BackGround.Image = Filter(BackGroundBild, 0 - Panel1.Height + 80, 0 - Panel1.Height + 80, 0 - Panel1.Height + 80, 0)

        If Panel1.Height > 200 Then
            Timer3.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Exact reverse of Timer3_Tick. It runs until Panel1 is back to 80 pixels or less, then hides
    ''' the overlay.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Panel1.Top += 2
        Panel1.Height -= 2
        VtPieChart1.Left += 2
        VtPieChart1.Size = New Size(VtPieChart1.Width - 2, VtPieChart1.Height - 2)
        VtPieChart1.Invalidate()
        Label6.Left += 2
        Label5.Left += 2
        Label6.Top -= 1
        Label5.Top -= 1
        Label4.Top -= 1
        BackGround.Image = Filter(BackGroundBild, 0 - Panel1.Height + 80, 0 - Panel1.Height + 80, 0 - Panel1.Height + 80, 0)

        If Panel1.Height <= 80 Then
            Timer4.Stop()
            BackGround.Hide()
        End If
    End Sub


    ''' <summary>
    ''' Clicking the overlay collapses the statistics, and stopping Timer3 keeps the two animations
    ''' from fighting.
    ''' </summary>
    Private Sub BackGround_Click(sender As Object, e As EventArgs) Handles BackGround.Click
        Timer4.Start()
        Timer3.Stop()
    End Sub
    ''' <summary>
    ''' Panel1 and the count labels all open the statistics, the same as clicking the chart.
    ''' </summary>
    Private Sub Panel1_Click(sender As Object, e As EventArgs) Handles Panel1.Click
        VtPieChart1_Click(sender, e)
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        VtPieChart1_Click(sender, e)
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        VtPieChart1_Click(sender, e)
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        VtPieChart1_Click(sender, e)
    End Sub

#Region "Französisch & Spanisch"
    ''' <summary>
    ''' Returns the first index where any text differs from the first one. If all of them agree up
    ''' to the shortest length, it returns that length. For example, ("café", "cafe") gives 3, and
    ''' ("casa", "cas") gives 3.
    ''' </summary>
    Function FirstDifference(ParamArray texts() As String) As Integer
        For i = 0 To texts.Min(Function(s) s.Length) - 1
            Dim c = texts(0)(i)
            For s = 1 To texts.Count - 1
                If c.Equals(texts(s)(i)) = False Then Return i
            Next
        Next

        Return texts.Min(Function(s) s.Length)
    End Function
    ''' <summary>
    ''' Builds a hint for a wrong answer in Label_Fehlerart. Copying the question and getting the
    ''' case of the first letter wrong are checked for every language. Spanish and French also get a
    ''' check for a missing accent at the first differing character and for a missing article. If
    ''' nothing matches, a general message is shown.
    ''' </summary>
    Sub FindMistake()
        If Richtiges = TextBox1.Text Then Exit Sub
        Label_Fehlerart.Text = ""
        Dim MyMessage As String = ""


        If TextBox1.Text = Label1.Text Then MyMessage = "Du sollst das Wort übersetzen, nicht abschreiben. ;)" & vbNewLine

        ' Checks only the first letter's case. For example, Richtiges "Haus" with input "haus"
        ' fails the first test but passes the second, which gives the capital-letter hint.
        If Richtiges.Substring(0, 1) <> TextBox1.Text.Substring(0, 1) And Richtiges.Substring(0, 1) = TextBox1.Text.Substring(0, 1).ToLower Then MyMessage &= "Das Wort beginnt mit einem kleinen Buchstaben." & vbNewLine
        If Richtiges.Substring(0, 1) <> TextBox1.Text.Substring(0, 1) And Richtiges.Substring(0, 1) = TextBox1.Text.Substring(0, 1).ToUpper Then MyMessage &= "Das Wort beginnt mit einem großen Buchstaben." & vbNewLine


        ' English has no language-specific checks and falls through to the general message.
        If Lektion.Sprache.ToLower = "englisch" Then
        ElseIf Lektion.Sprache.ToLower = "spanisch" Then
            Try
                Dim FirstDif = FirstDifference(Richtiges, TextBox1.Text)
                ' When the answer ends early, FirstDif equals its length and indexing throws. The
                ' empty Catch then just skips the accent hint.
                Dim c = Richtiges(FirstDif)
                Dim d = TextBox1.Text(FirstDif)

                ' Each branch pairs an accented character code with its plain base letter, in
                ' lower or upper case. Only the first differing position is looked at, so at most
                ' one accent hint is given.
                If c = ChrW(233) AndAlso d = "e" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'e'" & vbNewLine
                ElseIf c = ChrW(201) AndAlso d = "E" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'E'" & vbNewLine
                ElseIf c = ChrW(225) AndAlso d = "a" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'a'" & vbNewLine
                ElseIf c = ChrW(193) AndAlso d = "A" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'A'" & vbNewLine
                ElseIf c = ChrW(243) AndAlso d = "o" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'o'" & vbNewLine
                ElseIf c = ChrW(211) AndAlso d = "O" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'Ó'" & vbNewLine
                ElseIf c = ChrW(237) AndAlso d = "i" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'i'" & vbNewLine
                ElseIf c = ChrW(205) AndAlso d = "I" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'I'" & vbNewLine
                ElseIf c = ChrW(250) AndAlso d = "u" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'u'" & vbNewLine
                ElseIf c = ChrW(218) AndAlso d = "U" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'U'" & vbNewLine
                ElseIf c = ChrW(241) AndAlso d = "n" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'n'" & vbNewLine
                ElseIf c = ChrW(209) AndAlso d = "N" Then
                    MyMessage &= "Es fehlt ein Akzent auf dem 'N'" & vbNewLine
                End If
            Catch ex As Exception
            End Try
            ' At most one article hint is given, taken from the first article in this order that
            ' starts the answer and is missing from the input. The trailing space stops "la " from
            ' matching "las ".
            If Richtiges.ToLower.StartsWith("el ") And TextBox1.Text.ToLower.StartsWith("el ") = False Then
                MyMessage &= "Das Wort ist männlich. Füge also den richtigen Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("la ") And TextBox1.Text.ToLower.StartsWith("la ") = False Then
                MyMessage &= "Das Wort ist weiblich. Füge also den richtigen Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("las ") And TextBox1.Text.ToLower.StartsWith("las ") = False Then
                MyMessage &= "Das Wort ist weiblich, Mehrzahl. Füge also den richtigen Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("los ") And TextBox1.Text.ToLower.StartsWith("los ") = False Then
                MyMessage &= "Das Wort ist männlich, Mehrzahl. Füge also den richtigen Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("un ") And TextBox1.Text.ToLower.StartsWith("un ") = False Then
                MyMessage &= "Das Wort ist männlich. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("una ") And TextBox1.Text.ToLower.StartsWith("una ") = False Then
                MyMessage &= "Das Wort ist weiblich. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("unos ") And TextBox1.Text.ToLower.StartsWith("unos ") = False Then
                MyMessage &= "Das Wort ist männlich, Mehrzahl. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("unas ") And TextBox1.Text.ToLower.StartsWith("unas ") = False Then
                MyMessage &= "Das Wort ist weiblich, Mehrzahl. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
            End If
        ElseIf Lektion.Sprache.ToLower = "französisch" Then
            Try
                Dim FirstDif = FirstDifference(Richtiges, TextBox1.Text)
                Dim c = Richtiges(FirstDif)
                Dim d = TextBox1.Text(FirstDif)

                If c = ChrW(233) AndAlso d = "e" Then
                    MyMessage &= "Es fehlt ein 'Accent aigu' auf dem 'e'" & vbNewLine
                ElseIf c = ChrW(201) AndAlso d = "E" Then
                    MyMessage &= "Es fehlt ein 'Accent aigu' auf dem 'E'" & vbNewLine
                ElseIf c = ChrW(232) AndAlso d = "e" Then
                    MyMessage &= "Es fehlt ein 'Accent grave' auf dem 'e'" & vbNewLine
                ElseIf c = ChrW(200) AndAlso d = "E" Then
                    MyMessage &= "Es fehlt ein 'Accent grave' auf dem 'E'" & vbNewLine
                ElseIf c = ChrW(234) AndAlso d = "e" Then
                    MyMessage &= "Es fehlt ein 'Accent circonflex' auf dem 'e'" & vbNewLine
                ElseIf c = ChrW(202) AndAlso d = "E" Then
                    MyMessage &= "Es fehlt ein 'Accent circonflex' auf dem 'E'" & vbNewLine
                ElseIf c = ChrW(235) AndAlso d = "e" Then
                    MyMessage &= "Es fehlt das Trema auf dem 'e'" & vbNewLine
                ElseIf c = ChrW(203) AndAlso d = "E" Then
                    MyMessage &= "Es fehlt das Trema auf dem 'E'" & vbNewLine
                End If
            Catch ex As Exception
            End Try


            ' French article checks work the same way as the Spanish ones, including the
            ' case-insensitive prefix test with a trailing space.
            If Richtiges.ToLower.StartsWith("le ") And TextBox1.Text.ToLower.StartsWith("le ") = False Then
                MyMessage &= "Das Wort ist männlich. Füge also den richtigen Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("la ") And TextBox1.Text.ToLower.StartsWith("la ") = False Then
                MyMessage &= "Das Wort ist weiblich. Füge also den richtigen Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("les ") And TextBox1.Text.ToLower.StartsWith("les ") = False Then
                MyMessage &= "Das Wort steht in der Mehrzahl. Füge also den richtigen Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("un ") And TextBox1.Text.ToLower.StartsWith("un ") = False Then
                MyMessage &= "Das Wort ist männlich. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("une ") And TextBox1.Text.ToLower.StartsWith("une ") = False Then
                MyMessage &= "Das Wort ist weiblich. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
            ElseIf Richtiges.ToLower.StartsWith("des ") And TextBox1.Text.ToLower.StartsWith("des ") = False Then
                MyMessage &= "Das Wort steht in der Mehrzahl. Füge also den richtigen unbestimmten Artikel ein!" & vbNewLine
            End If
        End If

        If MyMessage = "" Then MyMessage = "Hmm das ist leider falsch..."
        Label_Fehlerart.Text = MyMessage
    End Sub
    ''' <summary>
    ''' Opens the special-character picker just below the link, converting the link's corner to
    ''' screen coordinates. On OK it appends the chosen character and puts the caret at the end so
    ''' typing can continue.
    ''' </summary>
    Private Sub VtLinkLabel1_Click(sender As Object, e As EventArgs) Handles VtLinkLabel1.Click
        Dim MyFremdzeichen As New Fremdzeichen
        MyFremdzeichen.Point = Me.PointToScreen(New Point(VtLinkLabel1.Left, VtLinkLabel1.Top + VtLinkLabel1.Height))
        If MyFremdzeichen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text &= MyFremdzeichen.Zeichen
            TextBox1.Focus()
            TextBox1.SelectionStart = TextBox1.TextLength
        End If
    End Sub
#End Region
End Class
