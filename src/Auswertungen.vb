' Reads Auswertungen.ini under Form1.Dir. Each line of that file holds pipe-separated fields: a
' date-time first, a lesson name second, and counts of right and wrong answers third and fourth.
' Loading fills a detail list, a line chart of percent correct (one overall series plus one series
' per lesson), and a second chart that counts entries per lesson. The buttons print the current
' tab through Druckdialog, save it as a PNG, and delete or open the file. The switcher moves
' between this window and a maximized modal copy of the form.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Auswertungen
    Private Sub Auswertungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Every read and file operation in this form uses this same path under Form1.Dir.
        Dim Auswertungen As String = Form1.Dir & "\VocTrainor\Auswertungen.ini"

        If File.Exists(Auswertungen) Then
            Label1.Text = "Lerne noch mehr, um noch erfolgreicher zu sein!"
            Dim Vorhanden As Integer = 0
            Dim Heute As Integer = 0
            For Each line In File.ReadLines(Auswertungen)
                'Label mit Anzahl der Auswertungen wird erhöht
                Vorhanden = Vorhanden + 1

                'Vergleichen, ob eine Auswertung von Heute dabei ist
                If Now.ToString().Split(" "c).First = line.Split("|"c)(0).Split(" "c).First Then
                    ' Only the date part is compared: both Now and the first field are cut at
                    ' their first space, so the file's date text must match the current culture's
                    ' format for a hit.
                    Heute += 1
                End If

                'Zeilen im Detailfenster hinzufügen   
                VtAuswertungslistbox1.Items.Add(line)
                ' Every row fits, so TabPage2 scrolls instead of the list box.
                VtAuswertungslistbox1.Height = VtAuswertungslistbox1.Items.Count * VtAuswertungslistbox1.ItemHeight

                'Series auf der ersten Chart hinzufügen im Falle, dass es  die Lektion noch nicht gab
                Dim included As Boolean = False
                ' Series are keyed by the lesson name, so each lesson gets exactly one series no
                ' matter how many lines it has.
                For Each serie In Chart1.Series
                    If serie.Name = line.Split("|"c)(1) Then included = True
                Next
                If included = False Then
                    Dim newserie As New Series
                    newserie.Name = line.Split("|"c)(1)
                    newserie.ChartType = DataVisualization.Charting.SeriesChartType.Line
                    newserie.ChartArea = "ChartArea1"
                    newserie.BorderWidth = 5
                    newserie.LegendToolTip = "Lernerfolg der Lektion " & line.Split("|"c)(1)
                    Chart1.Series.Add(newserie)
                End If

                'Daten schreiben
                Dim Rs As Integer = CInt(line.Split("|"c)(2))
                Dim Fs As Integer = CInt(line.Split("|"c)(3))
                ' A line with zero right and zero wrong answers would divide by zero, so it is
                ' plotted as 1 instead.
                If Rs + Fs = 0 Then
                    Chart1.Series("Series1").Points.Add(1)
                    Chart1.Series(line.Split("|"c)(1)).Points.Add(1)
                Else
                    ' Percent correct, for example Rs=3 and Fs=1 gives 100/4*3 = 75 (CInt rounds
                    ' the Double). Every line adds a point to Series1 and to its lesson's series,
                    ' so Series1 traces all entries in file order.
                    Chart1.Series("Series1").Points.Add(CInt(100 / (Rs + Fs) * Rs))
                    Chart1.Series(line.Split("|"c)(1)).Points.Add(CInt(100 / (Rs + Fs) * Rs))
                End If
            Next

            'Daten für Diagramm zwei
            Dim Liste As New List(Of String)
            ' The file is read a second time to collect the distinct lesson names in first-seen
            ' order.
            For Each d In File.ReadLines(Auswertungen)
                If Liste.Contains(d.Split("|"c)(1)) Then
                Else
                    Liste.Add(d.Split("|"c)(1))
                End If
            Next

            For Each lect In Liste
                Dim x As Integer = 0
                ' Each lesson triggers a full reread to count its lines, so the file is read once
                ' more per distinct lesson.
                For Each d In File.ReadLines(Auswertungen)
                    If d.Split("|"c)(1) = lect Then
                        x = x + 1
                    End If
                Next
                ' The count appears in the label as well as the value, e.g. "Lektion 1 - 3" with y
                ' = 3.
                Chart2.Series("Series1").Points.AddXY(lect & " - " & x, x)
            Next

            ' Vorhanden counts every line in the file, and Heute counts only the lines whose date
            ' matches today.
            Label4.Text = Vorhanden.ToString()
            Label5.Text = Heute.ToString()
        Else
            Label1.Text = "Es sind keine Auswertungen vorhanden. Lerne jetzt!"
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Tab 1 is printed as the list's text lines. Tab 2 is printed as an image of Chart1. Other
        ' tabs print nothing.
        If VtVerticalTabControl1.SelectedIndex = 1 Then
            'AuswertungsDetails drucken
            Dim d As New Druckdialog
            Dim bmp As New Bitmap(VtAuswertungslistbox1.Width, VtAuswertungslistbox1.Height)
            VtAuswertungslistbox1.DrawToBitmap(bmp, New Rectangle(0, 0, VtAuswertungslistbox1.Width, VtAuswertungslistbox1.Height))

            'Listbox lesen
            For Each auswertung In VtAuswertungslistbox1.Items
                d.Liste.Add(auswertung.ToString)
            Next

            'DruckArt übergeben
            d.DruckArt = "AuswertungListe"
            d.ShowDialog()
        ElseIf VtVerticalTabControl1.SelectedIndex = 2 Then
            'Chart drucken
            Dim d As New Druckdialog
            Dim bmp As New Bitmap(Chart1.Width, Chart1.Height)
            Chart1.DrawToBitmap(bmp, New Rectangle(0, 0, Chart1.Width, Chart1.Height))
            d.Bild = bmp
            d.DruckArt = "Auswertung"
            d.ShowDialog()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Diagramm als Bild speichern
        Dim bmp As New Bitmap(VtVerticalTabControl1.SelectedTab.Width, VtVerticalTabControl1.SelectedTab.Height)
        ' Whichever tab is selected is captured, so the PNG can show the list or either chart.
        VtVerticalTabControl1.SelectedTab.DrawToBitmap(bmp, New Rectangle(0, 0, VtVerticalTabControl1.SelectedTab.Width, VtVerticalTabControl1.SelectedTab.Height))

        With New SaveFileDialog()
            .Filter = "PNG|*.png"
            .FileName = "VocTrainor Auswertung"
            If .ShowDialog() = DialogResult.OK Then
                bmp.Save(.FileName)
            End If
            ' The dialog and the bitmap are disposed in every case, whether the user saves or
            ' cancels.
            .Dispose()
        End With
        bmp.Dispose()
    End Sub

    Private Sub Chart2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart2.DoubleClick
        ' Both charts share this handler logic, turning the switcher off and forcing it to
        ' repaint.
        VtSwitcher1.Checked = False
        VtSwitcher1.Invalidate()
    End Sub

    Private Sub Chart1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.DoubleClick
        VtSwitcher1.Checked = False
        VtSwitcher1.Invalidate()
    End Sub

    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Chart2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub VtLinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel1.Click
        Form1.TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' In a normal window, this opens a maximized modal copy on the same tab with its switcher on,
    ''' and turns this form's switch off. In a maximized window, the switch closes the form, which
    ''' returns control to the caller's ShowDialog, and that caller then disposes the copy.
    ''' </summary>
    Private Sub VtSwitcher1_CheckedChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtSwitcher1.CheckedChange
        If Me.WindowState = FormWindowState.Normal Then
            With New Auswertungen()
                .WindowState = FormWindowState.Maximized
                .VtSwitcher1.Checked = True
                VtSwitcher1.Checked = False
                .VtVerticalTabControl1.SelectedIndex = VtVerticalTabControl1.SelectedIndex
                .ShowDialog()
                .Dispose()
            End With
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim dr As DialogResult = MessageBox.Show("Sollen alle Auswertungen gelöscht werden?", "Auswertungen löschen", MessageBoxButtons.YesNoCancel)
        ' Only Yes deletes the file; No and Cancel both leave it alone. The data already loaded
        ' stays visible until the form is reopened.
        If dr = DialogResult.Yes Then
            File.Delete(Form1.Dir & "\VocTrainor\Auswertungen.ini")
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        With New RessourcenManager1()
            ' The folder path is passed here, not the .ini file.
            .Pfad = Form1.Dir & "\VocTrainor\Auswertungen"
            .ShowDialog()
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The file opens with whatever program the shell associates with .ini files.
        System.Diagnostics.Process.Start(Form1.Dir & "\VocTrainor\Auswertungen.ini")
    End Sub

    Private Sub Auswertungen_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyClass.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
