' Runs the program's main window: a tabbed start page, a lesson list, an embedded word list,
' settings and an evaluation view. All data is kept as text files under a VocTrainor folder next
' to the executable. On load, a background worker creates that folder tree and shows the changelog
' on first run. Through Invoke on the form's thread it then loads the evaluations, the lesson
' index and the three-entry history, in that order, because the history check needs the loaded
' lessons. Opening a lesson embeds a Vokabelliste in the third tab and rewrites the history file.
' Two timer-driven animations slide a notes panel and expand or collapse a search box, each
' steered by a Boolean that tells the tick handler which way to move.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Net
Imports System.Text

Public Class Form1
    ''' <summary>
    ''' Lessons read from Lektionen.ini; the list box, the recent links and printing all look names
    ''' up here, and LektionenSpeichern writes it back in list order.
    ''' </summary>
    Public Lektionen As New List(Of Lektion)
    Public AktuelleLektion As Lektion
    ''' <summary>
    ''' Folder of the executable; every data path is built as Dir &amp; "\VocTrainor\...", so the
    ''' data lives beside the program.
    ''' </summary>
    Public Dir As String = Path.GetDirectoryName(Application.ExecutablePath)
    ''' <summary>
    ''' Lesson names behind the three recent links, filled by ZuletztGeöffnetLaden; an entry can
    ''' hold "&lt;nicht vorhanden&gt;" when the history names a lesson no longer in Lektionen, which
    ''' ChangeLektionByString then finds no match for.
    ''' </summary>
    Private ZuletztVerwendet1 As String = ""
    Private ZuletztVerwendet2 As String = ""
    Private ZuletztVerwendet3 As String = ""
    ''' <summary>
    ''' Mouse Y inside Panel1 at the press, used as the anchor so a drag moves the panel by the
    ''' pointer's offset from it.
    ''' </summary>
    Private NotizenMoveY As Integer

    Private WithEvents NotizenTimer As New Timer() With {.Interval = 1}
    ''' <summary>
    ''' One notes form reused across slides: attached to Panel1 on each press and detached again
    ''' once the panel is fully down.
    ''' </summary>
    Dim Notizen1 As New Notizen With {.Dock = DockStyle.Fill, .TopLevel = False}
    Dim NachOben As Boolean = False

    ''' <summary>
    ''' The search box starts 1 pixel wide and is grown or shrunk by SuchenTimer; Ausgefahren
    ''' records whether it is fully open.
    ''' </summary>
    Private WithEvents SuchenTimer As New Timer() With {.Interval = 1}
    Private WithEvents SuchenTextbox As New TextBox() With {.Width = 1, .Font = New Font(Font.FontFamily, 10)}
    Dim Ausgefahren As Boolean = False


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        EventAuslösen("closing")
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then TabControl1.SelectedIndex = 0
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Start()
    End Sub

    ''' <summary>
    ''' Startup work runs on BackgroundWorker1 so the form can appear first; RunWorkerAsync raises
    ''' an exception if the worker is still busy.
    ''' </summary>
    Sub Start()
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Each line of Lektionen.ini must hold at least three '|'-separated fields (name, description,
    ''' language); extra fields are ignored. The list box is refilled in file order alongside the
    ''' returned list, and a missing file gives an empty list.
    ''' </summary>
    Function LektionenLaden() As List(Of Lektion)
        ListBox1.Items.Clear()
        Dim NeueLektionen As New List(Of Lektion)
        Dim path As String = Dir & "\VocTrainor\Lektionen.ini"
        If File.Exists(path) Then
            For Each line As String In File.ReadLines(path)
                Dim NeueLektion As New Lektion()
                Dim Atr() As String = line.Split("|")
                NeueLektion.Name = Atr(0)
                NeueLektion.Beschreibung = Atr(1)
                NeueLektion.Sprache = Atr(2)
                ListBox1.Items.Add(NeueLektion.Name)
                NeueLektionen.Add(NeueLektion)
            Next
        End If
        Return NeueLektionen
    End Function

    ''' <summary>
    ''' Writes one Name|Beschreibung|Sprache line per lesson, replacing the whole file; a name
    ''' containing '|' would shift the fields when LektionenLaden reads it back. Write errors
    ''' propagate, so True is returned only after the write succeeded.
    ''' </summary>
    Function LektionenSpeichern() As Boolean
        Dim Inhalt As New StringBuilder
        For i As Integer = 0 To Lektionen.Count - 1
            Inhalt.AppendLine(Lektionen(i).Name & "|" & Lektionen(i).Beschreibung & "|" & Lektionen(i).Sprache.ToString)
        Next

        File.WriteAllText(Dir & "\VocTrainor\Lektionen.ini", Inhalt.ToString())
        Return True
    End Function

    Private Sub VtLinkLabel11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel11.Click
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub VtLinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel1.Click
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub VtLinkLabel14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel14.Click
        ChangeLektionByString(ZuletztVerwendet1)
    End Sub

    Private Sub VtLinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel2.Click
        ' Switches to the lesson list first so the new-lesson dialog opens over it.
        TabControl1.SelectedIndex = 1
        VtLinkLabel3_Click(sender, e)
    End Sub

    Private Sub VtLinkLabel13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel13.Click
        ChangeLektionByString(ZuletztVerwendet2)
    End Sub

    Private Sub VtLinkLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel3.Click
        Dim LN As New LektionNeu("")
        ' Places the dialog in screen coordinates, 30 pixels below the link's bottom edge.
        LN.Point = PointToScreen(New Point(VtLinkLabel3.Left, VtLinkLabel3.Top + VtLinkLabel3.Height + 30))
        LN.ShowDialog()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' DoWork runs on a worker thread, so the steps below that set controls or show a form run
        ' on the form's thread through Invoke.
        Invoke(New MethodInvoker(AddressOf ZeichnenSuchenBild))
        Invoke(Sub() VTStatusBarLabel4.Text = My.Application.Info.AssemblyName & " " & My.Application.Info.Version.ToString)
        Invoke(Sub() Label3.Text = "Willkommen " & Environment.UserName & "!")
        '-----
        Try
            ' MkDir throws when the folder already exists, so the changelog dialog and the default
            ' Sprachen.ini below run only when the folder is newly created; on later starts the
            ' empty Catch skips them.
            MkDir(Dir & "\VocTrainor")
            Invoke(Sub()
                       Dim Form As New AboutChangelog
                       Form.ShowDialog()
                   End Sub)
            Dim Inhalt As New StringBuilder
            Inhalt.AppendLine("Englisch")
            Inhalt.AppendLine("Spanisch")
            Inhalt.AppendLine("Französisch")
            Inhalt.AppendLine("Dänisch")
            Inhalt.AppendLine("Italienisch")
            Inhalt.AppendLine("Lateinisch")
            Inhalt.AppendLine("Russisch")
            File.WriteAllText(Dir & "\VocTrainor\Sprachen.ini", Inhalt.ToString())
        Catch ex As Exception
        End Try
        ' Each subfolder has its own Try so an already existing one does not stop the creation of
        ' the others.
        Try
            MkDir(Dir & "\VocTrainor\Lektionen")
        Catch ex As Exception
        End Try
        Try
            MkDir(Dir & "\VocTrainor\Bilder")
        Catch ex As Exception
        End Try
        Try
            MkDir(Dir & "\VocTrainor\Fremdzeichen")
        Catch ex As Exception
        End Try
        ' Evaluations and lessons load before the history because ZuletztGeöffnetLaden checks each
        ' history entry against Lektionen.
        Invoke(New MethodInvoker(AddressOf AuswertungenLaden))
        Invoke(Sub() Lektionen = LektionenLaden())
        Invoke(New MethodInvoker(AddressOf ZuletztGeöffnetLaden))
        ' Called directly on the worker thread so the download does not block the form.
        NewsLaden()
    End Sub

    ''' <summary>
    ''' The download may run on the start worker; the labels are set on the form's thread.
    ''' </summary>
    Sub NewsLaden()
        ' Disabled access and any download error both fall back to a random tip, so Label4 and
        ' Label5 are set either way.
        If My.Settings.Internetzugriff = True Then
            Dim Client As New WebClient
            Client.Encoding = Encoding.UTF8
            Try
                Dim Neues As String = Client.DownloadString("http://news.example/news.txt")
                Invoke(Sub()
                           Label4.Text = "Neues:"
                           Label5.Text = Neues
                       End Sub)
            Catch ex As Exception
                Invoke(New MethodInvoker(AddressOf TippLaden))
            End Try
        Else
            Invoke(New MethodInvoker(AddressOf TippLaden))
        End If
    End Sub

    ''' <summary>
    ''' Picks a random tip from the '|'-separated resource text and repeats until Label5 holds more
    ''' than three characters. Because the prefix "★ " is two characters, a pick is kept only when
    ''' the tip itself has at least two, so an empty segment, such as one after a trailing '|', is
    ''' drawn again.
    ''' </summary>
    Sub TippLaden()
        Do
            Dim Tippliste As New List(Of String)
            For Each tipp As String In My.Resources.Tipps.Split("|")
                Tippliste.Add(tipp)
            Next
            Dim i As Integer = New Random().Next(0, Tippliste.Count)
            Label4.Text = "Kleiner Tipp:"
            Label5.Text = "★ " & Tippliste(i)
        Loop Until Label5.Text.Length > 3
    End Sub

    ''' <summary>
    ''' Reads up to three lines of Verlauf.ini into the recent fields and links in order; later
    ''' lines are read but not used. A name not found in Lektionen becomes "&lt;nicht vorhanden&gt;"
    ''' in both field and link. Without the file, fields and links keep their current values.
    ''' </summary>
    Sub ZuletztGeöffnetLaden()
        Dim Index As Integer = 0
        Dim path As String = Dir & "\VocTrainor\Verlauf.ini"
        If File.Exists(path) Then
            For Each line As String In File.ReadLines(path)
                Dim LEX As Boolean = False
                For Each LL As Lektion In Lektionen
                    If LL.Name = line Then LEX = True
                Next
                If LEX = False Then line = "<nicht vorhanden>"
                If Index = 0 Then
                    ZuletztVerwendet1 = line
                    VtLinkLabel14.Text = line
                ElseIf Index = 1 Then
                    ZuletztVerwendet2 = line
                    VtLinkLabel13.Text = line
                ElseIf Index = 2 Then
                    ZuletztVerwendet3 = line
                    VtLinkLabel12.Text = line
                End If
                Index += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the first lesson whose name equals L exactly; when none matches, as for "&lt;nicht
    ''' vorhanden&gt;" or an empty field, nothing happens.
    ''' </summary>
    Sub ChangeLektionByString(ByVal L As String)
        For Each ML As Lektion In Lektionen
            If ML.Name = L Then
                ChangeLektion(ML)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Embeds a new Vokabelliste for L in TabPage4, switches to that tab, makes L current, then
    ''' moves L to the top of the history. Example: with links A, B, C, opening B writes B, A, C;
    ''' opening D writes D, A, B and drops C; opening A keeps A, B, C.
    ''' </summary>
    Sub ChangeLektion(ByVal L As Lektion)
        Dim Liste As New Vokabelliste
        Liste.Lektion = L
        Liste.TopLevel = False
        Liste.Dock = DockStyle.Fill
        TabPage4.Controls.Add(Liste)
        Liste.Show()
        Liste.BringToFront()
        TabControl1.SelectedIndex = 2
        AktuelleLektion = L


        ' The history is built from the link texts, and the file is reread right after writing so
        ' links and fields show the new order.
        Dim Inhalt As New StringBuilder()
        If L.Name = VtLinkLabel14.Text Then
            Inhalt.AppendLine(L.Name)
            Inhalt.AppendLine(VtLinkLabel13.Text)
            Inhalt.AppendLine(VtLinkLabel12.Text)
        ElseIf L.Name = VtLinkLabel13.Text Then
            Inhalt.AppendLine(L.Name)
            Inhalt.AppendLine(VtLinkLabel14.Text)
            Inhalt.AppendLine(VtLinkLabel12.Text)
        Else
            Inhalt.AppendLine(L.Name)
            Inhalt.AppendLine(VtLinkLabel14.Text)
            Inhalt.AppendLine(VtLinkLabel13.Text)
        End If

        File.WriteAllText(Dir & "\VocTrainor\Verlauf.ini", Inhalt.ToString())
        ZuletztGeöffnetLaden()
        EventAuslösen("lectionopen=" & L.Name.ToUpper)
    End Sub

    ''' <summary>
    ''' Opens every lesson whose name matches the selection; with duplicate names each opens in turn
    ''' and the last one becomes AktuelleLektion.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedItems.Count = 0 Then Exit Sub
        For Each L As Lektion In Lektionen
            If L.Name = ListBox1.SelectedItem.ToString Then ChangeLektion(L)
        Next
    End Sub

    ''' <summary>
    ''' Tab 1 focuses the list for keyboard use. Tab 3 embeds the settings form only on its first
    ''' visit, guarded by the empty control collection. Tab 4 rebuilds the evaluation view from disk
    ''' on every visit, and VtPanel2 is hidden on every switch.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
        ElseIf TabControl1.SelectedIndex = 1 Then
            ListBox1.Focus()
        ElseIf TabControl1.SelectedIndex = 3 Then
            If TabPage5.Controls.Count = 0 Then
                Dim Einstellungen As New Einstellungen
                Einstellungen.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Einstellungen.Dock = DockStyle.Fill
                Einstellungen.TopLevel = False
                TabPage5.Controls.Add(Einstellungen)
                Einstellungen.Show()
            End If
        ElseIf TabControl1.SelectedIndex = 4 Then
            AuswertungenLaden()
        End If
        VtPanel2.Visible = False
    End Sub

    Private Sub VtLinkLabel12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel12.Click
        ChangeLektionByString(ZuletztVerwendet3)
    End Sub

    Private Sub VtLinkLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel4.Click
        Dim Form As New Importmanager
        Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Adds the line of a finished or cancelled lesson to the list and saves it.
    ''' </summary>
    Sub AddAuswertung(ByVal Zeile As String)
        VtAuswertungslistbox1.Items.Add(Zeile)
        AuswertungenSpeichern()
    End Sub

    ''' <summary>
    ''' Rewrites Auswertungen.ini from the list box, one item per line, so after each addition the
    ''' file mirrors the list.
    ''' </summary>
    Sub AuswertungenSpeichern()
        Dim Inhalt As New StringBuilder
        For i As Integer = 0 To VtAuswertungslistbox1.Items.Count - 1
            Inhalt.AppendLine(VtAuswertungslistbox1.Items(i).ToString)
        Next
        File.WriteAllText(Dir & "\VocTrainor\Auswertungen.ini", Inhalt.ToString)
    End Sub

    ''' <summary>
    ''' Each line must hold at least four '|'-separated fields, with the third and fourth being
    ''' whole numbers of right and wrong answers. These are converted before the Try, so a
    ''' non-numeric value ends the load with an exception.
    ''' </summary>
    Sub AuswertungenLaden()
        VtAuswertungslistbox1.Items.Clear()
        Diagramm21.Liste = ""
        Diagramm21.ListeBeschreibung = ""
        Dim path As String = Dir & "\VocTrainor\Auswertungen.ini"
        If File.Exists(path) Then
            For Each line As String In File.ReadLines(path)
                Dim ZielRichtige As Integer = line.Split("|")(2)
                Dim ZielFalsche As Integer = line.Split("|")(3)
                Try
                    ' Chart values and labels are joined with '|', with no separator before the
                    ' first entry.
                    If Diagramm21.Liste = "" Then
                        ' The value is the rounded percentage right: 7 right and 3 wrong gives 100
                        ' / 10 * 7 = 70. With 0 and 0 the division gives Infinity, times 0 gives
                        ' NaN, and CInt throws, so the Catch leaves that line out of the chart
                        ' while it still goes into the list.
                        Diagramm21.Liste &= CInt(100 / (ZielRichtige + ZielFalsche) * ZielRichtige)
                        ' The chart label is the second field, then '#', then the first word of
                        ' the first field.
                        Diagramm21.ListeBeschreibung &= line.Split("|")(1) & "#" & line.Split("|")(0).Split(" ").First
                    Else
                        Diagramm21.Liste &= "|" & CInt(100 / (ZielRichtige + ZielFalsche) * ZielRichtige)
                        Diagramm21.ListeBeschreibung &= "|" & line.Split("|")(1) & "#" & line.Split("|")(0).Split(" ").First
                    End If
                Catch ex As Exception

                End Try
                VtAuswertungslistbox1.Items.Add(line)
            Next
        End If
        VtAuswertungslistbox1.Invalidate()
    End Sub

    Private Sub VtLinkLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel6.Click
        TabControl1.SelectedIndex = 3
    End Sub


    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = Keys.Enter Then Button1_Click(sender, e)
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        Button1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Only the file is deleted; the list shows empty once tab 4 is selected again and
    ''' AuswertungenLaden finds no file.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        File.Delete(Dir & "\VocTrainor\Auswertungen.ini")
        VtVerticalTabControl1.SelectedIndex = 0
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        VtVerticalTabControl1.SelectedIndex = 0
        TabControl1.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Removes the selected lesson from Lektionen and the list box, then rewrites the index file;
    ''' the lesson's own file under Lektionen is not touched here.
    ''' </summary>
    Friend Sub EntfernenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntfernenToolStripMenuItem.Click
        If ListBox1.SelectedItems.Count > 0 Then
            Dim ALN As New Lektion
            For Each L As Lektion In Lektionen
                If L.Name = ListBox1.SelectedItem.ToString Then
                    ALN = L
                End If
            Next
            Lektionen.Remove(ALN)
            ListBox1.Items.Remove(ListBox1.SelectedItem)
            LektionenSpeichern()
        End If
    End Sub


    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        Button1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The shell opens the lesson's .ini file with its associated program; if that fails, for
    ''' example because the file does not exist, the message below is shown.
    ''' </summary>
    Private Sub ExternÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExternÖffnenToolStripMenuItem.Click
        Try
            Diagnostics.Process.Start(Dir & "\VocTrainor\Lektionen\" & ListBox1.SelectedItem.ToString & ".ini")
        Catch ex As Exception
            MessageBox.Show("Beim öffnen dieser Datei ist ein Fehler aufgetreten. Könnte sein, dass die Datei noch keine Vokabel enthält.", "VocTrainor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub NeueLektionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeueLektionToolStripMenuItem.Click
        VtLinkLabel3_Click(sender, e)
    End Sub

    Private Sub LektionImportierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LektionImportierenToolStripMenuItem.Click
        VtLinkLabel4_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Items that act on ListBox1.SelectedItem are disabled when nothing is selected, since their
    ''' handlers read the selected item.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If ListBox1.SelectedItems.Count = 0 Then
            ÖffnenToolStripMenuItem.Enabled = False
            DruckenToolStripMenuItem.Enabled = False
            EntfernenToolStripMenuItem.Enabled = False
            ExternÖffnenToolStripMenuItem.Enabled = False
            Exit Sub
        End If
        ÖffnenToolStripMenuItem.Enabled = True
        DruckenToolStripMenuItem.Enabled = True
        EntfernenToolStripMenuItem.Enabled = True
        ExternÖffnenToolStripMenuItem.Enabled = True
    End Sub

    ''' <summary>
    ''' While the left button is held, moves the panel by the pointer's offset from the press point
    ''' and keeps its bottom edge at the form's height minus 28.
    ''' </summary>
    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Panel1.Top += (e.Y - NotizenMoveY)
            Panel1.Height = Me.Height - 28 - Panel1.Top
        End If
    End Sub

    ''' <summary>
    ''' Each press attaches the notes form in the current color so it is visible while dragging.
    ''' </summary>
    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        NotizenMoveY = e.Y
        Notizen1.BackColor = My.Settings.Farbe
        Panel1.Controls.Add(Notizen1)
        Panel1.Cursor = Cursors.SizeNS
        Notizen1.Show()
        Notizen1.BringToFront()
    End Sub

    ''' <summary>
    ''' Releasing below half the form's height slides the panel down; otherwise it slides up.
    ''' </summary>
    Private Sub Panel1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseUp
        Panel1.Cursor = Cursors.Default
        If Panel1.Top > Me.Height / 2 Then
            Notizen(False)
        Else
            Notizen(True)
        End If
    End Sub

    Sub Notizen(ByVal Oben As Boolean)
        NachOben = Oben
        NotizenTimer.Start()
    End Sub

    Private Sub NotizenTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotizenTimer.Tick
        If NachOben = True Then
            ' Moving up, each step is a tenth of the distance from 352, so the panel speeds up as
            ' it rises: from Top 200 the step is 15, to 185. At Top 5 or less it snaps to 0 at
            ' full height and the notes load.
            If Panel1.Top > 5 Then
                Panel1.Top -= CInt((352 - Panel1.Top) / 10)
                Panel1.Height = Me.Height - Panel1.Top - 28
            Else
                NotizenTimer.Stop()
                Panel1.Top = 0
                Panel1.Height = Me.Height
                Notizen1.Laden()
            End If
        Else
            ' Moving down, each step is a tenth of the distance to 372, e.g. 27 from Top 100. From
            ' 345 on, it snaps to 352 with height 20 and the notes form is detached.
            If Panel1.Top < 345 Then
                Panel1.Top += CInt((372 - Panel1.Top) / 10)
                Panel1.Height = Me.Height - Panel1.Top - 28
            Else
                NotizenTimer.Stop()
                Panel1.Top = 352
                Panel1.Height = 20
                Panel1.Controls.Remove(Notizen1)
            End If
        End If
    End Sub

    Private Sub VTStatusBarLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTStatusBarLabel5.Click
        Dim Form As New About
        Form.ShowDialog()
    End Sub

    Private Sub VTStatusBarLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTStatusBarLabel4.Click
        Dim Form As New AboutChangelog
        Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Recolors the panel and its status labels from My.Settings.Farbe on each paint, so a changed
    ''' color shows on the next repaint.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        Panel1.BackColor = My.Settings.Farbe
        Try
            For Each L As VTStatusBarLabel In Panel1.Controls
                If TypeOf L Is VTStatusBarLabel Then
                    L.Farbe = My.Settings.Farbe
                    L.BackColor = My.Settings.Farbe
                    L.Invalidate()
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ignored while an animation runs. When the box is closed, it is added to TabPage1, aligned
    ''' with the button, centered vertically, and starts expanding. When open, it starts collapsing
    ''' and, if the box holds text, opens the Suchen dialog with that text below the button.
    ''' </summary>
    Private Sub VtControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtControl1.Click
        If SuchenTimer.Enabled = True Then Exit Sub
        If Ausgefahren = True Then
            SuchenTimer.Start()
            VtControl1.Visible = True
            If SuchenTextbox.TextLength > 0 Then
                Dim Liste As New Suchen
                Liste.Point = PointToScreen(New Point(VtControl1.Left, VtControl1.Top + VtControl1.Height + 30))
                Liste.Suchbegriff = SuchenTextbox.Text
                Liste.ShowDialog()
            End If
        Else
            TabPage1.Controls.Add(SuchenTextbox)
            SuchenTimer.Start()
            SuchenTextbox.Location = New Point(VtControl1.Left, VtControl1.Top + CInt((VtControl1.Height - SuchenTextbox.Height) / 2))
            SuchenTextbox.BringToFront()
            SuchenTextbox.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Draws the 25x25 search icon in the current color: a 2-pixel line from (2,22) to (10,14) and
    ''' a 13-pixel circle at (8,2). It runs at startup, so a later color change shows only once it
    ''' runs again.
    ''' </summary>
    Sub ZeichnenSuchenBild()
        Dim Bild As New Bitmap(25, 25)
        Dim G As Graphics = Graphics.FromImage(Bild)
        Dim P As New Pen(New SolidBrush(My.Settings.Farbe), 2)
        G.SmoothingMode = SmoothingMode.HighQuality
        G.DrawLine(P, 2, 22, 3 + 7, 13 + 1)
        G.DrawEllipse(P, 7 + 1, 1 + 1, 13, 13)
        G.Dispose()
        VtControl1.Bild = Bild
        VtControl1.Invalidate()
    End Sub

    ''' <summary>
    ''' Opening grows the box 4 pixels per tick while moving it 3 left, so from width 1 it takes 25
    ''' ticks to pass 100 and ends 75 pixels further left. It then shows the grey "Suche..." text
    ''' and hides the button. Closing shrinks it by 2 and moves it 2 right per tick, then detaches
    ''' and clears the box; the next open resets its position.
    ''' </summary>
    Private Sub SuchenTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuchenTimer.Tick
        If Ausgefahren = False Then
            If SuchenTextbox.Width > 100 Then
                SuchenTimer.Stop()
                Ausgefahren = True
                SuchenTextbox.Text = "Suche..."
                SuchenTextbox.ForeColor = Color.LightGray
                VtControl1.Visible = False
            Else
                SuchenTextbox.Left -= 3
                SuchenTextbox.Width += 4
            End If
        Else
            SuchenTextbox.Left += 2
            SuchenTextbox.Width -= 2
            If SuchenTextbox.Width <= 2 Then
                TabPage1.Controls.Remove(SuchenTextbox)
                SuchenTextbox.Text = ""
                Ausgefahren = False
                SuchenTimer.Stop()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Light grey marks the placeholder text, so the first key clears it and switches to black
    ''' before the key is applied; Enter acts like clicking the search button.
    ''' </summary>
    Private Sub SuchenTextbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SuchenTextbox.KeyDown
        If SuchenTextbox.ForeColor = Color.LightGray Then
            SuchenTextbox.Text = ""
            SuchenTextbox.ForeColor = Color.Black
        End If
        If e.KeyCode = Keys.Enter Then
            VtControl1_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Leaving the open box collapses it and shows the button again.
    ''' </summary>
    Private Sub SuchenTextbox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SuchenTextbox.LostFocus
        If Ausgefahren = True Then
            SuchenTimer.Start()
            VtControl1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the print dialog with the raw lines of the selected lesson's file, if the file exists,
    ''' and with the last lesson whose name matches the selection.
    ''' </summary>
    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        Dim path As String = Dir & "\VocTrainor\Lektionen\" & ListBox1.SelectedItem.ToString & ".ini"
        Dim Form As New Druckdialog
        If My.Computer.FileSystem.FileExists(path) Then
            Using SR As StreamReader = New StreamReader(path) '# Use The StreamReader
                Do While Not SR.EndOfStream
                    Form.Vokabeln.Add(SR.ReadLine)
                Loop
            End Using
        End If
        For Each L As Lektion In Lektionen
            If L.Name = ListBox1.SelectedItem.ToString Then
                Form.Lektion = L
            End If
        Next
        Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints either the evaluation list on vertical tab 0, passing each item's text, or a bitmap
    ''' of the chart on tab 1; other tabs do nothing.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If VtVerticalTabControl1.SelectedIndex = 0 Then
            Dim Form As New Druckdialog
            Dim Bild As New Bitmap(VtAuswertungslistbox1.Width, VtAuswertungslistbox1.Height)
            VtAuswertungslistbox1.DrawToBitmap(Bild, New Rectangle(0, 0, VtAuswertungslistbox1.Width, VtAuswertungslistbox1.Height))
            For Each L As Object In VtAuswertungslistbox1.Items
                Form.Liste.Add(L.ToString)
            Next
            Form.DruckArt = "AuswertungListe"
            Form.ShowDialog()
        ElseIf VtVerticalTabControl1.SelectedIndex = 1 Then
            Dim Form As New Druckdialog
            Dim Bild As New Bitmap(Diagramm21.Width, Diagramm21.Height)
            Diagramm21.DrawToBitmap(Bild, New Rectangle(0, 0, Diagramm21.Width, Diagramm21.Height))
            Form.Bild = Bild
            Form.DruckArt = "Auswertung"
            Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Shown modeless, unlike the other dialogs, so the main window stays usable.
    ''' </summary>
    Private Sub VtLinkLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel5.Click
        Dim Form As New Onlineinhalte
        Form.Show()
    End Sub
End Class
