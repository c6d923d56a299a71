' Print dialog form that draws one of three layouts onto millimetre-based pages: a lesson's
' vocabulary pairs, a single evaluation image, or a list of evaluation records with small pie
' charts. Load picks the heading and fills the printer list. PrintPage draws a shared header and
' then one page of content. It carries its position between pages in the index fields, so each
' call resumes where the previous page stopped. Button1 rewinds those indices before printing, and
' the other handlers adjust printer, duplex, copies and preview zoom.
Imports System.Drawing.Printing
Public Class Druckdialog
    Public Property Lektion As Lektion
    Public Property Vokabeln As New List(Of String)
    ''' <summary>
    ''' Expected values are "Lektion", "Auswertung" and "AuswertungListe"; any other value prints
    ''' only the header.
    ''' </summary>
    Public Property DruckArt As String = "Lektion"
    Public Property Überschrift As String = "<Überschrift>"
    Public Property Liste As New List(Of String)
    ''' <summary>
    ''' Position in Liste that persists across PrintPage calls, so the next page starts at the first
    ''' undrawn entry.
    ''' </summary>
    Dim ListeIndex As Integer = 0
    Public Property Bild As Image
    Private Sub Druckdialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PrintPreviewControl1.BackColor = My.Settings.Farbe

        ' With "Lektion" the Lektion property must be set beforehand. Both "Auswertung" and
        ' "AuswertungListe" match StartsWith and share the same title.
        If DruckArt = "Lektion" Then
            PrintDocument1.DocumentName = Lektion.Name
            Label2.Text = Lektion.Name
            Überschrift = Lektion.Name
        ElseIf DruckArt.StartsWith("Auswertung") Then
            PrintDocument1.DocumentName = "Auswertung"
            Label2.Text = "Auswertung"
            Überschrift = "Auswertung"
        End If
        For Each Drucker In PrinterSettings.InstalledPrinters
            ComboBox1.Items.Add(Drucker)
        Next
        ComboBox1.Text = PrintDocument1.PrinterSettings.PrinterName
    End Sub

    ''' <summary>
    ''' SeitenIndex counts finished pages for the "Seite" label and preview rows, and VokabelIndex
    ''' is the next vocabulary entry to draw.
    ''' </summary>
    Dim SeitenIndex As Integer = 0
    Dim VokabelIndex As Integer = 0

    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        g.PageUnit = GraphicsUnit.Millimeter 'weil pageunit pixel hier im global
        'Logo & sprüchlein
        g.DrawImage(My.Resources.Icon1, 20, 20, 20, 20)
        g.DrawString("VocTrainor", New Font("Segoe UI Light", 30), Brushes.Black, 40, 20)
        g.DrawString("ein Vokabeltrainer, der dir helfen soll, Sprachen zu lernen", New Font("Segoe UI Light", 15), Brushes.Black, 41, 32)
        g.DrawLine(New Pen(Brushes.Black, 0.5), 40, 39.75F, 190, 39.75F)
        g.DrawString("Ausdruck am: " & Now.Date.ToShortDateString, New Font("Segoe UI Light", 12), Brushes.Black, 130, 47)
        g.DrawString("Seite " & (SeitenIndex + 1).ToString, New Font("Segoe UI Light", 12), Brushes.Black, 130, 52)
        g.DrawString(Überschrift, New Font("Segoe UI Light", 30), Brushes.Black, 20, 45)
        If DruckArt = "Lektion" Then
            'Inhalt
            If Vokabeln.Count > 0 Then
                ' Rows start at 60 mm and step 8 mm. The height check stops after the row at
                ' offset 216 because 60+8+216 = 284 ≥ 277, which gives 28 rows per page.
                Dim zeilenabstand As Integer = 0
                For Each Vokabel In Vokabeln
                    Try  'weil fehler wenn null (leere zeile oder so)
                        ' Text before the first "|" goes in the left column and text after the
                        ' last "|" goes at 110 mm. An entry without "|" shows the same text in
                        ' both columns.
                        g.DrawString(Vokabeln(VokabelIndex).ToString.Split("|").First, New Font("Segoe UI Light", 12), Brushes.Black, 20, 60 + zeilenabstand)
                        g.DrawString(Vokabeln(VokabelIndex).ToString.Split("|").Last, New Font("Segoe UI Light", 12), Brushes.Black, 110, 60 + zeilenabstand)
                    Catch ex As Exception
                    End Try

                    ' The index advances before the height check, so when the page fills it
                    ' already points at the first entry of the next page.
                    If Vokabeln.Count > VokabelIndex + 1 Then
                        VokabelIndex += 1
                        e.HasMorePages = True
                    Else
                        e.HasMorePages = False
                        Exit For
                    End If
                    ' On later pages the For Each starts over, but the index does not, so the Else
                    ' branch ends the loop once the final entry is drawn.
                    If 60 + 8 + zeilenabstand >= 277 Then
                        Exit For
                    End If
                    zeilenabstand += 8


                Next

            Else
                g.DrawString("Keine Vokabel vorhanden", New Font("Consolas", 12), Brushes.Black, 20, 60)
            End If
        ElseIf DruckArt = "Auswertung" Then
            g.DrawImage(Bild, 20, 60)
        ElseIf DruckArt = "AuswertungListe" Then
            Dim zeilenabstand As Integer = 0
            ' Each record is "|"-separated: field 1 is the lesson name, fields 2 and 3 are the
            ' correct and wrong counts, and fields 0, 4 and 5 are combined into one text line.
            For Each Vokabel In Liste
                ' A record that throws partway, for example one with too few fields, stays partly
                ' drawn and the index still advances past it.
                Try  'weil fehler wenn null (leere zeile oder so)
                    g.DrawLine(New Pen(Brushes.Black, 0.1), 20, 60 + zeilenabstand, 190, 60 + zeilenabstand)
                    g.DrawString(Liste(ListeIndex).Split("|")(1), New Font(Me.Font.FontFamily, 12, FontStyle.Bold), New SolidBrush(Color.Black), New Point(20, 60 + zeilenabstand))
                    ' Matches the record's name against Form1.Lektionen to print that lesson's
                    ' description and language beneath the name.
                    For Each l As Lektion In Form1.Lektionen
                        If l.Name = Liste(ListeIndex).Split("|")(1) Then
                            g.DrawString(l.Beschreibung, New Font(Me.Font.FontFamily, 9), New SolidBrush(Color.Black), New Point(20, 60 + zeilenabstand + 5))
                            g.DrawString(l.Sprache, New Font(Me.Font.FontFamily, 9), New SolidBrush(Color.Black), New Point(20, 60 + zeilenabstand + 10))
                        End If
                    Next
                    g.DrawString(Liste(ListeIndex).Split("|")(5) & " am " & Liste(ListeIndex).Split("|")(0) & " von " & Liste(ListeIndex).Split("|")(4), New Font(Me.Font.FontFamily, 9), New SolidBrush(Color.Black), New Point(20, 60 + zeilenabstand + 25))
                    ' The chart is rendered at 150×150 and scaled into a 20×20 mm box to the right
                    ' of the legend.
                    g.DrawImage(CreatePieChart(CInt(Liste(ListeIndex).Split("|")(2)), CInt(Liste(ListeIndex).Split("|")(3)), New Size(150, 150), Color.White), 130, 60 + zeilenabstand + 5, 20, 20)
                    g.FillRectangle(Brushes.Green, New Rectangle(100, 60 + zeilenabstand + 10, 4, 4))
                    g.DrawString("Korrekte: " & Liste(ListeIndex).Split("|")(2), New Font(Me.Font.FontFamily, 9), New SolidBrush(Color.Black), New Point(105, 60 + zeilenabstand + 10))
                    g.FillRectangle(Brushes.Red, New Rectangle(100, 60 + zeilenabstand + 15, 4, 4))
                    g.DrawString("Falsche: " & Liste(ListeIndex).Split("|")(3), New Font(Me.Font.FontFamily, 9), New SolidBrush(Color.Black), New Point(105, 60 + zeilenabstand + 15))
                Catch ex As Exception
                End Try

                If Liste.Count > ListeIndex + 1 Then
                    ListeIndex += 1
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    Exit For
                End If
                ' Records step 30 mm, and the loop stops after offset 180 because 60+40+180 = 280
                ' ≥ 277, so seven records fit on a page.
                If 60 + 40 + zeilenabstand >= 277 Then
                    Exit For
                End If
                zeilenabstand += 30

            Next
        End If
        SeitenIndex += 1
        ' Showing one preview row per rendered page stacks all pages of the document vertically.
        PrintPreviewControl1.Rows = SeitenIndex
        g = Nothing
    End Sub
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        ' PrintPage continues from these counters, so a preview pass would otherwise leave them at
        ' the end and print nothing new.
        VokabelIndex = 0
        SeitenIndex = 0
        ListeIndex = 0
        ' Mono's preview leaves its preview controller on the document; print to the printer again.
        PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
        PrintDocument1.Print()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        PrintDocument1.PrinterSettings.PrinterName = ComboBox1.SelectedItem.ToString
        ' IsValid reports whether the chosen name matches an installed printer.
        If PrintDocument1.PrinterSettings.IsValid Then
            Label5.Text = "Bereit"
        Else
            Label5.Text = "Offline"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' If the printer cannot duplex, the box is forced back to unchecked. The event that this
        ' raises goes through the Else branch again and changes nothing more.
        If PrintDocument1.PrinterSettings.CanDuplex AndAlso CheckBox1.Checked Then
            PrintDocument1.PrinterSettings.Duplex = Duplex.Horizontal
        Else
            PrintDocument1.PrinterSettings.Duplex = Duplex.Simplex
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        PrintDocument1.PrinterSettings.Copies = Convert.ToInt16(NumericUpDown1.Value)
    End Sub

    Private Sub PrintPreviewControl1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PrintPreviewControl1.MouseMove
        Panel1.Visible = True
    End Sub

    Private Sub TrackBar1_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar1.Scroll
        ' AutoZoom is cleared first so a manual Zoom value takes effect.
        PrintPreviewControl1.AutoZoom = False
        If TrackBar1.Value = 0 Then
            Label6.Text = "AutoZoom"
            PrintPreviewControl1.AutoZoom = True
        ElseIf TrackBar1.Value < 5 Then
            Label6.Text = "Verkleinert"
            PrintPreviewControl1.Zoom = 0.2 * TrackBar1.Value
        ElseIf TrackBar1.Value = 5 Then
            Label6.Text = "Original"
            PrintPreviewControl1.Zoom = 1
        ElseIf TrackBar1.Value > 5 Then
            Label6.Text = "Vergrößert"
            PrintPreviewControl1.Zoom = TrackBar1.Value - 4
        End If

    End Sub
End Class
