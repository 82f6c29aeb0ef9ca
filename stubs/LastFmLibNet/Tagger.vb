' Stand-in for LastFmLib (see LastFmLib.vb): the artist, album and track data the Tagger asks for,
' answered from the data file LastFm/LastFm.xml in the program folder (artists with their wiki,
' similar artists and picture; their albums with release date, play count, cover and tracks).
Namespace LastFmLib.WebRequests

    Partial Public Class ArtistMetadataRequest
        Public Sub Start()
            Dim a As XElement = LocalData.Artist(Artist)
            succeeded = a IsNot Nothing
            If Not succeeded Then
                errorMessage = "The artist you supplied could not be found"
                Return
            End If
            Metadata.Wiki = If(a.<Wiki>.Value, "")
            Metadata.similarArtists = a.<Similar>.Select(Function(e) e.Value).ToList()
            Metadata.artistPicUrl = LocalData.Address(a.@Picture)
        End Sub
    End Class

    ''' <summary>Tracks are numbered in the order the data file lists them.</summary>
    Partial Public Class AlbumMetaDataRequest
        Public Property Tracks As New List(Of TypeClasses.TrackInfo)

        Public Sub Start()
            Dim a As XElement = LocalData.Album(Artist, Album)
            succeeded = a IsNot Nothing
            If Not succeeded Then Return
            releaseDate = If(a.@Released, "")
            PlayCount = CInt(Val(a.@PlayCount))
            CoverLarge = LocalData.Address(a.@Cover)
            CoverMedium = CoverLarge
            mbId = If(a.@MbId, "")
            Url = Site.Page("music", Artist, Album)
            Tracks.Clear()
            For Each t As XElement In a.<Track>
                Tracks.Add(New TypeClasses.TrackInfo With {.ArtistName = a.Parent.@Name, .Album = a.@Name, .Title = t.Value, .TrackNumber = CStr(Tracks.Count + 1)})
            Next
        End Sub
    End Class

End Namespace

Namespace LastFmLib.API20.Tracks

    ''' <summary>A track of the artist's albums, with the cover of its album as its image.</summary>
    Public Class TrackGetInfo
        Inherits Request(Of Types.Track)
        Public Property Track As Types.Track
        Public Sub New(ByVal track As Types.Track)
            Me.Track = track
        End Sub

        Protected Overrides Function Fetch() As Types.Track
            Dim a As XElement = LocalData.Artist(Track.ArtistName)
            If a Is Nothing Then Return Nothing
            Dim t As XElement = a...<Track>.FirstOrDefault(Function(e) String.Equals(e.Value, Track.Title, StringComparison.CurrentCultureIgnoreCase))
            If t Is Nothing Then Return Nothing
            Return New Types.Track With {.Name = t.Value, .Title = t.Value, .Album = t.Parent.@Name, .Artist = New Types.ArtistInfo With {.Name = a.@Name}, .ImageLarge = LocalData.Address(t.Parent.@Cover)}
        End Function
    End Class

End Namespace
