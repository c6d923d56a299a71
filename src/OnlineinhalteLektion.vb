' Shows one online lesson. When the form loads, a background worker runs Lade, which fetches the
' comments and the info text through Onlineinhalte.WRequest and sets controls via Invoke. Any
' exception stops that sequence silently, so only the fields filled up to that point are shown.
' Download reads the language and description from Label1 and Label2, which Lade fills, so it
' relies on Lade having got that far. Posting a comment starts a reload, and DateiIn keeps every
' built file path inside its target folder.
Imports System.IO

Public Class OnlineinhalteLektion
    Public Property LektionName As String = ""
    ''' <summary>
    ''' Runs on the worker thread: the requests stay there, and controls are set on the form's
    ''' thread through Invoke.
    ''' </summary>
    Public Sub Lade()
        Invoke(Sub() VtLade1.Visible = True)
        Try
            Invoke(Sub() Label4.Text = LektionName)
            Dim Kommentare = Onlineinhalte.WRequest("kommentare", LektionName, "")
            Invoke(Sub()
                       VtoCommentlistbox1.Items.Clear()
                       ' Entries whose trimmed length is 0 or 1 are dropped, so "a||Gut" lists
                       ' only "Gut".
                       For Each s As String In Kommentare.Split("|")
                           If s.Trim.Length > 1 Then
                               VtoCommentlistbox1.Items.Add(s)
                           End If
                       Next
                       TextBox1.Text = ""
                   End Sub)
            Dim Info = Onlineinhalte.WRequest("info", LektionName, "")
            ' The info text is split on "|": field 1 is comma-separated uploader, language and
            ' description, and field 2 is shown as the upload date. Too few fields throw, the
            ' Catch below takes over, and the remaining labels stay unchanged.
            Dim Artikel = Info.Split("|")(1)
            Invoke(Sub()
                       Label1.Text = Artikel.Split(",")(1)
                       Label2.Text = Artikel.Split(",")(2)
                       Label3.Text = "hochgeladen von 👤" & Artikel.Split(",")(0) & Chr(13) & Chr(10) & "am " & Info.Split("|")(2)
                   End Sub)
            ' The image name comes from the language field, so "Englisch" looks for Englisch.png
            ' in the Bilder folder.
            Dim bild = DateiIn(Form1.Dir & "\VocTrainor\Bilder\", Artikel.Split(",")(1) & ".png")
            If IO.File.Exists(bild) Then
                Invoke(Sub() PictureBox1.Image = Image.FromFile(bild))
            End If
        Catch ex As Exception

        End Try
        ' This runs after the Catch too, so the loading indicator is hidden even when a request or
        ' a split fails.
        Invoke(Sub() VtLade1.Visible = False)
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim datei = DateiIn(Form1.Dir & "\VocTrainor\Lektionen\", LektionName & ".ini")
        If File.Exists(datei) Then
            ' Yes deletes the old file before Download writes it again, and No keeps it without
            ' downloading.
            If MessageBox.Show(Chr(34) & LektionName & Chr(34) & " existiert bereits. Willst du diese Lektion ersetzen?", "VocTrainor Onlineinhalte", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                File.Delete(datei)
                Download()
            End If
        Else
            Download()
        End If
        ' This is reached on both branches, so the form also closes with OK when replacing was
        ' declined.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Sub Download()
        Dim datei = DateiIn(Form1.Dir & "\VocTrainor\Lektionen\", LektionName & ".ini")
        Dim Inhalt = Onlineinhalte.WRequest("download", LektionName, "")
        Using w As StreamWriter = New StreamWriter(datei)
            w.Write(Inhalt)
        End Using
        Dim lek As New Lektion
        lek.Name = LektionName
        lek.Sprache = Label1.Text
        lek.Beschreibung = Label2.Text
        ' Removing before adding keeps one entry per lesson name, and the list is then saved and
        ' loaded again.
        Form1.Lektionen.RemoveAll(Function(l) l.Name = LektionName)
        Form1.Lektionen.Add(lek)
        Form1.LektionenSpeichern()
        Form1.LektionenLaden()
        Form1.BringToFront()
        Form1.TabControl1.SelectedIndex = 1
    End Sub
    Private Shared Function DateiIn(ordner As String, datei As String) As String
        ' A trailing separator is appended so the prefix check cannot match a sibling such as
        ' "Lektionen2", and a name like "..\x.ini" resolves outside the folder and throws.
        Dim basis = Path.GetFullPath(ordner)
        If Not basis.EndsWith(Path.DirectorySeparatorChar.ToString()) Then basis &= Path.DirectorySeparatorChar
        Dim ziel = Path.GetFullPath(basis & datei)
        If Not ziel.StartsWith(basis, StringComparison.OrdinalIgnoreCase) Then
            Throw New ArgumentException("Ungültiger Dateiname: " & datei)
        End If
        Return ziel
    End Function

    Private Sub OnlineinhalteLektion_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If Me.TextBox1.Text.Length > 1 Then
            VtLade1.Visible = True
            ' The posted text gets a "[day.month] " prefix, for example "[7.3] Hallo", and the
            ' server's reply is shown in a message box.
            MessageBox.Show(Onlineinhalte.WRequest("kommentarschreiben", LektionName, "[" & CStr(Now.Day) & "." & CStr(Now.Month) & "] " & Me.TextBox1.Text))
            ' While a load is still running, no second one is started.
            If Not Me.BackgroundWorker1.IsBusy Then Me.BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Me.Lade()
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub TextBox1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Pressing Enter posts the comment the same way as clicking the button.
        If e.KeyCode = Keys.Enter Then
            Button1.PerformClick()
        End If
    End Sub
End Class
