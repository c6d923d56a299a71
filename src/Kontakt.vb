''' <summary>
''' Shows one contact's name, description, picture and two links. The caller must set the properties
''' before the form loads, because Load copies them into the controls only once. The button closes
''' the form with OK.
''' </summary>
Public Class Kontakt

    Public Property Kontaktname As String = ""
    Public Property Beschreibung As String = ""
    Public Property Kontaktbild As Image
    Public Property Link As String = ""
    Public Property Link2 As String = ""


    Private Sub Kontakt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label3.Text = Kontaktname
        Label2.Text = Beschreibung
        ' Each link value is read as "caption|target": the part before the first pipe becomes the
        ' label text, and the part after the last pipe becomes the tooltip and is opened by
        ' Process.Start on click. Without a pipe, both parts are the whole string.
        VtLinkLabel1.Text = Link.Split("|").First
        ToolTip1.SetToolTip(VtLinkLabel1, Link.Split("|").Last)

        VtLinkLabel2.Text = Link2.Split("|").First
        ToolTip1.SetToolTip(VtLinkLabel2, Link2.Split("|").Last)

        If Kontaktbild IsNot Nothing Then PictureBox1.Image = Kontaktbild

    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub VtLinkLabel1_Click(sender As System.Object, e As System.EventArgs) Handles VtLinkLabel1.Click
        Process.Start(Link.Split("|").Last)
    End Sub

    Private Sub VtLinkLabel2_Click(sender As System.Object, e As System.EventArgs) Handles VtLinkLabel2.Click
        Process.Start(Link2.Split("|").Last)
    End Sub

End Class
