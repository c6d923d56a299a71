''' <summary>
''' Lets the user name or pick a foreign-character set, edit its characters and save them as a UTF-8
''' .ini file in the VocTrainor\Fremdzeichen folder under Form1.Dir. On load the combo box lists the
''' existing files by name, and choosing a name reads that file's first line into the text box.
''' Timer1 slides the form down to a Top of 11. Timer2 slides it off to the left and closes it, and
''' saving, Button2, VtZurück1 and Escape all start Timer2.
''' </summary>
Public Class FremdzeichenBearbeiten


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        Me.Top = Me.Top + 5
        ' Top is clamped, so a start of 9 stops at 11, not 14.
        If Me.Top >= 11 Then
            Me.Top = 11
            Timer1.Stop()
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick

        ' Each step is a twentieth of the distance to 50 px past the left edge, so the form slows
        ' but keeps moving at least 2.5 px; Left 100 and Width 300 give a step of 22.5.
        Me.Left = Me.Left - (Me.Left + Me.Width + 50) / 20
        If Me.Left < -Me.Width Then
            Timer2.Stop()
            Me.Close()
        End If

    End Sub

    Private Sub VtZurück1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VtZurück1.Click

        Timer2.Start()

    End Sub

    Private Sub ComboBox1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.GotFocus
        Try
            ToolTip1.ToolTipTitle = "Fremdzeichenordner"
            ToolTip1.Show("Benenne oder wähle einen Fremdzeichenordner (z.B.: 'Spanische Fremdzeichen')", ComboBox1, 5, ComboBox1.Height, 5000)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.GotFocus
        Try
            ToolTip1.ToolTipTitle = "Fremdzeichen"
            ToolTip1.Show("Schreib hier die Fremdzeichen der Reihe nach auf (z.B.: 'áÁéÉíÍóÓúÚñÑ')", TextBox1, 5, TextBox1.Height, 5000)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.TextChanged

        ' A name with no file keeps the current text, and only the file's first line is loaded.
        If System.IO.File.Exists(Form1.Dir + "\VocTrainor\Fremdzeichen\" + ComboBox1.Text + ".ini") Then
            Using sr As New IO.StreamReader(Form1.Dir + "\VocTrainor\Fremdzeichen\" + ComboBox1.Text + ".ini", System.Text.Encoding.UTF8)
                TextBox1.Text = sr.ReadLine
            End Using
        End If

        If Not ComboBox1.Text = "" AndAlso Not TextBox1.Text = "" Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged

        If Not ComboBox1.Text = "" AndAlso Not TextBox1.Text = "" Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click

        Timer2.Start()

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' False overwrites any existing file of that name.
        Using sw As New IO.StreamWriter(Form1.Dir + "\VocTrainor\Fremdzeichen\" + ComboBox1.Text + ".ini", False, System.Text.Encoding.UTF8)
            sw.Write(TextBox1.Text)
        End Using

        MessageBox.Show("Erfolgreich gespeichert")

        Timer2.Start()
    End Sub

    Private Sub FremdzeichenBearbeiten_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Timer2.Start()
        End If

    End Sub


    Private Sub FremdzeichenBearbeiten_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim treffer() As String = IO.Directory.GetFiles(Form1.Dir + "\VocTrainor\Fremdzeichen", "*.ini")

        For Each fremd As String In treffer
            ' Keeps the text after the last slash and before the first dot, so "a.b.ini" is listed
            ' as "a".
            ComboBox1.Items.Add(fremd.Split("\"c, "/"c).Last.Split(".").First)
        Next

    End Sub
End Class
