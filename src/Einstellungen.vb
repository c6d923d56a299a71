''' <summary>
''' A settings form that loads the sound, speed, internet-access and color options from My.Settings
''' into its controls and writes changes back with My.Settings.Save. Laden is the shared refresh
''' path. The Load event calls it, and both color-change branches call it after updating Farbe. It
''' redraws the speaker icon in the current color and repaints the main form's controls. The link
''' labels open other dialogs, all modally except the online-content window, which is shown
''' modeless.
''' </summary>
Public Class Einstellungen

    Private Sub Einstellungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Laden()
    End Sub

    Public Sub Laden()
        Dim KontrollstrichBrush As Brush = New SolidBrush(My.Settings.Farbe)
        Dim KontrollstrichPen As Pen = New Pen(New SolidBrush(My.Settings.Farbe))
        ' Durchgestrichen is the inverse of Sound: a struck-through speaker icon means sound is
        ' off.
        If My.Settings.Sound = True Then
            VtControl1.Durchgestrichen = False
        Else
            VtControl1.Durchgestrichen = True
        End If

        ' Index 0 stands for Schnell = True and index 1 for False, the same mapping
        ' ComboBox1_SelectedIndexChanged uses; setting SelectedIndex here can raise that handler,
        ' which then saves the value just read.
        If My.Settings.Schnell = True Then
            ComboBox1.SelectedIndex = 0
        Else
            ComboBox1.SelectedIndex = 1
        End If

        If My.Settings.Internetzugriff = True Then
            ComboBox2.SelectedIndex = 0
        Else
            ComboBox2.SelectedIndex = 1
        End If

        VtControl3.BackColor = My.Settings.Farbe


        ' The icon is drawn on a 20x20 pixel bitmap.
        Dim x As Int32 = 20
        Dim bmp As New Bitmap(x, x)
        Dim grphcs As Graphics = Graphics.FromImage(bmp)

        grphcs.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        Dim gp As New Drawing2D.GraphicsPath

        ' These six segments trace one closed speaker outline: a small box from x 0 to 3 between y
        ' 8 and 12, joined to a cone widening to x 10 from y 2 to y 18.
        gp.AddLine(3, 8, 10, 2)
        gp.AddLine(10, 2, 10, 18)
        gp.AddLine(10, 18, 3, 12)
        gp.AddLine(3, 12, 0, 12)
        gp.AddLine(0, 12, 0, 8)
        gp.AddLine(0, 8, 3, 8)

        grphcs.FillPath(KontrollstrichBrush, gp)
        ' Three strokes from x 12 to x 20 form the sound waves, angled up, level and down.
        grphcs.DrawLine(KontrollstrichPen, 12, 8, 20, 3)
        grphcs.DrawLine(KontrollstrichPen, 12, 10, 20, 10)
        grphcs.DrawLine(KontrollstrichPen, 12, 12, 20, 17)
        grphcs.Dispose()

        VtControl1.Bild = bmp

        Dim grphcs2 As Graphics = Graphics.FromImage(New Bitmap(x, x))
        grphcs2.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        grphcs2.FillEllipse(KontrollstrichBrush, New Rectangle(1, 1, 17, 17))
        grphcs2.Dispose()

        ' Repainting the form's controls, the main form's tab control and panel, and its search
        ' image makes the new Farbe visible everywhere.
        VtControl1.Invalidate()
        VtControl3.Invalidate()
        Form1.TabControl1.Invalidate()
        Form1.Panel1.Invalidate()
        Form1.ZeichnenSuchenBild()
        VtPanel1.Invalidate()
        VtPanel2.Invalidate()

    End Sub


    Private Sub VtControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtControl1.Click
        ' Sound is set to the opposite of the strike-through state, and a 500 Hz, 100 ms beep
        ' confirms switching it on.
        If VtControl1.Durchgestrichen = False Then
            My.Settings.Sound = True
            Console.Beep(500, 100)
        Else
            My.Settings.Sound = False
        End If
        My.Settings.Save()

    End Sub

    Private Sub VtLinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel1.Click
        Dim R As New Ressourcenmanager
        R.ShowDialog()
    End Sub

    Private Sub VtLinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel2.Click
        Dim R As New EventManager
        R.ShowDialog()
    End Sub

    Private Sub VtLinkLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel4.Click
        Dim R As New Importmanager
        R.ShowDialog()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Same mapping as in Laden: index 0 turns Schnell on, any other index turns it off.
        If ComboBox1.SelectedIndex = 0 Then
            My.Settings.Schnell = True
        Else
            My.Settings.Schnell = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub VtLinkLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel3.Click
        Dim A As New About
        A.ShowDialog()

    End Sub

    Private Sub VtControl3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VtControl3.MouseUp
        ' The right button picks any color through a ColorDialog; other buttons step through a
        ' fixed cycle instead.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim c As New ColorDialog
            If c.ShowDialog = Windows.Forms.DialogResult.OK Then
                VtControl3.BackColor = c.Color
                My.Settings.Farbe = c.Color
                Laden()
                If My.Settings.Sound = True Then Console.Beep(500, 100)
            End If
        Else
            ' Cycle order is Orange, Violet, PaleGreen, PaleTurquoise, PaleVioletRed,
            ' PaleGoldenrod, then the system Control color. Any color not in the list, including
            ' one picked from the dialog, restarts the cycle at Orange.
            If VtControl3.BackColor = Color.Orange Then
                VtControl3.BackColor = Color.Violet
            ElseIf VtControl3.BackColor = Color.Violet Then
                VtControl3.BackColor = Color.PaleGreen
            ElseIf VtControl3.BackColor = Color.PaleGreen Then
                VtControl3.BackColor = Color.PaleTurquoise
            ElseIf VtControl3.BackColor = Color.PaleTurquoise Then
                VtControl3.BackColor = Color.PaleVioletRed
            ElseIf VtControl3.BackColor = Color.PaleVioletRed Then
                VtControl3.BackColor = Color.PaleGoldenrod
            ElseIf VtControl3.BackColor = Color.PaleGoldenrod Then
                VtControl3.BackColor = Color.FromKnownColor(KnownColor.Control)
            Else
                VtControl3.BackColor = Color.Orange
            End If
            My.Settings.Farbe = VtControl3.BackColor
            My.Settings.Save()
            ' Laden runs after Farbe is stored, so the icon is redrawn in the color just chosen.
            Laden()
            If My.Settings.Sound = True Then Console.Beep(500, 100)
        End If
    End Sub

    Private Sub VtLinkLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel5.Click
        Dim V As New Onlineinhalte
        V.Show()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Index 0 enables internet access and index 1 disables it, matching how Laden sets
        ' ComboBox2.
        If ComboBox2.SelectedIndex = 0 Then
            My.Settings.Internetzugriff = True
        Else
            My.Settings.Internetzugriff = False
        End If
        My.Settings.Save()
    End Sub

End Class
