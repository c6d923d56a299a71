''' <summary>
''' A dialog for choosing how to study a lesson. On load it lists the titles of other open windows
''' as a hint to close them. Each of the three wired buttons opens a study form and closes the
''' dialog with OK, and Escape cancels. Memory and frmAbfrage1 are embedded in Form1 at Form1's
''' size, while Vokabelkärtchen opens as its own window.
''' </summary>
Public Class LernenWählen


    Private _Lektion As Lektion
    Public Property Lektion() As Lektion
        Get
            Return _Lektion
        End Get
        Set(ByVal value As Lektion)
            _Lektion = value
        End Set
    End Property
    Private Sub LernenWählen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub LernenWählen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Du könntest, um Ablenkung zu vermeiden noch folgende Fenster schließen: "
        Dim AllProzesse() As Process = Process.GetProcesses
        For Each Proz As Process In AllProzesse
            ' Windows without a title are skipped, as is the main form's own window.
            If Proz.MainWindowTitle <> "" And Proz.MainWindowTitle <> Form1.Text Then
                Label1.Text += "●" + Proz.MainWindowTitle
            End If
        Next

        ' The prefix is 72 characters and each entry adds a bullet plus its title, so 74 or fewer
        ' means no title was added, or only a one-character one.
        If Label1.Text.Length < 75 Then
            Label1.Text = ""
        End If
    End Sub
    Private Sub VtCommandButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtCommandButton3.Click
        Dim Memory As New Memory
        Memory.Lektion = Me.Lektion
        ' The form starts one Form1 height above the visible area of Form1.
        Memory.Location = New Point(0, -Form1.Height)
        Memory.Size = Form1.Size
        Memory.TopLevel = False
        Form1.Controls.Add(Memory)
        Memory.Show()
        Memory.BringToFront()
        Memory.Show()

        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub VtCommandButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtCommandButton2.Click
        Dim Vokabelkärtchen As New Vokabelkärtchen
        Vokabelkärtchen.Lektion = Me.Lektion
        Vokabelkärtchen.Show()
        Vokabelkärtchen.BringToFront()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub VtCommandButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtCommandButton1.Click
        Dim frm As New frmAbfrage1
        ' This takes Form1.AktuelleLektion, not this dialog's Lektion property.
        frm.Lektion = Form1.AktuelleLektion
        frm.Location = New Point(0, -Form1.Height)
        frm.Size = Form1.Size
        frm.TopLevel = False
        Form1.Controls.Add(frm)
        frm.Show()
        frm.BringToFront()
        Me.DialogResult = DialogResult.OK
    End Sub
    Private Sub VtCommandButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
