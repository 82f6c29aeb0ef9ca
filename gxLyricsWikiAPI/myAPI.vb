Namespace Global.gxLyricsWikiAPI

    ''' <summary>
    ''' Lyrics search for the Tagger and the Player through the LyricWiki service.
    ''' </summary>
    Public Class myAPI

        Public Const NotFound As String = "Not found"

        ''' <summary>
        ''' The lyrics of the song, or NotFound when the service has none or can't be reached.
        ''' </summary>
        Public Function searchTitel(ByVal title As String, ByVal artist As String) As String
            Try
                Dim res As org.lyricwiki.LyricsResult = New org.lyricwiki.LyricWiki().getSong(artist, title)
                If res Is Nothing OrElse String.IsNullOrEmpty(res.lyrics) Then Return NotFound
                Return res.lyrics
            Catch ex As Exception
                Return NotFound
            End Try
        End Function

    End Class

End Namespace
