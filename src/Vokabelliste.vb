' Shows the vocabulary list of one lesson. On load it fills the labels from Lektion, builds the
' lesson's file path and reads that file on BackgroundWorker1, and Laden adds each line to
' ListBox1 on the form's thread. After the add dialog closes, Speichern rewrites the whole file
' from the list. PrintPage prints each entry in two columns and keeps SeitenIndex and VokabelIndex
' from one page call to the next. Lektion must be set before the form loads, because Load reads
' it.
Imports System.Drawing.Printing

Public Class Vokabelliste
    Private _Lektion As Lektion 'Ist die Lektion, die als Existenziel für alle Werte der Klasse dienen soll
    Private Pfad As String ' Enthält den Pfad
    ''' <summary>
    ''' Page counter for the printout. It is shown as SeitenIndex + 1 and raised once per printed
    ''' page.
    ''' </summary>
    Private SeitenIndex As Integer = 0
    ''' <summary>
    ''' Index of the next list entry to print. It carries over between PrintPage calls, so a new
    ''' page starts where the last one stopped.
    ''' </summary>
    Private VokabelIndex As Integer = 0
    Public Property Lektion() As Lektion
        Get
            Return _Lektion
        End Get
        Set(ByVal value As Lektion)
            _Lektion = value
        End Set
    End Property
    Private Sub Vokabelliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label7.Text = Me.Lektion.Name ' Schreibt den Namen
        Label1.Text = Me.Lektion.Sprache
        Label2.Text = Me.Lektion.Beschreibung
        ' Example: with Form1.Dir "C:\Daten" and lesson name "Englisch1", the path is
        ' "C:\Daten\VocTrainor\Lektionen\Englisch1.ini".
        Pfad = Form1.Dir & "\VocTrainor\Lektionen\" & Me.Lektion.Name & ".ini"
        ' Laden runs on the worker thread. Any exception it throws arrives in RunWorkerCompleted
        ' as e.Error.
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread: the file is read there, and each line is added to the list on
    ''' the form's thread through Invoke.
    ''' </summary>
    Public Sub Laden() ' Lädt die Werte ins Formular
        ' If the file is missing, the list simply stays empty and no error is raised.
        If My.Computer.FileSystem.FileExists(Pfad) Then
            Using Datei As New System.IO.StreamReader(Pfad)
                While (Datei.EndOfStream = False)
                    Dim Zeile As String = Datei.ReadLine()
                    ' Zeile is declared inside the loop, so each lambda captures its own line.
                    ' Invoke waits until the item is added, which keeps the file order.
                    Invoke(Sub() ListBox1.Items.Add(Zeile)) 'Fügt die Daten der ListBox hinzu
                End While
            End Using
        End If
    End Sub

    Public Sub Speichern() ' Speichert die Inhalte des Formulars in einem eindeutigen File
        Dim Text As New System.Text.StringBuilder
        For i As Integer = 0 To ListBox1.Items.Count - 1
            Text.AppendLine(ListBox1.Items(i).ToString())
        Next
        ' Each item is written as one line and the file is overwritten. Reading it back line by
        ' line gives the same items.
        System.IO.File.WriteAllText(Pfad, Text.ToString)
    End Sub

    Private Sub VtLinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel2.Click
        With New VokabelHinzufügen

            .Vokabelliste1 = Me
            ' Screen position of the bottom-left corner of VtLinkLabel2.
            .Point = Me.PointToScreen(New Point(VtLinkLabel2.Left, VtLinkLabel2.Top + VtLinkLabel2.Height))
            .ShowDialog()
            ' The file is saved after the dialog closes, whatever was done in it.
            Speichern()
            .Dispose()
        End With
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Laden()
    End Sub

    ''' <summary>
    ''' A lesson that could not be read is closed again, so Speichern cannot write the incomplete
    ''' list over its file.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Die Lektion konnte nicht geladen werden: " & e.Error.Message, "VocTrainor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    Private Sub VtLinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel1.Click
        With New LernenWählen
            .Lektion = Me.Lektion
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'Die Seite Grafik festlegen
        Dim grafik As Graphics = e.Graphics

        'Seiteneinheit
        grafik.PageUnit = GraphicsUnit.Millimeter
        ' With PageUnit set to millimetres, all positions and sizes below are in mm, for example a
        ' 20 by 20 mm icon at 20,20.
        grafik.DrawImage(My.Resources.Icon1, 20, 20, 20, 20)
        grafik.DrawString("VocTrainor", New Font("Segoe UI Light", 30), Brushes.Black, 40, 20)
        grafik.DrawString("ein Vokabeltrainer, der dir helfen soll, Sprachen zu lernen", New Font("Segoe UI Light", 15), Brushes.Black, 41, 32)
        grafik.DrawLine(New Pen(Brushes.Black, 0.5), 40, 39.75!, 190, 39.75!)
        ' Lektion Namen einfügen
        grafik.DrawString(Me.Lektion.Name, New Font("Segoe UI Light", 30), Brushes.Black, 20, 45)

        ' Welche Seite ist es auch

        grafik.DrawString("Ausdruck am: " & Now.Date.ToShortDateString, New Font("Segoe UI Light", 12), Brushes.Black, 130, 47)
        grafik.DrawString("Seite " & (SeitenIndex + 1).ToString, New Font("Segoe UI Light", 12), Brushes.Black, 130, 52)
        ' Vertical offset in mm below y = 60. Each row adds 8.
        Dim FY As Integer = 0
        If ListBox1.Items.Count > 0 Then
            ' The loop only counts rows. VokabelIndex chooses which entry is drawn.
            For Each Vokabel In ListBox1.Items
                'Fügt die Vokabeln ein

                Try
                    ' The text before the first "|" goes in the left column at x = 20, and the
                    ' text after the last "|" at x = 110. An entry without "|" appears in both
                    ' columns.
                    grafik.DrawString(ListBox1.Items(VokabelIndex).ToString.Split("|").First, New Font("Segoe UI Light", 12), Brushes.Black, 20, (60 + FY))
                    grafik.DrawString(ListBox1.Items(VokabelIndex).ToString.Split("|").Last, New Font("Segoe UI Light", 12), Brushes.Black, 110, (60 + FY))
                Catch ex As Exception

                End Try

                ' More pages are requested only while an entry remains after the current one.
                If ListBox1.Items.Count > VokabelIndex + 1 Then
                    VokabelIndex += 1
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    Exit For
                End If
                ' The page stops once FY reaches 216. That gives rows at 0, 8, … 216, which is 28
                ' rows, with the last at y = 276 mm.
                If FY + 68 >= 277 Then
                    Exit For
                Else
                    FY += 8
                End If
            Next
        Else
            ' An empty list prints a single page with this notice.
            grafik.DrawString("Keine Vokabel vorhanden", New Font("Consolas", 12), Brushes.Black, 20, 60)
        End If
        SeitenIndex += 1
        grafik = Nothing
    End Sub

    Private Sub VtLinkLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel3.Click
        Dim Druck As New Druckdialog
        Druck.Lektion = Me.Lektion
        ' The dialog gets the entries as plain strings.
        For Each Vokabel In ListBox1.Items
            Druck.Vokabeln.Add(Vokabel.ToString)
        Next
        Druck.ShowDialog()

    End Sub
End Class
