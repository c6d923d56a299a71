' Stand-in for the servers the program talks to: the online-content server
' (lektionen.example/onlineinhalte/onlineinhalte.php) and the news server (news.example/news.txt).
' An HttpListener on loopback; the program reaches it through http_proxy, so it sees the full URL.
' Lessons and comments are stored in its data folder (first argument, else the folder of this exe).
' Usage: mono OnlineServer.exe [data folder] [port, default 8780]
Module Server
    Dim Ordner As String

    Sub Main(Args As String())
        Ordner = If(Args.Length > 0, Args(0), AppDomain.CurrentDomain.BaseDirectory)
        Dim Port As String = If(Args.Length > 1, Args(1), "8780")
        Directory.CreateDirectory(Path.Combine(Ordner, "lektionen"))
        Directory.CreateDirectory(Path.Combine(Ordner, "kommentare"))
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://+:" & Port & "/")
        Listener.Start()
        Console.WriteLine("OnlineServer: Port " & Port & ", Daten in " & Ordner)
        Do
            Dim Kontext = Listener.GetContext()
            Dim Antwort As String
            Dim Status As Integer = 200
            Try
                Antwort = Beantworten(Kontext.Request)
            Catch ex As Exception
                Antwort = ex.Message
                Status = 404
            End Try
            Dim Bytes = Encoding.UTF8.GetBytes(Antwort)
            Kontext.Response.StatusCode = Status
            Kontext.Response.ContentType = "text/plain; charset=utf-8"
            Kontext.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
            Kontext.Response.Close()
        Loop
    End Sub

    Function Beantworten(Anfrage As HttpListenerRequest) As String
        If Anfrage.Url.AbsolutePath.EndsWith("/news.txt") Then Return File.ReadAllText(Path.Combine(Ordner, "news.txt"))
        Dim Info As String = If(Anfrage.QueryString("information"), "")
        Dim Info2 As String = If(Anfrage.QueryString("information2"), "")
        Select Case Anfrage.QueryString("command")
            Case "lektionen"
                Dim Namen = From Datei In Directory.GetFiles(Path.Combine(Ordner, "lektionen"))
                            Let Name = Path.GetFileNameWithoutExtension(Datei)
                            Where (Name & "," & File.ReadLines(Datei).First.Split(New Char() {","c}, 2).Last).ToLower.Contains(Info.ToLower)
                            Select Name
                Return String.Join("|", Namen)
            Case "info"
                Dim Zeilen = File.ReadLines(LektionDatei(Info)).Take(2).ToArray
                Return Info & "|" & Zeilen(0) & "|" & Zeilen(1)
            Case "download"
                Return String.Join(vbNewLine, File.ReadLines(LektionDatei(Info)).Skip(2))
            Case "upload"
                ' Information2: "uploader,language,description", a line break, then the lines of the lesson.
                Dim Teile = Info2.Split(New Char() {ChrW(10)}, 2)
                File.WriteAllText(LektionDatei(Info), Teile(0).TrimEnd(ChrW(13)) & vbNewLine & Now.ToShortDateString & vbNewLine & If(Teile.Length > 1, Teile(1), ""))
                Return "Die Lektion """ & Info & """ wurde hochgeladen."
            Case "kommentare"
                Dim Datei = KommentarDatei(Info)
                Return If(File.Exists(Datei), String.Join("|", File.ReadLines(Datei)), "")
            Case "kommentarschreiben"
                File.AppendAllText(KommentarDatei(Info), Info2.Replace("|", "/") & vbNewLine)
                Return "Dein Kommentar wurde gespeichert."
        End Select
        Throw New ArgumentException("Unbekannter Befehl")
    End Function

    Function LektionDatei(Name As String) As String
        Return Path.Combine(Ordner, "lektionen", Path.GetFileName(Name) & ".txt")
    End Function

    Function KommentarDatei(Name As String) As String
        Return Path.Combine(Ordner, "kommentare", Path.GetFileName(Name) & ".txt")
    End Function
End Module
