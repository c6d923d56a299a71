' Finds vocabulary lesson files and imports the ones the user checks. A .txt or .ini file
' qualifies only if every line contains "|". Candidates come from two sources: a recursive search
' of one chosen folder or of every drive, run in BackgroundWorker1, or .ini files picked in a
' dialog. Both fill CheckedListBox1. Importing copies each checked file into Form1's lesson folder
' and registers it in Form1.Lektionen. Button1.Enabled doubles as the stop signal for a running
' search.
Imports System.IO

Public Class Importmanager
    ''' <summary>
    ''' Stays empty unless the user narrows the search, and an empty value makes DoWork scan every
    ''' drive.
    ''' </summary>
    Dim Suchordner As String = ""
    Private Sub VtLinkLabel14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VtLinkLabel14.Click
        If MessageBox.Show("Willst du das Suchfeld einschrenken?", "Dateien suchen", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim FBD As New FolderBrowserDialog
            FBD.Description = "Suche dir den Ordner aus, in welchem du nach geeigneten Dateien suchen willst!"
            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                Suchordner = FBD.SelectedPath
            End If
        End If
        Timer1.Start()
        ' Timer1 lifts Panel1 one pixel for every two pixels of growth. From the load height of
        ' 200 to 400 that takes 100 ticks, moving Panel1 from 170 to 70.
        Panel1.Top = 170
        ' A click while a search is still running leaves that search going.
        If Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.Height < 400 Then
            Me.Height += 2
            Panel1.Top -= 1
        Else
            Timer1.Stop()
            ' This label is only set if the search outlasts the animation. Otherwise the worker's
            ' own label updates stand.
            If BackgroundWorker1.IsBusy Then
                Label3.Text = "Es wird nach geeigneten Dateien am Computer gesucht"
            End If
        End If
    End Sub

    Private Sub Importmanager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Height = 200
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs on a worker thread, so controls are set on the form's thread through Invoke. An
        ' empty Suchordner means searching every drive, first for .txt, then all drives again for
        ' .ini.
        If Suchordner = "" Then
            For Each di As DriveInfo In DriveInfo.GetDrives
                Invoke(Sub() Label5.Text = ".TXT in " & di.Name & " gesucht")
                Suche(New DirectoryInfo(di.Name), ".txt")
            Next
            For Each di As DriveInfo In DriveInfo.GetDrives
                Invoke(Sub() Label5.Text = ".INI in " & di.Name & " gesucht")
                Suche(New DirectoryInfo(di.Name), ".ini")
            Next
        Else
            Suche(New DirectoryInfo(Suchordner), ".txt")
            Suche(New DirectoryInfo(Suchordner), ".ini")
        End If
        Invoke(Sub() Label5.Text = "Fertig")
    End Sub

    Sub Suche(ByVal DI As DirectoryInfo, ByVal EndsWith As String)
        ' Button1_Click clears Button1.Enabled. From then on, each recursive call skips its
        ' directory and cancels the form instead of searching.
        If Button1.Enabled Then
            Try
                For Each dateien As FileInfo In DI.GetFiles
                    If dateien.Name.ToLower.EndsWith(EndsWith) Then
                        ' A file with no lines stays eligible, because the loop never runs. A file
                        ' with lines "a|b" and "c" is rejected at its second line.
                        Dim isEligable As Boolean = True
                        Using sr As New StreamReader(dateien.DirectoryName & "\" & dateien.Name)
                            While Not sr.EndOfStream
                                If Not sr.ReadLine.Contains("|") Then
                                    isEligable = False
                                    Exit While
                                End If
                            End While
                        End Using
                        If isEligable Then
                            Invoke(Sub() CheckedListBox1.Items.Add(dateien.DirectoryName & "\" & dateien.Name))
                        End If
                    End If
                Next
                ' Subfolders are searched depth-first, after the current folder's files.
                For Each ordner As DirectoryInfo In DI.GetDirectories
                    Invoke(Sub() Label5.Text = ".TXT in " & ordner.Name & " gesucht")
                    Suche(ordner, EndsWith)
                Next
            Catch ex As Exception
                Invoke(Sub() Label5.Text = "Error bei " & DI.Name & "!")
            End Try
        Else
            Invoke(Sub() Me.DialogResult = Windows.Forms.DialogResult.Cancel)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Disabling the button first lets a running Suche see the stop signal once the form
        ' closes.
        Button1.Enabled = False
        Me.Close()
    End Sub

    Private Sub VtLinkLabel13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel13.Click
        Dim OFD As New OpenFileDialog
        ' Unlike the disk search, this dialog offers only .ini files.
        OFD.Filter = "Geeignete Dateiformate|*.ini"
        OFD.Multiselect = True
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each s As String In OFD.FileNames

                ' This is the same "|" rule that Suche applies to files found on disk.
                Dim isEligable As Boolean = True
                Using sr As New StreamReader(s)
                    While Not sr.EndOfStream
                        If Not sr.ReadLine.Contains("|") Then
                            isEligable = False
                            Exit While
                        End If
                    End While
                End Using
                If isEligable Then
                    CheckedListBox1.Items.Add(s)
                End If

            Next
            ' After picking files the list is final, so the form expands without any search having
            ' run.
            Label5.Text = "Fertig"
            ProgressBar1.Style = ProgressBarStyle.Blocks
            Timer1.Start()
            Panel1.Top = 170
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        For Each it As String In CheckedListBox1.CheckedItems
            ' Only the part before the first dot is kept, so "C:\x\en.de.txt" becomes "en.ini" in
            ' the lesson folder. An existing file of that name is replaced only when the user agrees.
            Dim Dateiname As String = Form1.Dir & "\VocTrainor\Lektionen\" & it.Split("\"c, "/"c).Last.Split(".").First & ".ini"
            ' Declining replacement skips both the copy and the lesson registration for this file.
            If File.Exists(Dateiname) AndAlso MessageBox.Show(Chr(34) & it.Split("\"c, "/"c).Last.Split(".").First & Chr(34) & " existiert bereits. Willst du diese Lektion ersetzen?", "Importmanager", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Continue For
            ' The copy overwrites, which is only reached when the file is new or the user agreed.
            My.Computer.FileSystem.CopyFile(it, Dateiname, True)
            Dim L As New Lektion
            L.Name = it.Split("\"c, "/"c).Last.Split(".").First
            L.Sprache = ""
            L.Beschreibung = "Mit dem Importmanager importiert"
            ' Removing by name first keeps a single entry per lesson name when one is replaced.
            Form1.Lektionen.RemoveAll(Function(X) X.Name = L.Name)
            Form1.Lektionen.Add(L)
            ' Saving before reloading makes Form1's list reflect the new lesson. The lesson is
            ' then selected on the second tab.
            Form1.LektionenSpeichern()
            Form1.LektionenLaden()
            Form1.TabControl1.SelectedIndex = 1
            Form1.ListBox1.SelectedItem = L.Name
            ' DialogResult becomes OK only once at least one file was actually imported.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Next
    End Sub

    Private Sub CheckedListBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckedListBox1.MouseMove
        ' Button2 is only re-enabled or disabled when the mouse moves over the list, not when a
        ' box is checked by keyboard.
        If CheckedListBox1.CheckedItems.Count > 0 Then
            Button2.Enabled = True
        Else
            Button2.Enabled = False
        End If
    End Sub
End Class
