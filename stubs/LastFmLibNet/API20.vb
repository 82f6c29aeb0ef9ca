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

        Public Sub AskUserToGrantPermissions()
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
    End Class
End Namespace

Namespace LastFmLib.API20.Artist
    Public Class ArtistGetInfo
        Inherits Request(Of Types.ArtistInfo)
        Public Property Artist As String
        Public Sub New(ByVal artist As String)
            Me.Artist = artist
        End Sub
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
    End Class
End Namespace

Namespace LastFmLib.API20.Tag
    Public Class TagGetTopTags
        Inherits Request(Of Dictionary(Of String, Uri))
    End Class
End Namespace

Namespace LastFmLib.API20.Tracks
    Public Class TrackGetSimilar
        Inherits Request(Of List(Of Types.Track))
        Public Property Track As Types.Track
        Public Sub New(ByVal track As Types.Track)
            Me.Track = track
        End Sub
    End Class

    Public Class TrackGetTopTags
        Inherits Request(Of Dictionary(Of String, Uri))
        Public Property Track As Types.Track
        Public Sub New(ByVal track As Types.Track)
            Me.Track = track
        End Sub
    End Class

    Public Class TrackLove
        Inherits Request(Of Types.Track)
        Public Property Track As Types.Track
        Public Sub New(ByVal track As Types.Track)
            Me.Track = track
        End Sub
    End Class
End Namespace

Namespace LastFmLib.API20.Geo
    Public Class GetToptracks
        Inherits Request(Of List(Of Types.Track))
        Public Property Country As String
        Public Sub New(ByVal country As String)
            Me.Country = country
        End Sub
    End Class

    Public Class GetTopArtists
        Inherits Request(Of List(Of Types.ArtistInfo))
        Public Property Country As String
        Public Sub New(ByVal country As String)
            Me.Country = country
        End Sub
    End Class
End Namespace

Namespace LastFmLib.API20.Groups
    Public Class GroupGetWeeklyArtistChart
        Inherits Request(Of List(Of Types.ArtistInfo))
        Public Property Group As String
        Public Sub New(ByVal group As String, ByVal range As Object)
            Me.Group = group
        End Sub
    End Class
End Namespace

Namespace LastFmLib.API20.User

    Public Class NeighbourUser
        Inherits Types.Entry
    End Class

    ''' <summary>A request about one user's data.</summary>
    Public Class UserRequest(Of T)
        Inherits Request(Of T)
        Public Property User As String
        Public Sub New(ByVal user As String)
            Me.User = user
        End Sub
    End Class

    Public Class UserGetRecentTracks
        Inherits UserRequest(Of List(Of Types.RecentTrack))
        Public Sub New(ByVal user As String, ByVal limit As Integer)
            MyBase.New(user)
        End Sub
    End Class

    Public Class UserGetWeeklyTrackChart
        Inherits UserRequest(Of List(Of Types.Track))
        Public Sub New(ByVal user As String, ByVal range As Object)
            MyBase.New(user)
        End Sub
    End Class

    Public Class UserGetTopTracks
        Inherits UserRequest(Of List(Of Types.Track))
        Public Sub New(ByVal user As String, ByVal period As modEnums.ChartPeriod)
            MyBase.New(user)
        End Sub
    End Class

    Public Class UserGetTopAlbums
        Inherits UserRequest(Of List(Of Types.AlbumInfo))
        Public Sub New(ByVal user As String, ByVal period As modEnums.ChartPeriod)
            MyBase.New(user)
        End Sub
    End Class

    Public Class UserGetTopArtists
        Inherits UserRequest(Of List(Of Types.ArtistInfo))
        Public Sub New(ByVal user As String, ByVal period As modEnums.ChartPeriod)
            MyBase.New(user)
        End Sub
    End Class

    Public Class UserGetFriends
        Inherits UserRequest(Of List(Of Types.FriendUser))
        Public Sub New(ByVal user As String, ByVal recentTracks As Boolean)
            MyBase.New(user)
        End Sub
    End Class

    Public Class UserGetNeighbours
        Inherits UserRequest(Of List(Of NeighbourUser))
        Public Sub New(ByVal user As String)
            MyBase.New(user)
        End Sub
    End Class

End Namespace
