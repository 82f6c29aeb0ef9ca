' Stand-in for the AudioGenie2 tag library (not to be had here): the calls the parts make, done
' through TagLibSharp.
Imports TagLib

''' <summary>
''' The kinds of picture, numbered as in ID3v2.
''' </summary>
Public Enum PictureType
    OTHER = 0
    FILE_ICON = 1
    OTHER_FILE_ICON = 2
    COVER_FRONT = 3
    COVER_BACK = 4
    LEAFLET_PAGE = 5
    MEDIA_LABEL = 6
    LEAD_ARTIST = 7
    ARTIST_PERFORMER = 8
    CONDUCTOR = 9
    BAND_ORCHESTRA = 10
    COMPOSER = 11
    LYRICIST = 12
    RECORDING_LOCATION = 13
    DURING_RECORDING = 14
    DURING_PERFORMANCE = 15
    MOVIE_VIDEO_SCREEN_CAPTURE = 16
    ILLUSTRATION = 18
    BAND_ARTIST_LOGOTYPE = 19
    PUBLISHER_STUDIO_LOGOTYPE = 20
End Enum

''' <summary>
''' One file's main fields, read by AUDIOAnalyzeFile. AUDIOSaveChangesToFile writes the fields
''' changed since then; ID3V2SaveChangesToFile writes the pictures set since then.
''' </summary>
Public Class AudioGenie2

    Public Property AUDIOTitle As String = ""
    Public Property AUDIOArtist As String = ""
    Public Property AUDIOAlbum As String = ""
    Public Property AUDIOTrack As String = ""
    Public Property AUDIOYear As String = ""
    Public Property AUDIOGenre As String = ""
    Public Property AUDIOComment As String = ""

    Private _read() As String = Fields()
    Private _pictures As New Dictionary(Of Integer, IPicture)

    Private Function Fields() As String()
        Return {AUDIOTitle, AUDIOArtist, AUDIOAlbum, AUDIOTrack, AUDIOYear, AUDIOGenre, AUDIOComment}
    End Function

    ''' <summary>
    ''' There is no popup here; the key unlocks nothing.
    ''' </summary>
    Public Sub DisablePopupKey(ByVal key As String)
    End Sub

    ''' <summary>
    ''' A file TagLib can't read gives empty fields.
    ''' </summary>
    Public Sub AUDIOAnalyzeFile(ByVal fileName As String)
        Dim t As Tag = New Id3v2.Tag
        Try
            t = File.Create(fileName).Tag
        Catch ex As Exception
        End Try
        AUDIOTitle = If(t.Title, "")
        AUDIOArtist = If(t.FirstPerformer, "")
        AUDIOAlbum = If(t.Album, "")
        AUDIOTrack = If(t.Track = 0, "", CStr(t.Track))
        AUDIOYear = If(t.Year = 0, "", CStr(t.Year))
        AUDIOGenre = If(t.FirstGenre, "")
        AUDIOComment = If(t.Comment, "")
        _read = Fields()
        _pictures.Clear()
    End Sub

    Public Sub AUDIOSaveChangesToFile(ByVal fileName As String)
        Dim f As File = File.Create(fileName)
        Dim v() As String = Fields()
        With f.Tag
            If v(0) <> _read(0) Then .Title = v(0)
            If v(1) <> _read(1) Then .Performers = {v(1)}
            If v(2) <> _read(2) Then .Album = v(2)
            If v(3) <> _read(3) Then .Track = CUInt(Val(v(3)))
            If v(4) <> _read(4) Then .Year = CUInt(Val(v(4)))
            If v(5) <> _read(5) Then .Genres = {v(5)}
            If v(6) <> _read(6) Then .Comment = v(6)
        End With
        f.Save()
        _read = v
    End Sub

    ''' <summary>
    ''' The image in pictureFile becomes picture number index (1 is the first) of the ID3v2 tag; a
    ''' number past the last adds it. The image is embedded whatever the link says.
    ''' </summary>
    Public Sub ID3V2SetPicture(ByVal pictureFile As String, ByVal description As String, ByVal index As Short, ByVal type As PictureType, ByVal link As Short)
        _pictures(index) = New Picture(pictureFile) With {.Description = description, .Type = CType(type, TagLib.PictureType)}
    End Sub

    Public Sub ID3V2SaveChangesToFile(ByVal fileName As String)
        Dim f As File = File.Create(fileName)
        Dim t As Tag = f.GetTag(TagTypes.Id3v2, True)
        Dim l As New List(Of IPicture)(t.Pictures)
        For Each p In _pictures
            If p.Key <= l.Count Then l(p.Key - 1) = p.Value Else l.Add(p.Value)
        Next
        t.Pictures = l.ToArray
        f.Save()
        _pictures.Clear()
    End Sub

End Class
