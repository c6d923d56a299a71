''' <summary>
''' Lädt eine eigene Lektion hoch: "Uploader,Sprache,Beschreibung", ein Zeilenumbruch, dann die Zeilen der Lektion.
''' </summary>
Public Class OnlineinhalteUpload
    ''' <summary>
    ''' Lists every lesson name from Form1.Lektionen in list order and preselects the first. With no
    ''' lessons the box stays empty, and Button1 then does nothing.
    ''' </summary>
    Private Sub OnlineinhalteUpload_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        For Each L As Lektion In Form1.Lektionen
            ComboBox1.Items.Add(L.Name)
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If ComboBox1.SelectedIndex < 0 Then Exit Sub
        ' First throws if no lesson's name equals ComboBox1.Text. With duplicate names, the first
        ' match is uploaded.
        Dim L As Lektion = Form1.Lektionen.First(Function(X) X.Name = ComboBox1.Text)
        Dim Pfad As String = Form1.Dir & "\VocTrainor\Lektionen\" & L.Name & ".ini"
        Dim Daten As String = Environment.UserName & "," & L.Sprache & "," & L.Beschreibung & vbNewLine
        ' If the lesson file does not exist, only the header line is sent.
        If IO.File.Exists(Pfad) Then Daten &= IO.File.ReadAllText(Pfad)
        ' WRequest setzt die Werte unverändert in die Adresse ein.
        MessageBox.Show(Onlineinhalte.WRequest("upload", Uri.EscapeDataString(L.Name), Uri.EscapeDataString(Daten)))
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub
End Class
