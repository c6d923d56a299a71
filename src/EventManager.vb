''' <summary>
''' Edits an event script stored as Events.ini in a VocTrainor folder under Form1.Dir, with coloring
''' and a pop-up suggestion list. Syntaxhighlighting recolors the whole text on load, on Enter and
''' after a suggestion is inserted. Every caret move rebuilds ListBox1 from the text before the
''' caret, and choosing an entry shows its description in ToolTip1. TextChanged enables both save
''' buttons, adds a closing bracket after a typed "[", and keeps Textlength so that it can tell
''' typing from deleting. Saving writes the box text back to the file, and the debug button saves
''' first and then passes the event name of the caret's line to EventAuslösen.
''' </summary>
Public Class EventManager
    Private Sub EventManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If System.IO.File.Exists(Form1.Dir & "\VocTrainor\Events.ini") Then
            RichTextBox1.Text = System.IO.File.ReadAllText(Form1.Dir & "\VocTrainor\Events.ini")
        End If
        ' Setting Text above raised TextChanged, which enabled the save buttons, so they are
        ' disabled again after loading because nothing has been edited yet.
        Syntaxhighlighting()
        Button1.Enabled = False
        ToolStripButton2.Enabled = False
        RichTextBox1.SelectionStart = RichTextBox1.TextLength

        RichTextBox1.Focus()
        ' The handler is called directly so the suggestion list is built for the caret at the end
        ' of the text.
        RichTextBox1_SelectionChanged(sender, e)

        MessageBox.Show("Der EventManager ist noch nicht ganz ausgereift und ist nicht für Benutzer gedacht, die wenig Kenntnisse über die Funktion haben.", "EventManager")
    End Sub

    Private Sub RichTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyDown
        ' KeyDown runs before the key changes the text, so Enter recolors the text as it was
        ' before the new line.
        If e.KeyCode = Keys.Enter Then
            Syntaxhighlighting()
        ElseIf e.KeyCode = Keys.Tab Then
            ' Suppressing Tab keeps a tab character out of the text, and the key inserts the
            ' selected suggestion instead.
            e.SuppressKeyPress = True
            ListBox1_Click(sender, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' At the first or last entry the key is not suppressed, so it moves the caret in the
            ' text box as usual.
            If ListBox1.SelectedIndex > 0 Then
                ListBox1.SelectedIndex -= 1
                e.SuppressKeyPress = True
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
                ListBox1.SelectedIndex += 1
                e.SuppressKeyPress = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Text length after the last TextChanged, which tells whether the text grew or shrank.
    ''' </summary>
    Private Textlength As Integer = 0

    Sub Syntaxhighlighting()
        Dim cursor As Integer = RichTextBox1.SelectionStart
        ' Resets the whole text to black in the box font before recoloring it.
        RichTextBox1.SelectAll()
        RichTextBox1.SelectionFont = RichTextBox1.Font
        RichTextBox1.SelectionColor = Color.Black

        For i As Integer = 0 To RichTextBox1.Lines.Count - 1
            If RichTextBox1.Lines(i).Contains(":") Then
                RichTextBox1.SelectionStart = RichTextBox1.GetFirstCharIndexFromLine(i)
                ' Each time the text up to the j-th character of the line ends in ":", the span
                ' from the line start is recolored, so the last colon wins. For "MSG:Hallo", j = 4
                ' colors "MSG:".
                For j As Integer = 0 To RichTextBox1.Lines(i).Length
                    If RichTextBox1.Text.Substring(0, j + RichTextBox1.GetFirstCharIndexFromLine(i)).EndsWith(":") Then
                        RichTextBox1.SelectionLength = j
                        RichTextBox1.SelectionColor = Color.FromArgb(43, 145, 175)
                    End If
                Next
            End If
        Next

        Dim WinkelLeft As New List(Of Integer)
        Dim WinkelRight As New List(Of Integer)

        For i As Integer = 0 To RichTextBox1.TextLength
            ' When the text up to i ends with a bracket, the bracket sits at i - 1, so each list
            ' stores the bracket's index plus one.
            If RichTextBox1.Text.Substring(0, i).EndsWith("[") Then
                WinkelLeft.Add(i)
            ElseIf RichTextBox1.Text.Substring(0, i).EndsWith("]") Then
                WinkelRight.Add(i)
            End If
        Next
        If WinkelLeft.Count = WinkelRight.Count Then
            ' Brackets are paired by order, the k-th "[" with the k-th "]", not by nesting. For
            ' "[A]", left = 1 and right = 3, so the selection starts at 0 with length 3 and covers
            ' "[A]".
            For i As Integer = 0 To WinkelLeft.Count - 1
                RichTextBox1.SelectionStart = WinkelLeft(i) - 1
                RichTextBox1.SelectionLength = WinkelRight(i) - WinkelLeft(i) + 1
                RichTextBox1.SelectionColor = Color.Blue
            Next
        Else
            ' If the counts of "[" and "]" differ, the whole text is underlined in red instead.
            RichTextBox1.SelectAll()
            RichTextBox1.SelectionFont = New Font(RichTextBox1.Font.FontFamily, RichTextBox1.Font.Size, FontStyle.Underline)
            RichTextBox1.SelectionColor = Color.Red
        End If

        RichTextBox1.SelectionStart = cursor
        ' Resetting font and color at the restored caret makes newly typed text plain black.
        RichTextBox1.SelectionFont = RichTextBox1.Font
        RichTextBox1.SelectionColor = Color.Black
    End Sub
    Private Sub RichTextBox1_SelectionChanged(sender As Object, e As EventArgs) Handles RichTextBox1.SelectionChanged
        With RichTextBox1

            ListBox1.Items.Clear()
            'Startlogik
            For i As Integer = 0 To .Lines.Count
                ' When the caret is at a line start, event headers are offered, including today's
                ' date as day.month.
                If .SelectionStart = .GetFirstCharIndexFromLine(i) Then
                    ListBox1.Items.AddRange({"►|[STARTUP]", "►|[CLOSING]", "►|[LECTIONOPEN=]", "►|[LECTIONNEW]", "►|[LECTIONCLOSE]", "►|[" & Now.Day & "." & Now.Month & ".]"})
                End If
            Next

            'Logik innerhalb von Klammern
            If .Text.Substring(0, .SelectionStart).EndsWith("]") Then
                ListBox1.Items.AddRange({"→|mailto:", "INTERNET|http://", "INTERNET|https://", "→|MSG:", "→|SelectedTab:", "→|CloseVocTrainor", "→|set:<Variablenname>:<Text>"})
                Dim laufwerke() As String
                laufwerke = Environment.GetLogicalDrives()
                For Each laufwerk As String In laufwerke
                    ListBox1.Items.Add("COMPUTER|" & laufwerk)
                Next
            End If

            'Variablen-Stuff
            ' The current line up to the caret.
            Dim Zeile As String = .Text.Substring(.GetFirstCharIndexFromLine(.GetLineFromCharIndex(.SelectionStart)), .SelectionStart - .GetFirstCharIndexFromLine(.GetLineFromCharIndex(.SelectionStart)))
            ' Variable names are offered once the current line, up to the caret, contains a colon
            ' or a backslash.
            If Zeile.Contains(":") OrElse Zeile.Contains("\") Then
                ListBox1.Items.Add("VARIABLE|*")
                ListBox1.Items.Add("VARIABLE|*Date")
                ListBox1.Items.Add("VARIABLE|*User")
                ListBox1.Items.Add("VARIABLE|*Color")
            End If

            ' After "[LECTIONOPEN=", each lesson in Form1.Lektionen is offered by its upper-case
            ' name.
            If .Text.Substring(0, .SelectionStart).EndsWith("[LECTIONOPEN=") Then
                For Each U As Lektion In Form1.Lektionen
                    ListBox1.Items.Add("LEKTION|" & U.Name.ToUpper)
                Next
            End If

            If ListBox1.Items.Count > 0 Then
                ListBox1.Show()
                ' The list is placed 45 pixels below the caret and given 17 pixels per entry.
                ' Selecting the first entry raises SelectedIndexChanged, which shows its tooltip.
                ListBox1.Location = New Point(.GetPositionFromCharIndex(.SelectionStart).X, .GetPositionFromCharIndex(.SelectionStart).Y + 45)
                ListBox1.SelectedIndex = 0
                ListBox1.Height = ListBox1.Items.Count * 17
            Else
                ListBox1.Hide()
                ToolTip1.RemoveAll()
            End If
            'DebugText
            Try
                ' Takes the text between the first character of the line and the first "]". For
                ' "[STARTUP]MSG:Hi", the split gives "[STARTUP", whose length is 8, so 7
                ' characters from index 1 give "STARTUP". On an empty line the length is -1,
                ' Substring throws and the button is disabled.
                ToolStripButton1.Text = "Künstlich Event auslösen: " & _
                    RichTextBox1.Text.Substring(RichTextBox1.GetFirstCharIndexFromLine(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)) + 1, RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).Split("]").First.Length - 1)
                ToolStripButton1.Enabled = True
            Catch ex As Exception
                ToolStripButton1.Text = "Debugging kann nicht ausgeführt werden"
                ToolStripButton1.Enabled = False
            End Try
        End With
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        Button1.Enabled = True
        ToolStripButton2.Enabled = True
        'Autoklammern
        If RichTextBox1.Text.Substring(0, RichTextBox1.SelectionStart).EndsWith("[") AndAlso RichTextBox1.TextLength > Textlength Then


            Dim cursor As Integer = RichTextBox1.SelectionStart
            RichTextBox1.Text = RichTextBox1.Text.Substring(0, RichTextBox1.SelectionStart) & "]" & RichTextBox1.Text.Substring(RichTextBox1.SelectionStart)
            ' Replacing Text moves the caret, so it is put back between the brackets.
            RichTextBox1.SelectionStart = cursor
            RichTextBox1.Focus()
        End If
        Textlength = RichTextBox1.TextLength
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        Try
            If ListBox1.SelectedItems.Count > 0 Then
                ' Only the part after "|" is inserted. The kind before it is used only for the
                ' tooltip.
                Dim cursor As Integer = RichTextBox1.SelectionStart + ListBox1.SelectedItem.ToString.Split("|").Last.Length
                Dim addtext As String = ListBox1.SelectedItem.ToString.Split("|").Last
                RichTextBox1.Text = RichTextBox1.Text.Substring(0, RichTextBox1.SelectionStart) & addtext & RichTextBox1.Text.Substring(RichTextBox1.SelectionStart)
                ' For "[LECTIONOPEN=]" inserted at 0, cursor is 14 and the caret goes to 13,
                ' before "]". The text before the caret then ends with "[LECTIONOPEN=", which
                ' brings up the lesson names.
                If addtext.EndsWith("=]") Then
                    RichTextBox1.SelectionStart = cursor - 1
                Else
                    RichTextBox1.SelectionStart = cursor
                End If

                ' Replacing Text loses the coloring, so the whole text is recolored.
                Syntaxhighlighting()
                RichTextBox1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Writes the box text to Events.ini, and both save buttons stay disabled until the next
        ' edit.
        System.IO.File.WriteAllText(Form1.Dir & "\VocTrainor\Events.ini", RichTextBox1.Text)
        Button1.Enabled = False
        ToolStripButton2.Enabled = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ToolTip1.ToolTipTitle = ListBox1.SelectedItem.ToString.Split("|").Last
        ' An entry is split at "|" into its kind and its inserted text, and the two choose the
        ' German description.
        Dim [Type] As String = ListBox1.SelectedItem.ToString.Split("|").First
        Dim [Short] As String = ListBox1.SelectedItem.ToString.Split("|").Last
        Dim Beschreibung As String = ""
        Select Case [Type]
            Case "►"
                Beschreibung = "EVENT" & vbNewLine
                Select Case [Short]
                    Case "[STARTUP]"
                        Beschreibung &= "Wird ausgelöst, sobald VocTrainor geöffnet wird"
                    Case "[CLOSING]"
                        Beschreibung &= "Wird ausgelöst, sobald VocTrainor geschlossen wird"
                    Case "[LECTIONOPEN=]"
                        Beschreibung &= "Wird ausgelöst, sobald eine Lektion in VocTrainor geöffnet wird" & vbNewLine & _
                                         "Der Text hinter dem '='-Zeichen gibt an, bei welcher Lektion das Event ausgelöst wird"
                    Case "[LECTIONNEW]"
                        Beschreibung &= "Wird ausgelöst, sobald eine neue Lektion erstellt wird"
                    Case "[LECTIONCLOSE]"
                        Beschreibung &= "Wird ausgelöst, sobald das Lernen einer Lektion abgeschlossen oder abgebrochen wurde"
                End Select
            Case "→"
                Beschreibung = "BEFEHL" & vbNewLine
                Select Case [Short]
                    Case "MSG:"
                        Beschreibung &= "Es wird eine Messagebox mit dem Text hinter dem Doppelpunkt geöffnet"
                    Case "SelectedTab:"
                        Beschreibung &= "z.B. SelectedTab:1 - der erste Tab auf dem Hauptfenster wird ausgewählt"
                    Case "mailto:"
                        Beschreibung &= "Es wird das E-Mail-Programm geöffnet. Gib die E-Mail-Adresse des Empfängers hinter dem Doppelpunkt an"
                    Case "CloseVocTrainor"
                        Beschreibung &= "VocTrainor wird geschlossen"
                    Case "set:<Variablenname>:<Text>"
                        Beschreibung &= "Fügt eine Variable hinzu"
                End Select
            Case "INTERNET"
                Beschreibung = "INTERNET" & vbNewLine & _
                               "Es wird die angegebene Internetseite mit dem Standardbrowser geöffnet"
            Case "COMPUTER"
                Beschreibung = "COMPUTER" & vbNewLine & _
                               "Es wird der angegebene Pfad geöffnet"
            Case "VARIABLE"
                Beschreibung = "VARIABLE" & vbNewLine & _
                               "eine Variable"
        End Select
        ' The tooltip is shown just below the bottom edge of the list.
        ToolTip1.Show(Beschreibung, ListBox1, 0, ListBox1.Height)
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Button1_Click(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Saves before firing, then passes the same event name that the button label shows.
        Button1_Click(sender, e)
        EventAuslösen(RichTextBox1.Text.Substring(RichTextBox1.GetFirstCharIndexFromLine(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)) + 1, RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).Split("]").First.Length - 1))
    End Sub

End Class
