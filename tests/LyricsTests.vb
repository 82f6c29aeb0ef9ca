''' <summary>
''' The lyrics and translation clients, each test with its own stand-in server (stubs/WebServices)
''' on the port of the clients' address setting.
''' </summary>
Public Class LyricsTests

    Private Shared Function StartServer(ByVal url As String, ByVal lyricsFolder As String) As Net.HttpListener
        ' Only the port of the client's URL is used; the server listens there on the local
        ' machine.
        Return WebServices.Start(New Uri(url).Port, lyricsFolder)
    End Function

    <Fact>
    Public Sub SearchTitelGivesStoredLyricsElseNotFound()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' Non-ASCII letters in the file name and the text check that both survive the round trip.
        Dim lyrics As String = "Über die Straße" & vbLf & "grüßt Jörg"
        File.WriteAllText(Path.Combine(folder, "Jörg Müller - Straßenlied.txt"), lyrics)
        Dim api As New gxLyricsWikiAPI.myAPI
        Dim server = StartServer(New gxLyricsWikiAPI.org.lyricwiki.LyricWiki().Url, folder)
        Try
            Assert.Equal(lyrics, api.searchTitel("Straßenlied", "Jörg Müller"))
            ' A title with no file gives the NotFound value.
            Assert.Equal(gxLyricsWikiAPI.myAPI.NotFound, api.searchTitel("Waldlied", "Jörg Müller"))
        Finally
            server.Close()
            Directory.Delete(folder, True)
        End Try
        ' With the server closed, the client still returns NotFound.
        Assert.Equal(gxLyricsWikiAPI.myAPI.NotFound, api.searchTitel("Straßenlied", "Jörg Müller"))
    End Sub

    <Fact>
    Public Sub TranslateUKDETranslatesWordByWord()
        Dim server = StartServer(New gxTranslationWS.TranslateService().Url, Path.GetTempPath())
        Try
            ' "you" becomes "du" whatever its case in German, which shows a word-by-word
            ' translation.
            Assert.Equal("Ich liebe du, mein Freund Kevin!", New gxTranslationWS.myAPI().TranslateUKDE("I love you, my friend Kevin!"))
        Finally
            server.Close()
        End Try
    End Sub

End Class
