''' <summary>
''' Error dialog whose caller reads Beenden after it closes: the first button sets it and returns
''' Cancel, while the second clears it and returns OK.
''' </summary>
Public Class Fehler
    Public Property Fehlermeldung As String
    Public Property Fehlerbericht As String
    Public Property Beenden As Boolean = False
    ''' <summary>
    ''' Set Fehlermeldung and Fehlerbericht before showing; they are read only on load.
    ''' </summary>
    Private Sub Fehler_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextBox1.Text = Fehlermeldung
        ' Prefixes the report with the current time, the Windows user name and the application
        ' version, followed by a blank line.
        TextBox2.Text = DateAndTime.Now.ToString & " " + System.Environment.UserName & _
            vbNewLine & "VocTrainor " & String.Format(My.Application.Info.Version.ToString) & vbNewLine & vbNewLine & Fehlerbericht
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Beenden = True
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Beenden = False
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub VtLinkLabel1_Click(sender As Object, e As EventArgs) Handles VtLinkLabel1.Click
        ' The shell opens the system's default mail program for this mailto URI.
        Process.Start("mailto:feedback@vt-mail.example")
    End Sub
End Class
