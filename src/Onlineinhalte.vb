''' <summary>
''' Lists online lessons from a web service and opens a chosen one. Loading runs in
''' BackgroundWorker1. It asks WRequest for a '|'-separated list of lesson names matching SucheNach,
''' then requests info for each name and adds a row "name|Bewertung|Uploader|Zeit" to VtoListBox1.
''' The search box and Button2 set SucheNach and start a new load. Clicking a row passes its name
''' part to OnlineinhalteLektion.
''' </summary>
Public Class Onlineinhalte

    ''' <summary>
    ''' Holds the search term, already URL-escaped by Button2_Click; it is empty for the load
    ''' started from Load, so that first list is requested with an empty information parameter.
    ''' </summary>
    Dim SucheNach As String = ""

    Private Sub Onlineinhalte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads only when internet access is allowed in Einstellungen; otherwise the window closes.
        If My.Settings.Internetzugriff Then
            BackgroundWorker1.RunWorkerAsync()
        Else
            MessageBox.Show("Der Internetzugriff wurde in den Einstellungen verweigert. Aktiviere ihn, um die Onlineinhalte verwenden zu können.")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Command and parameters travel only in the query string; the POST body is empty. Any
    ''' exception is swallowed, so the caller gets an empty reply.
    ''' </summary>
    Function WRequest(ByVal Command As String, ByVal Information As String, Information2 As String) As String
        Try
            ' Parameters are joined into the URL as they are, so callers pass values that are
            ' already URL-safe, as SucheNach is.
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create("http://lektionen.example/onlineinhalte/onlineinhalte.php?command=" & Command & "&information=" & Information & "&information2=" & Information2)
            request.Method = "POST"
            Dim postData As String = ""
            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(postData)
            request.ContentType = "application/x-www-form-urlencoded"
            ' The body is zero bytes, but the request stream is still opened, written and closed
            ' before GetResponse so the request is complete.
            request.ContentLength = byteArray.Length
            Dim dataStream As System.IO.Stream = request.GetRequestStream()
            dataStream.Write(byteArray, 0, byteArray.Length)
            dataStream.Close()

            Dim response As System.Net.WebResponse = request.GetResponse()
            dataStream = response.GetResponseStream()
            Dim reader As New System.IO.StreamReader(dataStream)
            WRequest = reader.ReadToEnd()
            ' Closing frees the connection; Mono keeps an unclosed empty reply's connection busy.
            response.Close()
        Catch ex As Exception
            WRequest = ""
        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim c As New OnlineinhalteUpload
        c.ShowDialog()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This and the following steps run on the worker thread, so controls are set on the form's
        ' thread through Invoke.
        Invoke(Sub() VtLade1.Visible = True)
        Invoke(Sub() VtoListBox1.Items.Clear())
        Dim Lektionen As String = WRequest("lektionen", SucheNach, "")

        ' Entries of two characters or fewer are skipped, including the single empty string that
        ' an empty or failed reply splits into, so the list then stays empty.
        For Each a As String In Lektionen.Split("|")
            If a.Length > 2 Then
                Dim Inhalt As String = WRequest("info", a, "")
                ' The info reply's second '|' field holds comma-separated values: "x|t,4,u" gives
                ' Zeit "t", Bewertung "4", Uploader "u", and the row "a|4|u|t".
                Dim Artikel As String = Inhalt.Split("|")(1)
                Dim Bewertung As String = Artikel.Split(",")(1)
                Dim Uploader As String = Artikel.Split(",")(2)
                Dim Zeit As String = Artikel.Split(",")(0)
                Invoke(Sub() VtoListBox1.Items.Add(a & "|" & Bewertung & "|" & Uploader & "|" & Zeit))
            End If

        Next

        ' Hides the loading indicator only after every name has been processed.
        Invoke(Sub() VtLade1.Visible = False)
    End Sub

    Private Sub VtoListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtoListBox1.Click
        If VtoListBox1.SelectedItems.Count > 0 Then
            Using p As New OnlineinhalteLektion
                ' The lesson name is the first '|' field of the row built in
                ' BackgroundWorker1_DoWork.
                p.LektionName = VtoListBox1.SelectedItem.ToString.Split("|")(0)
                p.ShowDialog()
            End Using
        End If
    End Sub



    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Escaped here because WRequest puts the term into the query string unchanged.
        SucheNach = Uri.EscapeDataString(TextBox1.Text)
        ' While a load is running no second one starts; the stored term is used by the next run.
        If Not BackgroundWorker1.IsBusy Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter runs the same search as clicking Button2.
            Button2.PerformClick()
        End If
    End Sub

    Private Sub VtLinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VtLinkLabel1.Click
        Using k As New Kontakt
            k.Kontaktname = "Jan Beispiel"
            k.Beschreibung = "Jan Beispiel ist der Entwickler dieser Software."
            k.Kontaktbild = My.Resources.Icon1
            k.Link = "E-Mail|mailto:jan.beispiel@mail.example"
            k.Link2 = "VB-Paradise|https://www.vb-paradise.de/index.php/User/12345"
            ' Places the dialog 30 pixels below the label's bottom edge, converted from form
            ' coordinates to screen coordinates.
            k.Point = PointToScreen(New Point(VtLinkLabel1.Left, VtLinkLabel1.Top + 30 + VtLinkLabel1.Height))
            k.ShowDialog()
        End Using
    End Sub
End Class
