' Stand-in for LastFmLib (LastFmLibNet.dll, not to be had here): its API 2.0 requests (see LastFmLib.vb).
Namespace LastFmLib.API20

    Public NotInheritable Class modEnums
        Public Enum RequestMode
            Async
            Sync
            Synchronous = Sync
            [Get]
        End Enum

        Public Enum ChartPeriod
            Overall
            ThreeMonths
            SixMonths
            TwelveMonths
        End Enum
    End Class

    Public NotInheritable Class Settings
        Public Shared Property AuthData As Types.AuthData
    End Class

End Namespace

Namespace LastFmLib.API20.Types

    Public Class AuthData
        Public Property ApiKey As MD5Hash
        Public Property Secret As MD5Hash
        Public Property Session As Session
        Public Property Token As String

        Public Sub New(ByVal apiKey As MD5Hash, ByVal secret As MD5Hash, ByVal session As Session)
            Me.ApiKey = apiKey
            Me.Secret = secret
            Me.Session = session
        End Sub

        ''' <summary>The user grants at once (there is no browser to ask in): the token is kept as granted.</summary>
        Public Sub AskUserToGrantPermissions()
            ' On the service, the token comes from Last.fm and the user grants it on its web page;
            ' here a new GUID written as 32 hex digits is the token, and it is recorded as granted
            ' at once.
            Token = Guid.NewGuid.ToString("N")
            Store.Keep(New XElement("Grant", New XAttribute("Token", Token)))
        End Sub
    End Class

    Public Class Session
        Public Property SessionKey As MD5Hash
    End Class

    ''' <summary>What the views show of an entry: a name, its page and its images.</summary>
    Public Class Entry
        Public Property Name As String = ""
        Public Property Url As Uri
        Public Property ImageSmall As Uri
        Public Property ImageLarge As Uri

        Public Function GetLargestImageUrl() As Uri
            Return If(ImageLarge, ImageSmall)
        End Function
    End Class

    Public Class ArtistInfo
        Inherits Entry
        Public Property Summary As String = ""
    End Class

    Public Class AlbumInfo
        Inherits Entry
        Public Property AlbumName As String = ""
    End Class

    Public Class FriendUser
        Inherits Entry
    End Class

    Public Class Track
        Inherits Entry
        Public Property Artist As New ArtistInfo
        Public Property Title As String = ""
        Public Property Album As String = ""
        Public Property PlayCount As Integer

        Public ReadOnly Property ArtistName As String
            Get
                Return Artist.Name
            End Get
        End Property
    End Class

    Public Class RecentTrack
        Inherits Track
    End Class

End Namespace

Namespace LastFmLib.API20.Auth
    Public Class AuthGetSession
        Inherits Request(Of Types.Session)
        Public Property Token As String
        Public Sub New(ByVal token As String)
            Me.Token = token
        End Sub

        ''' <summary>A session for a granted token, kept; each token gives one.</summary>
        Protected Overrides Function Fetch() As Types.Session
            If Not Store.Kept("Grant").Any(Function(e) e.@Token = Token) Then Return Nothing
            ' The service issues the session key itself; here it is the GeneralFunctions.MD5Digest
            ' of the token followed by the secret, and the grant entry gives way to a session
            ' entry.
            Dim key As String = GeneralFunctions.MD5Digest(Token & Settings.AuthData?.Secret?.ToString)
            Store.Change("Grant", Function(e) e.@Token = Token, New XElement("Session", New XAttribute("Key", key)))
            Return New Types.Session With {.SessionKey = New MD5Hash(key, True)}
        End Function
    End Class
End Namespace

Namespace LastFmLib.API20.Artist
    Public Class ArtistGetInfo
        Inherits Request(Of Types.ArtistInfo)
        Public Property Artist As String
        Public Sub New(ByVal artist As String)
            Me.Artist = artist
        End Sub

        Protected Overrides Function Fetch() As Types.ArtistInfo
            Return If(LocalData.Artist(Artist) Is Nothing, Nothing, LocalData.ArtistEntry(Artist))
        End Function
    End Class
End Namespace

Namespace LastFmLib.API20.Album
    Public Class AlbumGetInfo
        Inherits Request(Of Types.AlbumInfo)
        Public Property Artist As String
        Public Property Album As String
        Public Sub New(ByVal artist As String, ByVal album As String)
            Me.Artist = artist
            Me.Album = album
        End Sub

        Protected Overrides Function Fetch() As Types.AlbumInfo
            Return If(LocalData.Album(Artist, Album) Is Nothing, Nothing, LocalData.AlbumEntry(Artist, Album))
        End Function
    End Class
End Namespace

Namespace LastFmLib.API20.Tag
    ''' <summary>The tags of the data file's artists, the most used first.</summary>
    Public Class TagGetTopTags
        Inherits Request(Of Dictionary(Of String, Uri))

        Protected Overrides Function Fetch() As Dictionary(Of String, Uri)
            Return Tags(LocalData.Root.<Artist>.<Tag>)
        End Function

        Friend Shared Function Tags(ByVal list As IEnumerable(Of XElement)) As Dictionary(Of String, Uri)
            Return list.GroupBy(Function(e) e.Value).OrderByDescending(Function(g) g.Count()).ToDictionary(Function(g) g.Key, Function(g) Site.Page("tag", g.Key))
        End Function
    End Class
End Namespace

Namespace LastFmLib.API20.Tracks
    Public Class TrackGetSimilar
        Inherits Request(Of List(Of Types.Track))
        Public Property Track As Types.Track
        Public Sub New(ByVal track As Types.Track)
            Me.Track = track
        End Sub

        ''' <summary>The tracks of the similar artists' albums.</summary>
        Protected Overrides Function Fetch() As List(Of Types.Track)
            ' The service answers from listening data; here only the artist counts: every track of
            ' every album of the artists LocalData.Similar gives for it, and none for an artist
            ' missing from the data file.
            Return LocalData.Similar({Track.ArtistName}).SelectMany(Function(a) If(LocalData.Artist(a)?...<Track>, Enumerable.Empty(Of XElement))) _
                .Select(Function(t) LocalData.TrackEntry(Of Types.Track)(t.Parent.Parent.@Name, t.Value, t.Parent.@Name)).ToList()
        End Function
    End Class

    Public Class TrackGetTopTags
        Inherits Request(Of Dictionary(Of String, Uri))
        Public Property Track As Types.Track
        Public Sub New(ByVal track As Types.Track)
            Me.Track = track
        End Sub

        ''' <summary>The tags of the track's artist.</summary>
        Protected Overrides Function Fetch() As Dictionary(Of String, Uri)
            Dim a As XElement = LocalData.Artist(Track.ArtistName)
            ' The service gives the track's own tags; here they are its artist's, and an artist
            ' missing from the data file gives Nothing.
            Return If(a Is Nothing, Nothing, Tag.TagGetTopTags.Tags(a.<Tag>))
        End Function
    End Class

    Public Class TrackLove
        Inherits Request(Of Types.Track)
        Public Property Track As Types.Track
        Public Sub New(ByVal track As Types.Track)
            Me.Track = track
        End Sub

        ''' <summary>Kept with the session's key, which must be one the service gave.</summary>
        Protected Overrides Function Fetch() As Types.Track
            Dim key As String = Settings.AuthData?.Session?.SessionKey
            ' Nothing is sent: the love is only recorded in the store, and a session key that
            ' AuthGetSession never recorded gives Nothing.
            If Not Store.Kept("Session").Any(Function(e) e.@Key = key) Then Return Nothing
            Store.Keep(New XElement("Love", New XAttribute("Session", key), New XAttribute("Artist", If(Track.ArtistName, "")), New XAttribute("Title", If(Track.Title, ""))))
            Return Track
        End Function
    End Class
End Namespace

Namespace LastFmLib.API20.Geo
    Public Class GetToptracks
        Inherits Request(Of List(Of Types.Track))
        Public Property Country As String
        Public Sub New(ByVal country As String)
            Me.Country = country
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.Track)
            ' The service ranks the country's most played tracks; here they are every track of the
            ' country's artists, artist by artist, in the data file's order.
            Return GetTopArtists.Of(Country).SelectMany(Function(a) a...<Track>.Select(Function(t) LocalData.TrackEntry(Of Types.Track)(a.@Name, t.Value, t.Parent.@Name))).ToList()
        End Function
    End Class

    ''' <summary>The data file's artists of the country, in its order.</summary>
    Public Class GetTopArtists
        Inherits Request(Of List(Of Types.ArtistInfo))
        Public Property Country As String
        Public Sub New(ByVal country As String)
            Me.Country = country
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.ArtistInfo)
            Return [Of](Country).Select(Function(a) LocalData.ArtistEntry(a.@Name)).ToList()
        End Function

        Friend Shared Function [Of](ByVal country As String) As IEnumerable(Of XElement)
            Return LocalData.Root.<Artist>.Where(Function(a) String.Equals(a.@Country, country, StringComparison.CurrentCultureIgnoreCase))
        End Function
    End Class
End Namespace

Namespace LastFmLib.API20.Groups
    Public Class GroupGetWeeklyArtistChart
        Inherits Request(Of List(Of Types.ArtistInfo))
        Public Property Group As String
        Public Sub New(ByVal group As String, ByVal range As Object)
            ' range is ignored: the group's artists come from the data file for any week asked,
            ' whereas the service gives the chart of the chosen week.
            Me.Group = group
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.ArtistInfo)
            Dim g As XElement = LocalData.Named(LocalData.Root.<Group>, Group)
            Return g?.<Artist>.Select(Function(a) LocalData.ArtistEntry(a.Value)).ToList()
        End Function
    End Class
End Namespace

Namespace LastFmLib.API20.User

    Public Class NeighbourUser
        Inherits Types.Entry
    End Class

    ''' <summary>A request about one user's data: the scrobbles the store keeps, or the data file's users.</summary>
    Public MustInherit Class UserRequest(Of T)
        Inherits Request(Of T)
        Public Property User As String
        Public Sub New(ByVal user As String)
            Me.User = user
        End Sub

        ''' <summary>The user's tracks (of these scrobbles), the most played first.</summary>
        Protected Function TopTracks(ByVal scrobbles As IEnumerable(Of XElement)) As List(Of Types.Track)
            Return scrobbles.GroupBy(Function(e) e.@Artist & "/" & e.@Title).OrderByDescending(Function(g) g.Count()) _
                .Select(Function(g) LocalData.TrackEntry(Of Types.Track)(g.First.@Artist, g.First.@Title, g.First.@Album, g.Count())).ToList()
        End Function

        Protected Function Users(ByVal kind As String) As IEnumerable(Of String)
            Dim u As XElement = LocalData.Named(LocalData.Root.<User>, User)
            Return If(u Is Nothing, Enumerable.Empty(Of String), u.Elements(kind).Select(Function(e) e.Value))
        End Function
    End Class

    Public Class UserGetRecentTracks
        Inherits UserRequest(Of List(Of Types.RecentTrack))
        Private ReadOnly limit As Integer
        ''' <summary>A limit of 0 gives all.</summary>
        Public Sub New(ByVal user As String, ByVal limit As Integer)
            MyBase.New(user)
            Me.limit = limit
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.RecentTrack)
            Dim list = Store.Scrobbles(User).Select(Function(e) LocalData.TrackEntry(Of Types.RecentTrack)(e.@Artist, e.@Title, e.@Album))
            Return If(limit > 0, list.Take(limit), list).ToList()
        End Function
    End Class

    ''' <summary>The tracks scrobbled in the last seven days.</summary>
    Public Class UserGetWeeklyTrackChart
        Inherits UserRequest(Of List(Of Types.Track))
        ''' <summary>
        ''' range is ignored: the chart always covers the seven days up to now.
        ''' </summary>
        Public Sub New(ByVal user As String, ByVal range As Object)
            MyBase.New(user)
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.Track)
            Dim since As Long = DateTimeOffset.UtcNow.AddDays(-7).ToUnixTimeSeconds()
            Return TopTracks(Store.Scrobbles(User).Where(Function(e) CLng(e.@Time) >= since))
        End Function
    End Class

    Public Class UserGetTopTracks
        Inherits UserRequest(Of List(Of Types.Track))
        Public Sub New(ByVal user As String, ByVal period As modEnums.ChartPeriod)
            ' period is ignored here, as in UserGetTopAlbums and UserGetTopArtists: every scrobble
            ' of the user counts, whatever period is asked.
            MyBase.New(user)
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.Track)
            Return TopTracks(Store.Scrobbles(User))
        End Function
    End Class

    Public Class UserGetTopAlbums
        Inherits UserRequest(Of List(Of Types.AlbumInfo))
        Public Sub New(ByVal user As String, ByVal period As modEnums.ChartPeriod)
            MyBase.New(user)
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.AlbumInfo)
            Return Store.Scrobbles(User).Where(Function(e) e.@Album <> "").GroupBy(Function(e) e.@Artist & "/" & e.@Album).OrderByDescending(Function(g) g.Count()) _
                .Select(Function(g) LocalData.AlbumEntry(g.First.@Artist, g.First.@Album)).ToList()
        End Function
    End Class

    Public Class UserGetTopArtists
        Inherits UserRequest(Of List(Of Types.ArtistInfo))
        Public Sub New(ByVal user As String, ByVal period As modEnums.ChartPeriod)
            MyBase.New(user)
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.ArtistInfo)
            Return Store.Scrobbles(User).GroupBy(Function(e) e.@Artist).OrderByDescending(Function(g) g.Count()).Select(Function(g) LocalData.ArtistEntry(g.Key)).ToList()
        End Function
    End Class

    Public Class UserGetFriends
        Inherits UserRequest(Of List(Of Types.FriendUser))
        Public Sub New(ByVal user As String, ByVal recentTracks As Boolean)
            MyBase.New(user)
        End Sub

        Protected Overrides Function Fetch() As List(Of Types.FriendUser)
            Return Users("Friend").Select(Function(n) LocalData.UserEntry(Of Types.FriendUser)(n)).ToList()
        End Function
    End Class

    Public Class UserGetNeighbours
        Inherits UserRequest(Of List(Of NeighbourUser))
        Public Sub New(ByVal user As String)
            MyBase.New(user)
        End Sub

        Protected Overrides Function Fetch() As List(Of NeighbourUser)
            Return Users("Neighbour").Select(Function(n) LocalData.UserEntry(Of NeighbourUser)(n)).ToList()
        End Function
    End Class

End Namespace
