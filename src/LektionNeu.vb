''' <summary>
''' Dialog that collects a language, name and description for a new lesson. On load it fills the
''' language box from Sprachen.ini under Form1.Dir, one entry per line; a name passed to the
''' constructor is prefilled and locked. The three TextChanged handlers re-check on every edit that
''' all fields are non-empty before enabling the confirm button. Focus handlers show five-second
''' hints below each field and hide them once either button gets focus. Confirming rewrites
''' Sprachen.ini with any new language, adds a Lektion to Form1.Lektionen, saves and reloads the
''' lessons, selects the new entry, fires "lectionnew" and closes with OK; the other button closes
''' with Abort.
''' </summary>
Public Class LektionNeu
    Public Property Lektionsname As String = ""

    Public Sub New(Optional ByVal Name As String = "")

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Lektionsname = Name
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub ComboBox1_GotFocus(sender As Object, e As System.EventArgs) Handles ComboBox1.GotFocus
        ToolTip1.ToolTipTitle = "Sprache wählen"
        ToolTip1.Show("wähle die Sprache der Lektion" & vbCrLf & "neue Sprache einfach reinschreiben", ComboBox1, 5, ComboBox1.Height, 5000)
    End Sub

    Private Sub TextBox1_GotFocus(sender As Object, e As System.EventArgs) Handles TextBox1.GotFocus
        ToolTip1.ToolTipTitle = "Name"
        ToolTip1.Show("schreibe hier den gewünschten Namen für die Lektion", TextBox1, 5, TextBox1.Height, 5000)
    End Sub

    Private Sub TextBox2_GotFocus(sender As Object, e As System.EventArgs) Handles TextBox2.GotFocus
        ToolTip1.ToolTipTitle = "Beschreibung"
        ToolTip1.Show("beschreibe die Lektion in einigen Wörtern", TextBox2, 5, TextBox2.Height, 5000)
    End Sub
    Private Sub Button1_GotFocus(sender As Object, e As System.EventArgs) Handles Button1.GotFocus
        ToolTip1.Hide(ComboBox1)
        ToolTip1.Hide(TextBox1)
        ToolTip1.Hide(TextBox2)
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Items.Contains(ComboBox1.Text) = False Then
            ComboBox1.Items.Add(ComboBox1.Text)
            Dim SB As New System.Text.StringBuilder
            For r = 0 To ComboBox1.Items.Count - 1
                SB.AppendLine(ComboBox1.Items(r).ToString)
            Next
            IO.File.WriteAllText(Form1.Dir & "\VocTrainor\Sprachen.ini", SB.ToString)
        End If
        Dim Lek As New Lektion
        Lek.Name = TextBox1.Text
        Lek.Sprache = ComboBox1.Text
        Lek.Beschreibung = TextBox2.Text

        Form1.Lektionen.Add(Lek)
        Form1.LektionenSpeichern()
        Form1.LektionenLaden()
        Form1.TabControl1.SelectedIndex = 1
        Form1.ListBox1.SelectedItem = Lek.Name
        EventAuslösen("lectionnew")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_GotFocus(sender As Object, e As System.EventArgs) Handles Button2.GotFocus
        Button1_GotFocus(sender, e)
    End Sub

    Private Sub LektionNeu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.FileExists(Form1.Dir & "\VocTrainor\Sprachen.ini") Then
            Using Reader As New IO.StreamReader(Form1.Dir & "\VocTrainor\Sprachen.ini")
                While Reader.EndOfStream = False
                    ComboBox1.Items.Add(Reader.ReadLine)
                End While
            End Using
        End If
        If Lektionsname <> "" Then
            TextBox1.Text = Lektionsname
            TextBox1.Enabled = False
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox2.TextChanged
        If ComboBox1.Text = "" Or TextBox1.Text = "" Or TextBox2.Text = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        If ComboBox1.Text = "" Or TextBox1.Text = "" Or TextBox2.Text = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    Private Sub ComboBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.TextChanged
        If ComboBox1.Text = "" Or TextBox1.Text = "" Or TextBox2.Text = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub
End Class
