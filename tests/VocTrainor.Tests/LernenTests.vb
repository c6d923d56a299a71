Imports VocTrainor

Public Class LernenTests
    ''' <summary>
    ''' Wählen sets the lesson as Form1's current lesson, opens LernenWählen for it and clicks the
    ''' chosen mode button. The caller disposes the returned chooser, and the mode it started is
    ''' then found on Form1 or among the open forms.
    ''' </summary>
    Private Shared Function Wählen(F As Form1, L As Lektion, Knopf As Func(Of LernenWählen, Control)) As LernenWählen
        F.AktuelleLektion = L
        Dim W As New LernenWählen With {.Lektion = L}
        W.Show()
        Klick(Knopf(W))
        Return W
    End Function

    <Fact>
    Sub Abfrage_BisZumEnde_ZähltUndSchreibtAuswertung()
        Dim F = NeuesForm1()
        ' This event line for the close of a lesson makes the message "Fertig" follow the
        ' program's own completion message.
        File.WriteAllLines(Datei(F, "Events.ini"), {"[LECTIONCLOSE]MSG:Fertig"})
        Dim L = Lektion(F, "Zahlen", "Englisch", "one|eins", "two|zwei")
        Wählen(F, L, Function(W) W.VtCommandButton1).Dispose()
        Dim Q = F.Controls.OfType(Of frmAbfrage1).First
        ' A wrong answer comes first, and Label5 counts it as one wrong answer.
        Q.TextBox1.Text = "drei"
        Q.Button1.PerformClick()
        Assert.Equal("1 Falsche", Q.Label5.Text)
        Dim Texte = Meldungen(Sub()
                                  For I = 1 To 2
                                      ' The prompt shown in Label1 decides which answer is right.
                                      ' Two correct answers finish this two-word lesson.
                                      Q.TextBox1.Text = If(Q.Label1.Text = "one", "eins", "zwei")
                                      Q.Button1.PerformClick()
                                  Next
                              End Sub)
        Assert.Equal({"Du hast diese Lerneinheit abgeschlossen.", "Fertig"}, Texte)
        Assert.Equal("2 Korrekte", Q.Label6.Text)
        ' The single evaluation line reads timestamp|lesson|right|wrong|user|state, and Skip(1)
        ' drops the timestamp. Here that is 2 right and 1 wrong.
        Dim Zeile = File.ReadAllLines(Datei(F, "Auswertungen.ini")).Single.Split("|")
        Assert.Equal({"Zahlen", "2", "1", Environment.UserName, "Abgeschlossen"}, Zeile.Skip(1))
        ' The Diagramm form opened last shows the same two counts.
        Using D = Application.OpenForms.OfType(Of Diagramm).Last
            Assert.Equal({2, 1}, {D.Wert1, D.Wert2})
        End Using
    End Sub

    <Fact>
    Sub Abfrage_Abbrechen_SchreibtAbgebrochen()
        Dim F = NeuesForm1()
        Dim L = Lektion(F, "Zahlen", "Englisch", "one|eins")
        Wählen(F, L, Function(W) W.VtCommandButton1).Dispose()
        ' Leaving through VtZurück1 before any answer writes 0 right, 0 wrong and the state
        ' Abgebrochen.
        Klick(F.Controls.OfType(Of frmAbfrage1).First.VtZurück1)
        Assert.EndsWith("|Zahlen|0|0|" & Environment.UserName & "|Abgebrochen", File.ReadAllText(Datei(F, "Auswertungen.ini")).Trim)
    End Sub

    ''' <summary>
    ''' Each case gives the language, the correct word, the user's input and part of the expected
    ''' hint. Typing the prompt itself asks not to copy it. Case differences name capital or small
    ''' letters. Spanish el, las and una give gender and number hints, and a missing accent names
    ''' that accent. Anything else gets the general "falsch" text.
    ''' </summary>
    <Theory>
    <InlineData("Englisch", "eins", "one", "nicht abschreiben")>
    <InlineData("Englisch", "Haus", "haus", "großen Buchstaben")>
    <InlineData("Englisch", "haus", "Haus", "kleinen Buchstaben")>
    <InlineData("Englisch", "dog", "cat", "Hmm das ist leider falsch...")>
    <InlineData("Spanisch", "café", "cafe", "Akzent auf dem 'e'")>
    <InlineData("Spanisch", "el perro", "perro", "männlich. Füge also den richtigen Artikel")>
    <InlineData("Spanisch", "las casas", "casas", "weiblich, Mehrzahl")>
    <InlineData("Spanisch", "una casa", "casa", "weiblich. Füge also den richtigen unbestimmten")>
    <InlineData("Spanisch", "mesa", "mes", "Hmm das ist leider falsch...")>
    <InlineData("Französisch", "été", "ete", "'Accent aigu' auf dem 'e'")>
    <InlineData("Französisch", "fête", "fete", "'Accent circonflex'")>
    <InlineData("Französisch", "les chats", "chats", "Mehrzahl. Füge also den richtigen Artikel")>
    Sub Abfrage_FehlerhinweisPasstZumFehler(Sprache As String, Richtig As String, Eingabe As String, Hinweis As String)
        Dim F = NeuesForm1()
        Dim L = Lektion(F, "Wort", Sprache, "one|" & Richtig)
        Using Q As New frmAbfrage1 With {.Lektion = L}
            Q.Show()
            Q.TextBox1.Text = Eingabe
            Q.Button1.PerformClick()
            Assert.Contains(Hinweis, Q.Label_Fehlerart.Text)
        End Using
    End Sub

    ''' <summary>
    ''' FirstDifference returns the zero-based index of the first differing character. When one word
    ''' is a prefix of the other, it returns the shorter length: casa/cosa gives 1, mes/mesa gives
    ''' 3, and casa/casa gives 4.
    ''' </summary>
    <Fact>
    Sub FirstDifference_ErsteAbweichungOderKürzesteLänge()
        Using Q As New frmAbfrage1
            Assert.Equal(1, Q.FirstDifference("casa", "cosa"))
            Assert.Equal(3, Q.FirstDifference("mes", "mesa"))
            Assert.Equal(4, Q.FirstDifference("casa", "casa"))
        End Using
    End Sub

    <Fact>
    Sub Vokabelkärtchen_BlättertDurchDieLektion()
        Dim F = NeuesForm1()
        Dim L = Lektion(F, "Obst", "Englisch", "apple|Apfel", "pear|Birne", "plum|Pflaume")
        Wählen(F, L, Function(W) W.VtCommandButton2).Dispose()
        Dim K = Application.OpenForms.OfType(Of Vokabelkärtchen).Single
        ' The card shows the front word and its position. Clicking Label1 flips it to the
        ' translation, and Button1 moves to the next card.
        Assert.Equal({"apple", "Karte 1 von 3"}, {K.Label1.Text, K.Label2.Text})
        Klick(K.Label1)
        Assert.Equal("Apfel", K.Label1.Text)
        K.Button1.PerformClick()
        K.Button1.PerformClick()
        Assert.Equal({"plum", "Karte 3 von 3"}, {K.Label1.Text, K.Label2.Text})
        ' Pressing Button1 on the last card shows one message and closes the card form.
        Assert.Equal({"Du hast alle Karten dieser Lektion durchgearbeitet."}, Meldungen(Sub() K.Button1.PerformClick()))
        Assert.True(K.IsDisposed)

        Dim Leer = Lektion(F, "Leer", "Englisch")
        ' A lesson without words shows a message instead of opening cards.
        Assert.Equal({"Diese Lektion enthält noch keine Vokabeln."}, Meldungen(Sub() Wählen(F, Leer, Function(W) W.VtCommandButton2).Dispose()))
    End Sub

    <Fact>
    Sub Memory_PaareVerschwindenFalscheWerdenUmgedreht()
        Dim F = NeuesForm1()
        Dim L = Lektion(F, "Tiere", "Englisch", "dog|Hund", "cat|Katze")
        Wählen(F, L, Function(W) W.VtCommandButton3).Dispose()
        Dim M = F.Controls.OfType(Of Memory).First
        Dim Karten = M.Controls.OfType(Of VTMemorykärtchen).ToList
        ' The cards receive their texts after being shown, so events are pumped until no card text
        ' is empty.
        Do
            Application.DoEvents()
        Loop While Karten.Any(Function(K) K.Text = "")
        ' Two cards are a pair when M.Liste holds A|B in either order.
        Dim Passt = Function(A As Control, B As Control) M.Liste.Any(Function(Z) Z = A.Text & "|" & B.Text OrElse Z = B.Text & "|" & A.Text)

        Dim Erste = Karten(0)
        Dim Falsche = Karten.Skip(1).First(Function(K) Not Passt(Erste, K))
        Klick(Erste)
        Klick(Falsche)
        ' A wrong pair removes nothing and leaves 12 controls. Clicking Erste again selects it
        ' anew, and AktuellesItem holds its text.
        Assert.Equal(12, M.Controls.Count)
        Klick(Erste)
        Assert.Equal(Erste.Text, M.AktuellesItem)
        Klick(Erste)
        Klick(Karten.Skip(1).First(Function(K) Passt(Erste, K)))
        ' A matching pair removes both cards, so 12 controls become 10.
        Assert.Equal(10, M.Controls.Count)

        ' Pairs are matched until no cards remain, and the win message appears exactly once.
        Dim Texte = Meldungen(Sub()
                                  Do While M.Controls.Count > 0
                                      Dim A = M.Controls.OfType(Of VTMemorykärtchen).First
                                      Dim B = M.Controls.OfType(Of VTMemorykärtchen).Skip(1).First(Function(K) Passt(A, K))
                                      Klick(A)
                                      Klick(B)
                                  Loop
                              End Sub)
        Assert.Equal({"Du hast gewonnen"}, Texte)
    End Sub

    <Fact>
    Sub Auswertungen_ProzenteUndLöschen()
        Dim F = NeuesForm1()
        ' A has 7 right and 3 wrong, giving 70. C has 2 right and 1 wrong, 66.7 percent, shown as
        ' 67. The aborted B appears in the list box but not in the chart. Chart descriptions are
        ' name#date without the time.
        File.WriteAllLines(Datei(F, "Auswertungen.ini"), {"1.1.2026 10:00:00|A|7|3|u|Abgeschlossen", "2.1.2026 10:00:00|B|0|0|u|Abgebrochen", "3.1.2026 10:00:00|C|2|1|u|Abgeschlossen"})
        F.TabControl1.SelectedIndex = 4
        Assert.Equal(3, F.VtAuswertungslistbox1.Items.Count)
        Assert.Equal("70|67", F.Diagramm21.Liste)
        Assert.Equal("A#1.1.2026|C#3.1.2026", F.Diagramm21.ListeBeschreibung)
        F.VtVerticalTabControl1.SelectedTab = F.TabPage8
        ' Button2 on TabPage8 deletes Auswertungen.ini and returns TabControl1 to tab 0.
        F.Button2.PerformClick()
        Assert.False(File.Exists(Datei(F, "Auswertungen.ini")))
        Assert.Equal(0, F.TabControl1.SelectedIndex)
    End Sub

    <Fact>
    Sub Diagramme_UndListenZeichnenOhneDaten()
        ' With no data at all, the diagram, the vertical tab control and the list must still draw
        ' without throwing.
        Using Bild As New Bitmap(300, 200), G = Graphics.FromImage(Bild),
              D As New Diagramm2 With {.Size = Bild.Size}, Reiter As New VTVerticalTabControl, Liste As New VTOListBox
            Auslösen(D, "OnPaint", New PaintEventArgs(G, D.ClientRectangle))
            Auslösen(Reiter, "OnPaint", New PaintEventArgs(G, Reiter.ClientRectangle))
            ' An empty list draws its placeholder with index -1.
            Auslösen(Liste, "OnDrawItem", New DrawItemEventArgs(G, Liste.Font, New Rectangle(0, 0, 300, 60), -1, DrawItemState.None))
        End Using
    End Sub

    <Fact>
    Sub CreatePieChart_RingAusRichtigenUndFalschen()
        Dim Bild As Bitmap = Module1.CreatePieChart(3, 1, New Size(1002, 1002), Color.White)
        ' Richtige run clockwise from 0° (right) to 268°, Falsche from 270° to 358°; the 2° gaps
        ' and the centre are background.
        Assert.Equal(Color.Green.ToArgb, Bild.GetPixel(500, 900).ToArgb)
        Assert.Equal(Color.Red.ToArgb, Bild.GetPixel(800, 200).ToArgb)
        Assert.Equal(Color.White.ToArgb, Bild.GetPixel(493, 100).ToArgb)
        Assert.Equal(Color.White.ToArgb, Bild.GetPixel(899, 493).ToArgb)
        Assert.Equal(Color.White.ToArgb, Bild.GetPixel(500, 500).ToArgb)
        ' With zero right and zero wrong, nothing is drawn, and the pixel stays fully transparent
        ' rather than taking the background colour.
        Dim Leer As Bitmap = Module1.CreatePieChart(0, 0, New Size(102, 102), Color.White)
        Assert.Equal(0, Leer.GetPixel(50, 90).A)
    End Sub

    <Fact>
    Sub DunklereFarbe_ZiehtFünfzigAbWoMöglich()
        ' Fifty is subtracted only from channels of at least 50. So (120, 30, 200) becomes (70,
        ' 30, 150) with 30 kept, and (50, 49, 255) becomes (0, 49, 205).
        Assert.Equal(Color.FromArgb(70, 30, 150), Module1.DunklereFarbe(Color.FromArgb(120, 30, 200)))
        Assert.Equal(Color.FromArgb(0, 49, 205), Module1.DunklereFarbe(Color.FromArgb(50, 49, 255)))
    End Sub
End Class
