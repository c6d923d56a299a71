Imports System.Drawing.Printing
Imports VocTrainor

''' <summary>
''' Each test starts from a new Form1 and checks lesson handling through the program's own forms and
''' the files they write. Lektionen.ini holds one line per lesson as name|description|language, and
''' each lesson also has a Lektionen\&lt;name&gt;.ini file with one word|translation pair per line.
''' </summary>
Public Class LektionenTests
    <Fact>
    Sub LektionNeu_LegtLektionUndNeueSpracheAn()
        Dim F = NeuesForm1()
        Using Dialog As New LektionNeu("")
            Dialog.Show()
            Dialog.TextBox1.Text = "Tiere"
            Dialog.ComboBox1.Text = "Klingonisch"
            ' With a name and a language set but the description still empty, the OK button is
            ' disabled; filling TextBox2 is what enables it.
            Assert.False(Dialog.Button1.Enabled)
            Dialog.TextBox2.Text = "Haustiere"
            Assert.True(Dialog.Button1.Enabled)
            Dialog.Button1.PerformClick()
        End Using
        ' These are checked after the Using block has disposed the dialog. The lesson becomes the
        ' single line name|description|language, the new language is added to Sprachen.ini, and
        ' Form1's list selects the new lesson.
        Assert.Equal({"Tiere|Haustiere|Klingonisch"}, File.ReadAllLines(Datei(F, "Lektionen.ini")))
        Assert.Contains("Klingonisch", File.ReadAllLines(Datei(F, "Sprachen.ini")))
        Assert.Equal("Tiere", F.ListBox1.SelectedItem)
    End Sub

    <Fact>
    Sub Lektionen_WerdenGeladenUndMitEntfEntfernt_NichtAberInDerSuche()
        Dim F = NeuesForm1()
        ' The lines are written out of order and B has a fourth field. Loading sorts the names, so
        ' B, A becomes A, B, and the extra field does not stop B from loading with "zwei" as its
        ' description.
        File.WriteAllLines(Datei(F, "Lektionen.ini"), {"B|zwei|Englisch|mehr", "A|eins|Spanisch"})
        F.Lektionen = F.LektionenLaden()
        Assert.Equal({"A", "B"}, F.ListBox1.Items.Cast(Of String))
        Assert.Equal("zwei", F.Lektionen.First(Function(L) L.Name = "B").Beschreibung)

        ' An empty search term lists the lessons in Suchen, but pressing Delete in its result list
        ' leaves both lessons in F.Lektionen.
        Using Suche As New Suchen With {.Suchbegriff = ""}
            Suche.Show()
            Suche.VtLektionenListBox1.SelectedIndex = 0
            Taste(Suche.VtLektionenListBox1, Keys.Delete)
            Assert.Equal(2, F.Lektionen.Count)
        End Using

        F.ListBox1.SelectedItem = "B"
        ' Delete in Form1's own list removes B from the list and rewrites Lektionen.ini with A's
        ' line alone.
        Taste(F.ListBox1, Keys.Delete)
        Assert.Equal({"A"}, F.ListBox1.Items.Cast(Of String))
        Assert.Equal({"A|eins|Spanisch"}, File.ReadAllLines(Datei(F, "Lektionen.ini")))
    End Sub

    <Fact>
    Sub Lektionen_OhneDreiFelderWirftDasLaden()
        Dim F = NeuesForm1()
        File.WriteAllLines(Datei(F, "Lektionen.ini"), {"A|eins"})
        ' A line with only two fields makes LektionenLaden throw rather than skip that line, so
        ' one malformed line fails the whole load.
        Assert.Throws(Of IndexOutOfRangeException)(Sub() F.LektionenLaden())
    End Sub

    <Fact>
    Sub Öffnen_ZeigtVokabelnUndFührtDenVerlauf()
        Dim F = NeuesForm1()
        For Each Name In {"A", "B", "C"}
            Lektion(F, Name, "Englisch", "x|y")
        Next
        ' B is opened twice. The history keeps the most recent lesson first with no duplicates: B
        ' moves back to the front, giving B, C, A rather than B, C, B, A.
        For Each Name In {"A", "B", "C", "B"}
            F.ListBox1.SelectedItem = Name
            Taste(F.ListBox1, Keys.Enter)
        Next
        ' The lists load on their workers; the next test's Form1 must not replace this one before.
        For Each Liste In F.TabPage4.Controls.OfType(Of Vokabelliste)
            Fertig(Liste.BackgroundWorker1)
        Next
        ' Opening a lesson switches TabControl1 to index 2 and makes the last opened lesson
        ' current. VtLinkLabel14 shows the newest history entry.
        Assert.Equal(2, F.TabControl1.SelectedIndex)
        Assert.Equal("B", F.AktuelleLektion.Name)
        Assert.Equal({"B", "C", "A"}, File.ReadAllLines(Datei(F, "Verlauf.ini")))
        Assert.Equal("B", F.VtLinkLabel14.Text)
    End Sub

    <Fact>
    Sub Verlauf_ZeigtPlatzhalterFürFehlendeLektion()
        Dim F = NeuesForm1()
        Lektion(F, "Da", "Englisch")
        ' "Weg" has neither a lesson file nor a Lektionen.ini line, and it comes before "Da" in
        ' the history.
        File.WriteAllLines(Datei(F, "Verlauf.ini"), {"Weg", "Da"})
        F.ZuletztGeöffnetLaden()
        ' The missing lesson keeps its place in the first label and shows a placeholder text.
        ' Clicking that label opens nothing, so AktuelleLektion stays Nothing.
        Assert.Equal("<nicht vorhanden>", F.VtLinkLabel14.Text)
        Assert.Equal("Da", F.VtLinkLabel13.Text)
        Klick(F.VtLinkLabel14)
        Assert.Null(F.AktuelleLektion)
    End Sub

    <Fact>
    Sub Vokabeln_HinzufügenLöschenSpeichern()
        Dim F = NeuesForm1()
        ' ChangeLektion puts a Vokabelliste on TabPage4, and its BackgroundWorker1 loads the
        ' words. Messages are pumped until the worker is idle so that red|rot is loaded before
        ' anything is added.
        F.ChangeLektion(Lektion(F, "Farben", "Englisch", "red|rot"))
        Dim Liste = F.TabPage4.Controls.OfType(Of Vokabelliste).First
        Do
            Application.DoEvents()
        Loop While Liste.BackgroundWorker1.IsBusy
        ' The add dialog is opened from the list's link label. With only TextBox1 filled, Button1
        ' is disabled. Each Button1 click appends its pair to the lesson file in entry order, as
        ' the next assertion shows, and Button2 ends the dialog.
        ImDialog(Of VokabelHinzufügen)(Sub() Klick(Liste.VtLinkLabel2),
                                      Sub(D)
                                          D.TextBox1.Text = "blue"
                                          Assert.False(D.Button1.Enabled)
                                          For Each Paar In {"blue|blau", "green|grün", "black|schwarz"}
                                              D.TextBox1.Text = Paar.Split("|")(0)
                                              D.TextBox2.Text = Paar.Split("|")(1)
                                              D.Button1.PerformClick()
                                          Next
                                          D.Button2.PerformClick()
                                      End Sub)
        Dim Pfad = Datei(F, "Lektionen\Farben.ini")
        Assert.Equal({"red|rot", "blue|blau", "green|grün", "black|schwarz"}, File.ReadAllLines(Pfad))
        ' Deleting index 1 removes blue|blau, and the file is rewritten without it with the
        ' remaining order kept.
        Liste.ListBox1.SelectedIndex = 1
        Taste(Liste.ListBox1, Keys.Delete)
        Assert.Equal({"red|rot", "green|grün", "black|schwarz"}, File.ReadAllLines(Pfad))

        ' A lesson file that cannot be read is not shown, so nothing is saved over it.
        Using Sperre As New FileStream(Pfad, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            ' While the file is locked exclusively, loading the lesson yields exactly one message,
            ' the load error. The list that could not load is disposed, which is checked after the
            ' lock is released.
            Dim Texte = Meldungen(Sub()
                                      F.ChangeLektion(F.Lektionen(0))
                                      Liste = F.TabPage4.Controls.OfType(Of Vokabelliste).First
                                      Fertig(Liste.BackgroundWorker1)
                                      Warten(100)
                                  End Sub)
            Assert.StartsWith("Die Lektion konnte nicht geladen werden", Texte.Single)
        End Using
        Assert.True(Liste.IsDisposed)
    End Sub

    <Fact>
    Sub Suchen_FindetNachNameSpracheUndBeschreibung()
        Dim F = NeuesForm1()
        Lektion(F, "Tiere", "Englisch")
        Lektion(F, "Zahlen", "Spanisch")
        ' Each case is written as search term|expected results joined by commas. Matching ignores
        ' case (tIeRe), covers the language (spanisch finds Zahlen) and the description, and a
        ' term that matches nothing gives an empty string.
        For Each Fall In {"tIeRe|Tiere", "spanisch|Zahlen", "beschreibung von t|Tiere", "nichts|"}
            Using Suche As New Suchen With {.Suchbegriff = Fall.Split("|")(0)}
                Suche.Show()
                Assert.Equal(Fall.Split("|")(1), String.Join(",", Suche.VtLektionenListBox1.Items.Cast(Of String)))
            End Using
        Next
    End Sub

    <Fact>
    Sub Importmanager_ÜbernimmtNurDateienMitTrennzeichenInJederZeile()
        Dim F = NeuesForm1()
        Dim Quelle = Path.Combine(F.Dir, "Quelle")
        Directory.CreateDirectory(Quelle)
        ' Reise.txt has the | separator in every line, while Brief.txt has one line without it.
        ' Only Reise is offered, so the count is 1.
        File.WriteAllLines(Path.Combine(Quelle, "Reise.txt"), {"Zug|train", "Bahnhof|station"})
        File.WriteAllLines(Path.Combine(Quelle, "Brief.txt"), {"Zug|train", "kein Trennzeichen"})
        Using Import As New Importmanager
            Import.Show()
            Import.Suche(New DirectoryInfo(Quelle), ".txt")
            Assert.Equal(1, Import.CheckedListBox1.Items.Count)
            Import.CheckedListBox1.SetItemChecked(0, True)
            Auslösen(Import.CheckedListBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
            Import.Button2.PerformClick()
        End Using
        ' The import adds a lesson named after the file without its extension, and its lines are
        ' copied unchanged into Lektionen\Reise.ini.
        Assert.Contains("Reise", F.ListBox1.Items.Cast(Of String))
        Assert.Equal({"Zug|train", "Bahnhof|station"}, File.ReadAllLines(Datei(F, "Lektionen\Reise.ini")))

        ' The same lesson again is only copied over the old one when the user agrees.
        File.WriteAllLines(Path.Combine(Quelle, "Reise.txt"), {"Bus|bus"})
        Using Import As New Importmanager
            Import.Show()
            Import.Suche(New DirectoryInfo(Quelle), ".txt")
            Import.CheckedListBox1.SetItemChecked(0, True)
            Auslösen(Import.CheckedListBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
            ' Answering No to the overwrite question keeps the first import's content, which is
            ' checked after the Using block.
            Assert.Equal({"""Reise"" existiert bereits. Willst du diese Lektion ersetzen?"}, Meldungen(Sub() Import.Button2.PerformClick(), DialogResult.No))
            ' A second search while one runs leaves the first one going; this one runs for at least
            ' half a second.
            AddHandler Import.BackgroundWorker1.DoWork, Sub() Threading.Thread.Sleep(500)
            ' Both clicks start a search, and any question raised during them is answered No.
            Meldungen(Sub()
                          Klick(Import.VtLinkLabel14)
                          Klick(Import.VtLinkLabel14)
                      End Sub, DialogResult.No)
            Import.Button1.PerformClick()
            Warten(200)
        End Using
        ' After the refused overwrite and the repeated searches, the file still holds the first
        ' import and exactly one lesson is named Reise, so no duplicate line was added to the
        ' lesson list.
        Assert.Equal({"Zug|train", "Bahnhof|station"}, File.ReadAllLines(Datei(F, "Lektionen\Reise.ini")))
        Assert.Single(F.Lektionen, Function(L) L.Name = "Reise")
    End Sub

    ''' <summary>
    ''' Printing through a PreviewPrintController renders the pages into memory instead of sending
    ''' them to a printer. The length of the returned page info is the page count.
    ''' </summary>
    Private Shared Function Seiten(Dokument As PrintDocument) As Integer
        Dim Vorschau As New PreviewPrintController
        Dokument.PrintController = Vorschau
        Dokument.Print()
        Return Vorschau.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Sub Drucken_LektionAufDenCupsDruckerUndSeitenumbrüche()
        Dim F = NeuesForm1()
        ' The thirty pairs run from w1|W1 to w30|W30, which is enough for a page break.
        Dim Zeilen = Enumerable.Range(1, 30).Select(Function(I) "w" & I & "|W" & I).ToArray
        Lektion(F, "Viele", "Englisch", Zeilen)
        ' Without a selected lesson the list's menu offers no printing.
        F.ContextMenuStrip1.Show(F.ListBox1, Point.Empty)
        Assert.False(F.DruckenToolStripMenuItem.Enabled)
        F.ContextMenuStrip1.Close()
        ' The menu is shown again with Viele selected so that its print item gets enabled.
        ' PerformClick on a disabled ToolStripMenuItem does nothing.
        F.ListBox1.SelectedItem = "Viele"
        F.ContextMenuStrip1.Show(F.ListBox1, Point.Empty)
        F.ContextMenuStrip1.Close()
        Dim PdfOrdner = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The files already in the PDF folder are counted first, so the new job is detected as an
        ' increase even if earlier runs left files behind.
        Dim PdfVorher = If(Directory.Exists(PdfOrdner), Directory.GetFiles(PdfOrdner).Length, 0)
        ImDialog(Of Druckdialog)(Sub() F.DruckenToolStripMenuItem.PerformClick(),
                                 Sub(D)
                                     ' The dialog must list a printer queue named PDF. After a
                                     ' short wait, Button1 prints to it.
                                     Assert.Contains("PDF", D.ComboBox1.Items.Cast(Of String))
                                     Warten(300)
                                     D.Button1.PerformClick()
                                     D.Close()
                                 End Sub)
        ' The PDF queue of CUPS writes each printed job to ~/PDF.
        Dim Ende = Now.AddSeconds(20)
        ' The folder is polled every 200 ms for at most 20 seconds.
        Do Until Now > Ende OrElse (Directory.Exists(PdfOrdner) AndAlso Directory.GetFiles(PdfOrdner).Length > PdfVorher)
            Warten(200)
        Loop
        Assert.True(Directory.GetFiles(PdfOrdner).Length > PdfVorher)

        ' 28 words fit on a page, 7 evaluations.
        Using D As New Druckdialog With {.Lektion = F.Lektionen(0)}
            D.Vokabeln.AddRange(Zeilen)
            Assert.Equal(2, Seiten(D.PrintDocument1))
        End Using
        ' Eight finished evaluations of Viele at seven per page also give two pages.
        File.WriteAllLines(Datei(F, "Auswertungen.ini"), Enumerable.Range(1, 8).Select(Function(I) "1.1.2026 10:00:00|Viele|" & I & "|1|u|Abgeschlossen").ToArray)
        F.TabControl1.SelectedIndex = 4
        Dim Liste As List(Of String) = Nothing
        ' Button5 on tab 4 opens the print dialog for the evaluations. Its Liste is copied and
        ' then printed again in a fresh dialog with DruckArt "AuswertungListe".
        ImDialog(Of Druckdialog)(Sub() F.Button5.PerformClick(),
                                 Sub(D)
                                     Liste = D.Liste
                                     D.Close()
                                 End Sub)
        Using D As New Druckdialog With {.DruckArt = "AuswertungListe"}
            D.Liste.AddRange(Liste)
            Assert.Equal(2, Seiten(D.PrintDocument1))
        End Using
    End Sub
End Class
