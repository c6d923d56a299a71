''' <summary>
''' Shows the program's about window: on load it fills three labels from the assembly information,
''' and each credit link label opens a Kontakt card placed just below it. Each handler follows the
''' same order: create the card, set its properties, show it modally, then dispose it. Two other
''' labels open the program's forum thread in the browser or a changelog window.
''' </summary>
Public Class About

    Private Sub About_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = "Version: " & [String].Format(My.Application.Info.Version.ToString())
        Me.Label2.Text = My.Application.Info.Copyright
        ' The company name becomes the caption of VtLinkLabel1, whose click opens the developer's
        ' card.
        Me.VtLinkLabel1.Text = My.Application.Info.CompanyName
    End Sub

    Private Sub VtLinkLabel2_Click(sender As Object, e As System.EventArgs) Handles VtLinkLabel2.Click
        Dim k As New Kontakt()
        k.Kontaktname = "VB-Paradise"
        k.Beschreibung = "VB-Paradise ist eine große, deutschsprachige Community für Visual Basic und weitere .NET–Sprachen."
        k.Kontaktbild = My.Resources.VB_Paradise
        ' Link values hold a caption and a target joined by "|".
        k.Link2 = "zum Forum|https://www.vb-paradise.de/"
        ' Anchors the card under the label's bottom-left corner. Left and Top are form client
        ' coordinates, so they are converted to screen ones. Example: a label at (39, 190) with
        ' height 19 gives client point (39, 209).
        k.Point = Me.PointToScreen(New Point(VtLinkLabel2.Left, VtLinkLabel2.Top + VtLinkLabel2.Height))
        k.ShowDialog()
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
        ' released explicitly here.
        k.Dispose()
    End Sub

    Private Sub VtLinkLabel3_Click(sender As Object, e As System.EventArgs) Handles VtLinkLabel3.Click
        Dim k As New Kontakt()
        k.Kontaktname = "Erika Beispiel (Helferin)"
        ' vbCrLf breaks the description onto two lines on the card.
        k.Beschreibung = "Hat mitgeholfen, VocTrainor für " & vbCrLf &
        "das Französische zu optimieren."
        k.Kontaktbild = My.Resources.KontaktTrade
        k.Link = "VB-Paradise|https://community.example/index.php/User/1002"
        k.Point = Me.PointToScreen(New Point(VtLinkLabel3.Left, VtLinkLabel3.Top + VtLinkLabel3.Height))
        k.ShowDialog()
        k.Dispose()
    End Sub

    Private Sub VtLinkLabel4_Click(sender As Object, e As System.EventArgs) Handles VtLinkLabel4.Click
        Dim k As New Kontakt()
        k.Kontaktname = "Du"
        k.Beschreibung = "Danke, dass du dich für VocTrainor entschieden hast!" & vbCrLf &
        "Bitte teile dein Feedback :D"
        ' This card gets only a name, text and position, with no picture or links.
        k.Point = Me.PointToScreen(New Point(VtLinkLabel4.Left, VtLinkLabel4.Top + VtLinkLabel4.Height))
        k.ShowDialog()
        k.Dispose()
    End Sub

    Private Sub VtLinkLabel1_Click(sender As Object, e As System.EventArgs) Handles VtLinkLabel1.Click
        Dim k As New Kontakt()
        k.Kontaktname = "Max Mustermann"
        k.Beschreibung = "Max Mustermann ist der Entwickler dieser Software."
        k.Kontaktbild = My.Resources.Icon1
        k.Link = "E-Mail|mailto:max.mustermann@mail.example"
        k.Link2 = "VB-Paradise|https://community.example/index.php/User/1001"
        k.Point = Me.PointToScreen(New Point(VtLinkLabel1.Left, VtLinkLabel1.Top + VtLinkLabel1.Height))
        k.ShowDialog()
        k.Dispose()
    End Sub

    Private Sub VtLinkLabel6_Click(sender As Object, e As System.EventArgs) Handles VtLinkLabel6.Click
        ' Opens the thread's address through the shell, which normally hands it to the default
        ' browser.
        Process.Start("https://www.vb-paradise.de/index.php/Thread/110584-VocTrainor-einfacher-funktionsreicher-Vokabeltrainer/")
    End Sub

    Private Sub VtLinkLabel5_Click(sender As Object, e As System.EventArgs) Handles VtLinkLabel5.Click
        Dim c As New AboutChangelog()
        ' Modal; returns only after the changelog window closes.
        c.ShowDialog()
        ' Disposed for the same reason as the contact cards.
        c.Dispose()
    End Sub
End Class
