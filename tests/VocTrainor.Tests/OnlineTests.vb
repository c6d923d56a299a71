Imports VocTrainor

''' <summary>
''' The online jobs against the stand-in server of stubs/ (started by scripts/test.sh; the program
''' reaches it through http_proxy).
''' </summary>
Public Class OnlineTests
    ''' <summary>
    ''' These are the program's default settings. Every test that changes Internetzugriff resets
    ''' them in Finally, so later tests start from the defaults.
    ''' </summary>
    Private ReadOnly Einstellung As Global.VocTrainor.My.MySettings = Global.VocTrainor.My.MySettings.Default

    <Fact>
    Sub Onlineinhalte_HochladenListeSuchenKommentierenHerunterladen()
        Dim F = NeuesForm1()
        ' The random eight-character suffix keeps the uploaded lesson's name unique on the server
        ' from one run to the next.
        Dim Name = "Online" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Lektion(F, Name, "Englisch", "dog|Hund", "cat|Katze")
        Einstellung.Internetzugriff = True
        Try
            Using Upload As New OnlineinhalteUpload
                Upload.Show()
                Upload.ComboBox1.SelectedItem = Name
                Assert.Equal({"Die Lektion """ & Name & """ wurde hochgeladen."}, Meldungen(Sub() Upload.Button1.PerformClick()))
            End Using

            Using Fenster As New Onlineinhalte
                Fenster.Show()
                Fertig(Fenster.BackgroundWorker1)
                ' Server list entries have the form name|language|description|user.
                Assert.Contains(Name & "|Englisch|Beschreibung von " & Name & "|" & Environment.UserName, Fenster.VtoListBox1.Items.Cast(Of String))
                Fenster.VtTabControl1.SelectedTab = Fenster.TabPage2
                ' A search on TabPage2 for a term that matches nothing empties the list.
                Fenster.TextBox1.Text = "gibt es nicht"
                Fenster.Button2.PerformClick()
                Fertig(Fenster.BackgroundWorker1)
                Assert.Empty(Fenster.VtoListBox1.Items)
            End Using

            ' The local lesson file is given different content before the download, so an
            ' overwrite can be seen.
            File.WriteAllLines(Datei(F, "Lektionen\" & Name & ".ini"), {"alt|alt"})
            Using Seite As New OnlineinhalteLektion With {.LektionName = Name}
                Seite.Show()
                Fertig(Seite.BackgroundWorker1)
                Assert.Equal({"Englisch", "Beschreibung von " & Name}, {Seite.Label1.Text, Seite.Label2.Text})
                Seite.TextBox1.Text = "Gute Lektion"
                Assert.Equal({"Dein Kommentar wurde gespeichert."}, Meldungen(Sub() Seite.Button1.PerformClick()))
                Fertig(Seite.BackgroundWorker1)
                Assert.EndsWith("Gute Lektion", Seite.VtoCommentlistbox1.Items.Cast(Of String).Single)
                ' Answering Yes replaces the local words with the server's words. The downloaded
                ' lesson's entry keeps the local order name|description|language, unlike the order
                ' in the server list.
                Assert.Equal({"""" & Name & """ existiert bereits. Willst du diese Lektion ersetzen?"}, Meldungen(Sub() Seite.Button2.PerformClick(), DialogResult.Yes))
            End Using
            Assert.Equal({"dog|Hund", "cat|Katze"}, File.ReadAllLines(Datei(F, "Lektionen\" & Name & ".ini")))
            Assert.Equal(Name & "|Beschreibung von " & Name & "|Englisch", File.ReadAllLines(Datei(F, "Lektionen.ini")).Single)
        Finally
            Einstellung.Reset()
        End Try
    End Sub

    <Fact>
    Sub Onlineinhalte_OhneInternetzugriffAbgelehnt()
        NeuesForm1()
        ' With Internet access switched off, opening Onlineinhalte shows exactly one refusal
        ' message.
        Einstellung.Internetzugriff = False
        Dim Texte = Meldungen(Sub()
                                  Using Fenster As New Onlineinhalte
                                      Fenster.Show()
                                  End Using
                              End Sub)
        Assert.StartsWith("Der Internetzugriff wurde in den Einstellungen verweigert.", Texte.Single)
    End Sub

    <Fact>
    Sub Onlineinhalte_OhneVerbindungLeereListe()
        NeuesForm1()
        Dim Proxy = Net.WebRequest.DefaultWebProxy
        Einstellung.Internetzugriff = True
        Try
            ' Nothing listens on port 9, so every request fails.
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
            Using Fenster As New Onlineinhalte
                Fenster.Show()
                Fertig(Fenster.BackgroundWorker1)
                Assert.Empty(Fenster.VtoListBox1.Items)
                ' A failed request leaves the list empty and hides the loading indicator.
                Assert.False(Fenster.VtLade1.Visible)
            End Using
        Finally
            Net.WebRequest.DefaultWebProxy = Proxy
            Einstellung.Reset()
        End Try
    End Sub

    <Fact>
    Sub Neuigkeiten_NurMitInternetzugriff()
        Dim F = NeuesForm1()
        Try
            Einstellung.Internetzugriff = True
            ' NewsLaden shows news under "Neues:" only when Internet access is allowed; otherwise
            ' it shows a tip under "Kleiner Tipp:".
            F.NewsLaden()
            Assert.Equal("Neues:", F.Label4.Text)
            Assert.StartsWith("Willkommen bei VocTrainor!", F.Label5.Text)
            Einstellung.Internetzugriff = False
            F.NewsLaden()
            Assert.Equal("Kleiner Tipp:", F.Label4.Text)
        Finally
            Einstellung.Reset()
        End Try
    End Sub
End Class
