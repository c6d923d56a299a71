''' <summary>
''' Builds a character picker from every .ini file in the VocTrainor\Fremdzeichen folder under
''' Form1.Dir. Each file gets its own tab page, and its characters are also collected on TabPage1
''' under a label with the file's name. Clicking a Fremdzeichenbutton stores its character in
''' Zeichen. Button2 then copies Zeichen to the clipboard and closes with OK, Button1 closes with
''' Abort, and Button3 embeds an editor form.
''' </summary>
Public Class Fremdzeichen
    ''' <summary>
    ''' Holds the character last picked by a Fremdzeichenbutton; it stays a space until one is
    ''' clicked.
    ''' </summary>
    Public Property Zeichen As Char = " "c

    Private Sub Fremdzeichen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim loc As New Point(10, 10)
        For Each datei As String In IO.Directory.GetFiles(Form1.Dir & "\VocTrainor\Fremdzeichen", "*.ini")
            Dim Page As TabPage = New TabPage
            Page.AutoScroll = True
            Page.AutoScrollMargin = New Size(10, 10)
            ' Keeps the file name before its first dot, so "...\Latein.ini" gives "Latein" and
            ' "a.b.ini" gives "a".
            Page.Text = datei.Split("\"c, "/"c).Last.Split("."c).First
            Page.BackColor = Color.White

            ' The per-page cursor starts at y 40, below that page's name label. The TabPage1
            ' cursor only resets X, so its groups stack downward across files.
            Dim loc1 As New Point(10, 40)
            loc.X = 10


            'Spezialzeichenname eingeben
            Dim seitenName As New Label
            seitenName.Location = New Point(10, 10)
            seitenName.Text = datei.Split("\"c, "/"c).Last.Split("."c).First
            seitenName.Font = New Font("Segoe UI Semibold", 9)
            Dim namen As New Label
            ' Heads this file's group on TabPage1 at the current Y, and the buttons go 30 below
            ' it.
            namen.Location = New Point(10, loc.Y)
            namen.Text = datei.Split("\"c, "/"c).Last.Split("."c).First
            namen.Font = New Font("Segoe UI Semibold", 9)
            loc.Y += 30

            'Seite mit Namen füllen
            Page.Controls.Add(seitenName)
            TabPage1.Controls.Add(namen)


            Using stream As New IO.StreamReader(datei, System.Text.Encoding.UTF8)
                'Zeichen einlesen
                Dim Werte As String = If(stream.ReadLine, "")
                For Each Zeichen As Char In Werte
                    'Button der Seite hinzufügen
                    Dim buttonSeite As New Fremdzeichenbutton()
                    buttonSeite.UseVisualStyleBackColor = True

                    Dim buttonAlle As New Fremdzeichenbutton()
                    buttonAlle.UseVisualStyleBackColor = True

                    buttonSeite.Text = Zeichen.ToString
                    buttonAlle.Text = Zeichen.ToString

                    buttonSeite.Location = loc1
                    buttonAlle.Location = loc

                    loc1.X += 40
                    ' Wraps when the next slot passes TabPage1's width minus 40: with a width of
                    ' 300, a button at X 260 is the last, and 300 starts a new row 40 lower.
                    If loc1.X > (TabPage1.Width - 40) Then
                        loc1 = New Point(10, loc1.Y + 40)
                    End If

                    loc.X += 40
                    If loc.X > (TabPage1.Width - 40) Then
                        loc = New Point(10, loc.Y + 40)
                    End If

                    TabPage1.Controls.Add(buttonAlle)
                    Page.Controls.Add(buttonSeite)

                Next
            End Using

            VtVerticalTabControl1.TabPages.Add(Page)
            ' Leaves a gap after each file's last button row before the next file's label.
            loc.Y += 40
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Clipboard.SetText(CStr(Me.Zeichen))
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim f As New FremdzeichenBearbeiten
        ' Starts the embedded child one form-height above the client area.
        f.Location = New Point(1, -Height)
        f.TopLevel = False
        Controls.Add(f)
        f.Show()
        f.BringToFront()
    End Sub
End Class
