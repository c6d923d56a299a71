' Drawing and image helpers, a UI-pumping wait and a dispatcher for actions configured in
' Events.ini. Wartezeit and its worker thread talk only through the two module fields, so the
' worker reads whatever delay was stored last. EventAuslösen turns an event name into a bracketed
' tag and reads Events.ini top to bottom. It fills placeholders in each line and runs the action
' of each line that starts with the tag. Values defined by a "set:" action are applied only to
' lines read after it.
Imports System.Threading

Module Module1
    ''' <summary>
    ''' Written by Wartezeit and read by the worker thread; WeiterGehts is the flag the UI loop
    ''' polls to know the sleep has finished.
    ''' </summary>
    Dim Millisekunden As Integer
    Dim WeiterGehts As Boolean = False

    ''' <summary>
    ''' Builds a ring chart: each share becomes degrees minus 2, for example 3 right and 1 wrong
    ''' give 270-2=268 green degrees from 0 and 90-2=88 red degrees from 270. If both counts are 0,
    ''' no segment is drawn, only the centre disc.
    ''' </summary>
    Function CreatePieChart(ByVal Richtige As Integer, ByVal Falsche As Integer, ByVal Größe As Size, ByVal Hintergrund As Color) As Image
        Dim richtt As Integer = 0
        Dim gesamt As Integer = 0
        Dim falscht As Integer = 0
        gesamt = Richtige + Falsche
        If Richtige > 0 Then
            richtt = CInt(Richtige / gesamt * 360) - 2
        End If
        If Falsche > 0 Then
            falscht = CInt(Falsche / gesamt * 360) - 2
        End If
        Dim result As New Bitmap(Größe.Width, Größe.Height)
        Using g = Graphics.FromImage(result)
            With g
                .SmoothingMode = Drawing2D.SmoothingMode.HighQuality

                If Richtige > 0 Then
                    .FillPie(Brushes.Green, New Rectangle(0, 0, result.Width - 2, result.Height - 2), 0, richtt)
                End If
                If Falsche > 0 Then
                    .FillPie(Brushes.Red, New Rectangle(0, 0, result.Width - 2, result.Height - 2), richtt + 2, falscht)
                End If

                ' With both shares present, the two 2-degree gaps (268–270 and 358–360 in the
                ' example) are painted in the background colour as separators.
                If Richtige > 0 And Falsche > 0 Then
                    .FillPie(New SolidBrush(Hintergrund), New Rectangle(0, 0, result.Width - 2, result.Height - 2), richtt, 2)
                    .FillPie(New SolidBrush(Hintergrund), New Rectangle(0, 0, result.Width - 2, result.Height - 2), richtt + 2 + falscht, 2)
                End If
                ' The centred disc covers the middle half of the image and turns the pie into a
                ' ring.
                .FillEllipse(New SolidBrush(Hintergrund), New Rectangle(CInt(result.Width / 4), CInt(result.Height / 4), CInt(result.Width / 2), CInt(result.Height / 2)))
            End With
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Blocks the caller while still processing window messages: a worker thread sleeps for the
    ''' given time and sets the flag, and this loop pumps DoEvents until it sees the flag.
    ''' </summary>
    Sub Wartezeit(ByVal Millisek As Integer)
        Millisekunden = Millisek
        WeiterGehts = False
        Dim th As New Thread(AddressOf Warten)
        th.Start()
        Do
            Application.DoEvents()
        Loop Until WeiterGehts = True
    End Sub

    Private Sub Warten()
        Thread.Sleep(Millisekunden)
        WeiterGehts = True
    End Sub
    Public Function Filter(image As Image, ByVal red As Single, ByVal green As Single, ByVal blue As Single, Optional ByVal alpha As Single = 0.0) As Image
        Dim filterbitmap As New Bitmap(image)

        Dim red_intensity As Single = red / 255
        Dim green_intensity As Single = green / 255
        Dim blue_intensity As Single = blue / 255
        Dim alpha_value As Single = alpha

        ' Only the last row is non-identity, so the filter adds a fixed offset to each channel,
        ' scaled to 0–1. For example, red=255 adds 1.0 and saturates red, and the default alpha 0
        ' leaves transparency unchanged.
        Dim colorMatrix As New Imaging.ColorMatrix(New Single()() {New Single() {1, 0, 0, 0, 0}, New Single() {0, 1, 0, 0, 0}, New Single() {0, 0, 1, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {red_intensity, green_intensity, blue_intensity, alpha_value, 1}})

        Dim listImageAttributes As New Imaging.ImageAttributes()
        listImageAttributes.SetColorMatrix(colorMatrix)

        Dim rc As Rectangle = New Rectangle(0, 0, filterbitmap.Width, filterbitmap.Height)

        Dim g As Graphics = Graphics.FromImage(filterbitmap)

        ' Draws the copied bitmap onto itself through the matrix, so the returned image is the
        ' tinted copy and the input image stays untouched.
        g.DrawImage(filterbitmap, rc, 0, 0, filterbitmap.Width, filterbitmap.Height, GraphicsUnit.Pixel, listImageAttributes)
        g.Dispose()
        listImageAttributes.Dispose()


        Return filterbitmap
    End Function
    ''' <summary>
    ''' Lowers each channel by 50 when it is at least 50, otherwise leaves it: (120, 30, 200)
    ''' becomes (70, 30, 150). The three-argument FromArgb returns a fully opaque colour.
    ''' </summary>
    Function DunklereFarbe(ByVal Col As Color) As Color
        Dim NewR As Integer = Col.R
        If Col.R >= 50 Then NewR = Col.R - 50
        Dim NewG As Integer = Col.G
        If Col.G >= 50 Then NewG = Col.G - 50
        Dim NewB As Integer = Col.B
        If Col.B >= 50 Then NewB = Col.B - 50
        Col = Color.FromArgb(NewR, NewG, NewB)
        Return Col
    End Function
    Public Sub EventAuslösen(ByVal Text As String)
        Dim AddedSettings As New List(Of String)
        ' Event names match case-insensitively only because the tag is upper-cased; lines in
        ' Events.ini must start with the upper-case tag, e.g. "[LECTIONNEW]".
        Text = "[" & Text.ToUpper & "]"
        If IO.File.Exists(Form1.Dir & "\VocTrainor\Events.ini") Then
            For Each line In IO.File.ReadLines(Form1.Dir & "\VocTrainor\Events.ini")
                ' Placeholders are replaced before the tag test, so they also apply inside the
                ' action text that is run.
                If line.Contains("*") Then
                    line = line.Replace("*Date", Now.Day & ". " & Now.Month & ". " & Now.Year)
                    line = line.Replace("*User", Environment.UserName)
                    line = line.Replace("*Color", My.Settings.Farbe.ToString)
                    For Each Item In AddedSettings
                        If line.Contains(Item.Split("|").First) Then
                            line = line.Replace("*" & Item.Split("|").First, Item.Split("|").Last)
                        End If
                    Next
                End If
                If line.StartsWith(Text) Then
                    Dim Aktion As String = line.Substring(Text.Length)
                    If Aktion.StartsWith("mailto:") = True Or Aktion.StartsWith("https://") = True Or Aktion.StartsWith("http://") = True Then
                        If MessageBox.Show("Willst du zulassen, dass " & Chr(34) & Aktion & Chr(34) & " geöffnet wird?", "VocTrainor", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then Process.Start(Aktion)
                    ElseIf Aktion.StartsWith("MSG:") Then
                        MessageBox.Show(Aktion.Substring(4), "VocTrainor")
                    ElseIf Aktion.StartsWith("SelectedTab:") Then
                        Form1.TabControl1.SelectedIndex = Aktion.Substring(12)
                    ElseIf Aktion = "CloseVocTrainor" Then
                        End
                    ElseIf Aktion.StartsWith("set:") Then
                        ' "set:Name:Wert" stores "Name|Wert"; later lines then have "*Name"
                        ' replaced by "Wert". Only the first two parts after "set:" are kept.
                        AddedSettings.Add(Aktion.Split(":")(1) & "|" & Aktion.Split(":")(2))
                    End If
                    ' This drive check runs after the other branches for every matching action, so
                    ' an action starting with a drive root such as "C:\" is offered for opening.
                    For Each Item In Environment.GetLogicalDrives
                        If Aktion.StartsWith(Item) Then
                            If MessageBox.Show("Willst du zulassen, dass " & Chr(34) & Aktion & Chr(34) & " geöffnet wird?", "VocTrainor", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then Process.Start(Aktion)
                        End If
                    Next
                End If
            Next
        End If
    End Sub
End Module
