''' <summary>
''' Stand-in for the two web services the clients gxLyricsWikiAPI and gxTranslationWS call, which
''' are gone: one small SOAP server on localhost. getSong (LyricWiki) is answered from the lyrics
''' files "Artist - Title.txt" of a folder; Translate from the English-German word list en-de.txt,
''' word by word, unknown words staying as they are.
''' Start: mono WebServices.exe [port, default 8733] [lyrics folder, default Lyrics beside it]
''' </summary>
Public Module WebServices

    Private ReadOnly soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8733)
        Dim folder As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lyrics"))
        Start(port, folder)
        Console.WriteLine("Lyrics from {0} and translations on http://localhost:{1}/ (Ctrl+C stops)", folder, port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Serves on a background thread until the returned listener is closed.
    ''' </summary>
    Public Function Start(ByVal port As Integer, ByVal lyricsFolder As String) As HttpListener
        Dim words As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each line In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "en-de.txt"))
            Dim pair() As String = line.Split(ControlChars.Tab)
            words(pair(0)) = pair(1)
        Next
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Start()
        Dim serve As New Threading.Thread(
            Sub()
                Do
                    Dim ctx As HttpListenerContext
                    Try
                        ctx = listener.GetContext()
                    Catch ex As Exception
                        Exit Do
                    End Try
                    Answer(ctx, lyricsFolder, words)
                Loop
            End Sub)
        serve.IsBackground = True
        serve.Start()
        Return listener
    End Function

    Private Sub Answer(ByVal ctx As HttpListenerContext, ByVal lyricsFolder As String, ByVal words As Dictionary(Of String, String))
        Try
            Dim request As XElement = XDocument.Load(ctx.Request.InputStream).Descendants(soap + "Body").Elements().First()
            Dim arg As Func(Of String, String) = Function(name) request.Elements().First(Function(e) e.Name.LocalName = name).Value
            Dim result As XElement
            Select Case request.Name.LocalName
                Case "getSong"
                    Dim file As String = Path.Combine(lyricsFolder, arg("artist") & " - " & arg("song") & ".txt")
                    ' The url element is always empty here, whereas LyricWiki's getSong answered
                    ' with the address of the song's page.
                    result = New XElement("return", New XElement("artist", arg("artist")), New XElement("song", arg("song")),
                                          New XElement("lyrics", If(IO.File.Exists(file), IO.File.ReadAllText(file), "")), New XElement("url", ""))
                Case "Translate"
                    result = New XElement(request.Name.Namespace + "TranslateResult", Regex.Replace(arg("Text"), "\w+",
                        Function(m)
                            Dim de As String = Nothing
                            If Not words.TryGetValue(m.Value, de) Then Return m.Value
                            Return If(Char.IsUpper(m.Value(0)), Char.ToUpper(de(0)) & de.Substring(1), de)
                        End Function))
                Case Else
                    Throw New NotSupportedException(request.Name.LocalName)
            End Select
            Dim response As New XElement(soap + "Envelope", New XElement(soap + "Body",
                New XElement(request.Name.Namespace + (request.Name.LocalName & "Response"), result)))
            Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(response.ToString(SaveOptions.DisableFormatting))
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        Catch ex As Exception
            ' Any failure, an unknown operation included, gives a bare status 500 with an empty
            ' body, whereas SOAP 1.1 servers send a SOAP Fault envelope with that status.
            ctx.Response.StatusCode = 500
        End Try
        ctx.Response.Close()
    End Sub

End Module
