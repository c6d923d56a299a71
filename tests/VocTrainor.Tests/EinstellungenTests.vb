Imports VocTrainor

Public Class EinstellungenTests
    ''' <summary>
    ''' This is the same default instance that My.Settings returns in the program, so Reload reads
    ''' back what the form's handlers saved.
    ''' </summary>
    Private ReadOnly Einstellung As Global.VocTrainor.My.MySettings = Global.VocTrainor.My.MySettings.Default

    <Fact>
    Sub Einstellungen_WerdenGespeichertUndWiederGelesen()
        Dim F = NeuesForm1()
        Try
            ' Fresh settings: no user.config (Mono keeps it in LocalApplicationData/<Firma>/VocTrainor.Tests_<Nachweis>/).
            Dim Daten = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            ' Each folder in LocalApplicationData is treated as a company folder, and every
            ' VocTrainor.Tests_* folder inside it is deleted with its contents.
            For Each Ordner In Directory.GetDirectories(Daten).SelectMany(Function(D) Directory.GetDirectories(D, "VocTrainor.Tests_*"))
                Directory.Delete(Ordner, True)
            Next
            Einstellung.Reload()
            F.TabControl1.SelectedIndex = 3
            ' Single fails unless TabPage5 holds exactly one Einstellungen control.
            Dim E = F.TabPage5.Controls.OfType(Of Einstellungen).Single
            ' This change must trigger a save. The Reload and asserts after it check that Farbe
            ' and Sound, never assigned, were written with their defaults, as
            ' MySettings_SettingsSaving ensures.
            E.ComboBox2.SelectedIndex = 0
            Einstellung.Reload()
            ' Farbe and Sound were only read before each save: they keep their defaults.
            Assert.Equal(Color.Orange.ToArgb, Einstellung.Farbe.ToArgb)
            Assert.False(Einstellung.Sound)
            ' After the click, the ComboBox1 choice and two mouse-ups on VtControl3, the asserts
            ' expect Sound, Schnell and Internetzugriff all True and Farbe PaleGreen.
            Klick(E.VtControl1)
            E.ComboBox1.SelectedIndex = 0
            For I = 1 To 2
                Auslösen(E.VtControl3, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Next
            Einstellung.Reload()
            Assert.Equal({True, True, True}, {Einstellung.Sound, Einstellung.Schnell, Einstellung.Internetzugriff})
            Assert.Equal(Color.PaleGreen.ToArgb, Einstellung.Farbe.ToArgb)
        Finally
            ' Restores the defaults even when an assert above fails, so later tests do not inherit
            ' these values.
            Einstellung.Reset()
        End Try
    End Sub

    <Fact>
    Sub Notizen_WerdenMitPunktenGespeichert()
        Dim F = NeuesForm1()
        ' A left press, a move to y=-340 and a release on Panel1 simulate an upward drag, which
        ' must open exactly one Notizen control on the panel.
        Auslösen(F.Panel1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Auslösen(F.Panel1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 5, -340, 0))
        Auslösen(F.Panel1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, -340, 0))
        Dim N = F.Panel1.Controls.OfType(Of Notizen).Single
        ' Pumps messages, with no upper bound on the wait, until the notes text box is shown.
        Do
            Application.DoEvents()
        Loop Until N.RichTextBox1.Visible
        ' Setting Text must save at once, turning a leading '-' into "● ", so "-Milch" is stored
        ' as "● Milch".
        N.RichTextBox1.Text = "-Milch"
        Assert.Equal("● Milch", File.ReadAllText(Datei(F, "Notizen.ini")))
    End Sub

    <Fact>
    Sub Events_MeldungPlatzhalterUndReiter()
        Dim F = NeuesForm1()
        File.WriteAllLines(Datei(F, "Events.ini"), {"[TEST]set:Gruss:Servus", "[TEST]MSG:*Gruss *User", "[ANDERS]MSG:nein", "[TEST]SelectedTab:2"})
        ' "test" must match [TEST] regardless of case. The single message "Servus <user>" shows
        ' *Gruss replaced by the value set before it and *User by Environment.UserName, and
        ' [ANDERS] stays silent.
        Assert.Equal({"Servus " & Environment.UserName}, Meldungen(Sub() Module1.EventAuslösen("test")))
        Assert.Equal(2, F.TabControl1.SelectedIndex)
        ' At start the program raises [STARTUP] and the event of the day, e.g. [15.12.].
        Dim Morgen = Now.AddDays(1)
        ' Day and month are written without padding, so 5 March gives [5.3.]. Tomorrow's tag must
        ' not fire.
        File.WriteAllLines(Datei(F, "Events.ini"), {"[" & Now.Day & "." & Now.Month & ".]MSG:Heute", "[" & Morgen.Day & "." & Morgen.Month & ".]MSG:Morgen"})
        ' Calls the protected OnStartup through reflection. OnStartup raises Startup and so runs
        ' MyApplication_Startup, which must show only "Heute".
        Dim Start = GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnStartup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal({"Heute"}, Meldungen(Sub() Start.Invoke(Global.VocTrainor.My.MyProject.Application, {New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))})))
    End Sub

    <Fact>
    Sub EventManager_VorschlägeAmZeilenanfangUndNachDerKlammer()
        NeuesForm1()
        Dim M As New EventManager
        ' Shows the form under Meldungen so any message box it opens is answered; Using then
        ' disposes it.
        Meldungen(Sub() M.Show())
        Using M
            ' Caret at the end of a second line without a colon.
            M.RichTextBox1.Text = "[STARTUP]" & vbLf & "abc"
            M.RichTextBox1.SelectionStart = M.RichTextBox1.TextLength
            ' The suggestion list is refreshed from OnSelectionChanged, which the test raises
            ' itself after moving the caret.
            Auslösen(M.RichTextBox1, "OnSelectionChanged", EventArgs.Empty)
            Assert.DoesNotContain("VARIABLE|*", M.ListBox1.Items.Cast(Of String))
            ' A picked event goes in at the caret, and the caret follows it.
            M.RichTextBox1.Text = "MSG:Hi"
            M.RichTextBox1.SelectionStart = 0
            Auslösen(M.RichTextBox1, "OnSelectionChanged", EventArgs.Empty)
            ' Tab inserts the part of the selected item after '|' at caret 0. The caret then sits
            ' at 9, the length of "[STARTUP]".
            M.ListBox1.SelectedItem = "►|[STARTUP]"
            Taste(M.RichTextBox1, Keys.Tab)
            Assert.Equal("[STARTUP]MSG:Hi", M.RichTextBox1.Text)
            Assert.Equal(9, M.RichTextBox1.SelectionStart)
        End Using
    End Sub

    <Fact>
    Sub Fremdzeichen_SätzeWerdenGelistetGespeichertUndEingefügt()
        Dim F = NeuesForm1()
        ' A set is a file Fremdzeichen\<name>.ini holding its characters. The editor lists it by
        ' file name without extension.
        File.WriteAllText(Datei(F, "Fremdzeichen\Spanisch.ini"), "áé")
        Using B As New FremdzeichenBearbeiten
            B.Show()
            Assert.Equal({"Spanisch"}, B.ComboBox1.Items.Cast(Of String))
            B.ComboBox1.SelectedIndex = 0
            Assert.Equal("áé", B.TextBox1.Text)
            B.TextBox1.Text = "áéñ"
            ' Saving must show exactly one box and write the edited text back to the file.
            Assert.Equal({"Erfolgreich gespeichert"}, Meldungen(Sub() B.Button1.PerformClick()))
        End Using
        Assert.Equal("áéñ", File.ReadAllText(Datei(F, "Fremdzeichen\Spanisch.ini")))

        ' An empty set gets an empty page.
        File.WriteAllText(Datei(F, "Fremdzeichen\Leer.ini"), "")
        Using Z As New Fremdzeichen
            ' The empty Leer.ini must still get its own tab page and raise no message box.
            Assert.Empty(Meldungen(Sub() Z.Show()))
            Assert.Contains("Leer", Z.VtVerticalTabControl1.TabPages.Cast(Of TabPage).Select(Function(P) P.Text))
        End Using
        ' Writes Lektionen.ini and the lesson file and reloads Form1.Lektionen, so the query form
        ' gets a lesson whose language is Spanisch.
        Dim L = Lektion(F, "Wort", "Spanisch", "Jahr|año")
        Using Q As New frmAbfrage1 With {.Lektion = L}
            Q.Show()
            Q.TextBox1.Text = "a"
            ' The link opens Fremdzeichen modally. Clicking ñ on the Spanisch page and closing
            ' with Button2 must append it to the answer: "a" becomes "añ".
            ImDialog(Of Fremdzeichen)(Sub() Klick(Q.VtLinkLabel1),
                                      Sub(Z)
                                          Dim Seite = Z.VtVerticalTabControl1.TabPages.Cast(Of TabPage).Single(Function(P) P.Text = "Spanisch")
                                          Klick(Seite.Controls.OfType(Of Fremdzeichenbutton).Single(Function(K) K.Text = "ñ"))
                                          Z.Button2.PerformClick()
                                      End Sub)
            Assert.Equal("añ", Q.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Sub Ressourcenmanager_ListetZeichnetUndLöschtBilder()
        Dim F = NeuesForm1()
        ' A blank 10×10 PNG serves as the picture that already exists.
        Using Bild As New Bitmap(10, 10)
            Bild.Save(Datei(F, "Bilder/Haus.png"))
        End Using
        Using R As New Ressourcenmanager
            R.Show()
            Assert.Equal({"Haus.png"}, R.ListView1.Items.Cast(Of ListViewItem).Select(Function(I) I.Text))
            ' Nested dialogs: the link opens VokabelPaint, two left-button moves at (10,10) and
            ' (60,60) draw a stroke, Button2 finishes, and the InPut dialog then names it "Baum".
            ImDialog(Of InPut)(Sub() ImDialog(Of VokabelPaint)(Sub() Klick(R.VtLinkLabel2),
                                                               Sub(Malen)
                                                                   For Each X In {10, 60}
                                                                       Auslösen(Malen.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, X, X, 0))
                                                                   Next
                                                                   Malen.Button2.PerformClick()
                                                               End Sub),
                               Sub(Name)
                                   Name.TextBox1.Text = "Baum"
                                   Name.Button1.PerformClick()
                               End Sub)
            ' The names are sorted, so list order is not part of the check.
            Assert.Equal({"Baum.png", "Haus.png"}, R.ListView1.Items.Cast(Of ListViewItem).Select(Function(I) I.Text).OrderBy(Function(T) T))
            ' (35,35) lies on the line from (10,10) to (60,60), so that pixel must be black.
            Assert.Equal(Color.Black.ToArgb, New Bitmap(Datei(F, "Bilder/Baum.png")).GetPixel(35, 35).ToArgb)
            R.ListView1.Items.Cast(Of ListViewItem).First(Function(I) I.Text = "Haus.png").Selected = True
            ' Delete on the selected item must remove both the list entry and the file.
            Taste(R.ListView1, Keys.Delete)
            Assert.Equal({"Baum.png"}, R.ListView1.Items.Cast(Of ListViewItem).Select(Function(I) I.Text))
        End Using
        Assert.False(File.Exists(Datei(F, "Bilder/Haus.png")))
    End Sub
End Class
