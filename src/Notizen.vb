' Runs a notes form: Laden fills the rich text box from Notizen.ini under Form1.Dir and shows it,
' every text change writes the whole text back to that file, and the back button hides the box
' again. While typing, a line starting with a bare "-" becomes a "● " bullet, and Enter on a
' bullet line starts a new bullet.
Imports System.IO

Public Class Notizen

    Private Sub Notizen_BackColorChanged(sender As System.Object, e As System.EventArgs) Handles Me.BackColorChanged
        ' Reuses the load handler so a colour change also recolours the label and button and puts
        ' the caret back at the end.
        Notizen_Load(sender, e)
    End Sub

    Private Sub Notizen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Farbe
        Label1.BackColor = DunklereFarbe(My.Settings.Farbe)
        VtZurück1.BackColor = DunklereFarbe(My.Settings.Farbe)
        RichTextBox1.SelectionStart = RichTextBox1.TextLength
        RichTextBox1.Focus()
    End Sub

    Private Sub VtZurück1_Click(sender As System.Object, e As System.EventArgs) Handles VtZurück1.Click
        Form1.Notizen(False)
        RichTextBox1.Visible = False
    End Sub

    Private Sub RichTextBox1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        If e.KeyCode = Keys.Return AndAlso RichTextBox1.TextLength > 0 Then
            If RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).StartsWith("● ") Then
                e.SuppressKeyPress = True
                Dim pos = RichTextBox1.SelectionStart
                ' Reassigning Text raises TextChanged, so this edit is saved immediately; pos + 3
                ' counts the break as one character plus the two of "● ".
                RichTextBox1.Text = RichTextBox1.Text.Substring(0, RichTextBox1.SelectionStart) + vbNewLine + "● " + RichTextBox1.Text.Substring(RichTextBox1.SelectionStart)
                RichTextBox1.SelectionStart = pos + 3
            End If
        End If
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox1.TextChanged
        ' Mono raises TextChanged while InitializeComponent sets the text, before Form1 exists.
        If Not RichTextBox1.IsHandleCreated Then Exit Sub
        If RichTextBox1.TextLength > 0 Then
            ' The "- " exclusion leaves dashes followed by a space alone, e.g. "-abc" converts but
            ' "- abc" stays.
            If RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).StartsWith("-") And Not RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).StartsWith("- ") Then
                Dim pos = RichTextBox1.SelectionStart
                ' Replaces the single "-" with the two characters "● ", so the caret moves one
                ' place right; the result no longer starts with "-", so the rewrite does not
                ' repeat.
                RichTextBox1.Text = RichTextBox1.Text.Substring(0, RichTextBox1.GetFirstCharIndexFromLine(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart))) + "● " + RichTextBox1.Text.Substring(RichTextBox1.GetFirstCharIndexFromLine(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)) + 1)
                RichTextBox1.SelectionStart = pos + 1
            End If
        End If

        File.WriteAllText(Form1.Dir + "\VocTrainor\Notizen.ini", RichTextBox1.Text)
    End Sub

    Public Sub Laden()
        If File.Exists(Form1.Dir + "\VocTrainor\Notizen.ini") Then
            RichTextBox1.Text = File.ReadAllText(Form1.Dir + "\VocTrainor\Notizen.ini")
        End If
        ' A missing or empty file falls back to the placeholder text.
        If RichTextBox1.Text = "" Then
            RichTextBox1.Text = "Hier kannst du deine persönlichen Notizen verwalten"
        End If
        RichTextBox1.Visible = True
    End Sub

    Private Sub Notizen_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Places both controls at a tenth of the height minus 40, e.g. height 600 gives Top 20.
        Label1.Top = (-40) + CInt(Me.Height / 10)
        VtZurück1.Top = (-40) + CInt(Me.Height / 10)
    End Sub
End Class
