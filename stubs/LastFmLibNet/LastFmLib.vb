' Stand-in for LastFmLib (LastFmLibNet.dll, not to be had here): the last.fm client library that the
' Player and the Tagger call, with a local stand-in of the service behind it (Service.vb). No address
' outside this machine is called: what is sent is kept in a store in the user's folder, and what is
' asked is answered from that store and a data file in the program folder; a request it can't answer
' ends with succeeded = False, as a failed request does. Any user name with a password logs in.
Imports System.Security.Cryptography

Namespace LastFmLib

    ''' <summary>An MD5 hash as text; isHash says the value already is one, else it is hashed.</summary>
    Public Class MD5Hash
        Private ReadOnly m_value As String

        Public Sub New(ByVal value As String, Optional ByVal isHash As Boolean = False)
            m_value = If(isHash, value, GeneralFunctions.MD5Digest(value))
        End Sub

        Public Overrides Function ToString() As String
            Return m_value
        End Function

        Public Shared Widening Operator CType(ByVal h As MD5Hash) As String
            Return If(h Is Nothing, Nothing, h.m_value)
        End Operator
    End Class

    Public NotInheritable Class GeneralFunctions
        Public Shared Function MD5Digest(ByVal value As String) As String
            Using md5 As MD5 = MD5.Create()
                Return String.Concat(md5.ComputeHash(Text.Encoding.UTF8.GetBytes(If(value, ""))).Select(Function(b) b.ToString("x2")))
            End Using
        End Function
    End Class

    ''' <summary>A request: Start does it; succeeded and Result tell the outcome.</summary>
    Public MustInherit Class Request(Of T)
        Public Property RequestMode As API20.modEnums.RequestMode
        Public Property succeeded As Boolean
        Public Property errorMessage As String = ""
        Public Property Result As T

        Public Sub Start()
            Try
                Result = Fetch()
            Catch ex As Exception ' as a request the service fails
                errorMessage = ex.Message
            End Try
            succeeded = Result IsNot Nothing
            If Not succeeded AndAlso errorMessage = "" Then errorMessage = "not answered by the last.fm stand-in"
        End Sub

        Protected Overridable Function Fetch() As T
            Return Nothing
        End Function
    End Class

    Public Class LastFmClient
        Public Property User As TypeClasses.LastFmUser

        Public Sub New()
        End Sub

        Public Sub New(ByVal user As TypeClasses.LastFmUser)
            Me.User = user
        End Sub

        Private station As TypeClasses.Station

        ''' <summary>The handshake, done.</summary>
        Public Function Login() As WebRequests.Handshake
            Dim h As New WebRequests.Handshake With {.User = User}
            h.Start()
            Return h
        End Function

        Public Function ChangeStation(ByVal url As TypeClasses.StationUrl) As TypeClasses.Station
            station = New TypeClasses.Station With {.Url = url}
            Return station
        End Function

        ''' <summary>The playlist of the station tuned to.</summary>
        Public Function GetRadioPlaylist(ByVal path As String) As Radio.RadioPlaylist
            Dim p As New Radio.RadioPlaylist
            If station IsNot Nothing Then p.setBasePath(station.Url.Url)
            p.Tracks = p.GetTrackList()
            Return p
        End Function
    End Class

End Namespace

Namespace LastFmLib.TypeClasses

    Public Class LastFmUser
        Public Property Username As String
        Public Property Password As String
        Public Property PasswordMD5 As String

        Friend ReadOnly Property LogsIn As Boolean
            Get
                ' A user name with either a plain or an MD5 password is enough here, and neither
                ' password is compared with anything, whereas the last.fm service refuses a login
                ' whose password is wrong.
                Return Username <> "" AndAlso (Password <> "" OrElse PasswordMD5 <> "")
            End Get
        End Property
    End Class

    Public Class StationUrl
        Public Property Url As String

        Public Sub New(ByVal url As String)
            Me.Url = url
        End Sub

        Public Shared Widening Operator CType(ByVal url As String) As StationUrl
            Return New StationUrl(url)
        End Operator
    End Class

    Public Class Station
        Public Property Url As StationUrl
    End Class

    Public Class TrackInfo
        Public Enum SourceEnum
            PlayingMusic
        End Enum

        Public Property Source As SourceEnum
        Public Property AuthCode As String
        Public Property TimeStamp As Long
        Public Property Username As String
        Public Property Title As String = ""
        Public Property ArtistName As String = ""
        Public Property Album As String = ""
        Public Property TrackNumber As String = ""
        Public Property PlayCount As Integer
        Public Property Duration As Integer
        Public Property currentPosition As Integer
        Public Property FileName As String
        Public Property DownloadUriStrings As New List(Of String)

        Public Sub timeStampMe()
            TimeStamp = DateTimeOffset.UtcNow.ToUnixTimeSeconds()
        End Sub
    End Class

End Namespace

Namespace LastFmLib.WebRequests

    Public Class Handshake
        Public Property User As TypeClasses.LastFmUser
        Public Property succeeded As Boolean

        Public Sub Start()
            succeeded = User IsNot Nothing AndAlso User.LogsIn
        End Sub
    End Class

    Public MustInherit Class TrackRequest
        Public Property Track As TypeClasses.TrackInfo
        Public Property User As TypeClasses.LastFmUser
        Public Property succeeded As Boolean

        Public Sub New(ByVal track As TypeClasses.TrackInfo, ByVal user As TypeClasses.LastFmUser)
            Me.Track = track
            Me.User = user
        End Sub

        Public Sub Start()
            succeeded = User IsNot Nothing AndAlso User.LogsIn
            If succeeded Then Send()
        End Sub

        Protected MustOverride Sub Send()
    End Class

    ''' <summary>Takes the track from the user's loves.</summary>
    Public Class UnLoveRequest
        Inherits TrackRequest
        Public Sub New(ByVal track As TypeClasses.TrackInfo, ByVal user As TypeClasses.LastFmUser)
            MyBase.New(track, user)
        End Sub

        Protected Overrides Sub Send()
            Store.Change("Love", Function(e) String.Equals(e.@Artist, Track.ArtistName, StringComparison.CurrentCultureIgnoreCase) AndAlso String.Equals(e.@Title, Track.Title, StringComparison.CurrentCultureIgnoreCase), Nothing)
        End Sub
    End Class

    Public Class addTrackToUserPlaylistRequest
        Inherits TrackRequest
        Public Sub New(ByVal track As TypeClasses.TrackInfo, ByVal user As TypeClasses.LastFmUser)
            MyBase.New(track, user)
        End Sub

        Protected Overrides Sub Send()
            Store.Keep(Store.Track("Playlist", User.Username, Track))
        End Sub
    End Class

    Public Class UserPicturesRequest
        Public Property Users As List(Of String)
        Public Property Urls As New Dictionary(Of String, String)

        Public Sub New(ByVal users As List(Of String))
            Me.Users = users
        End Sub

        ''' <summary>The picture of each user the data file has one for.</summary>
        Public Sub Start()
            For Each u In Users
                Dim picture As Uri = LocalData.Address(LocalData.Named(LocalData.Root.<User>, u)?.@Picture)
                If picture IsNot Nothing Then Urls(u) = picture.ToString
            Next
        End Sub
    End Class

    Public Class ArtistMetadata
        Public Property similarArtists As New List(Of String)
        Public Property artistPicUrl As Uri
        Public Property Wiki As String = ""
    End Class

    Public Class ArtistMetadataRequest
        Public Property Artist As String
        Public Property succeeded As Boolean
        Public Property errorMessage As String = ""
        Public Property Metadata As New ArtistMetadata

        Public Sub New(ByVal artist As String)
            Me.Artist = artist
        End Sub
    End Class

    Public Class AlbumMetaDataRequest
        Public Property Artist As String
        Public Property Album As String
        Public Property succeeded As Boolean
        Public Property releaseDate As String = ""
        Public Property PlayCount As Integer
        Public Property CoverLarge As Uri
        Public Property CoverMedium As Uri
        Public Property mbId As String = ""
        Public Property Url As Uri

        Public Sub New(ByVal artist As String, ByVal album As String)
            Me.Artist = artist
            Me.Album = album
        End Sub
    End Class

End Namespace

Namespace LastFmLib.Scrobbler

    Public Class ScrobblerInit
        Public Property User As TypeClasses.LastFmUser
    End Class

    Public Class ScrobblerCache
        Public Property User As String
        Public ReadOnly Property Tracks As New List(Of TypeClasses.TrackInfo)

        Public Sub New(ByVal user As String)
            Me.User = user
        End Sub

        Public Sub Append(ByVal track As TypeClasses.TrackInfo, ByVal save As Boolean)
            Tracks.Add(track)
        End Sub
    End Class

    ''' <summary>Scrobbles are kept for the track's user; now playing keeps one track a user.</summary>
    Public Class ScrobblerManager
        Public Function Handshake(ByVal init As ScrobblerInit) As Boolean
            Return init.User IsNot Nothing AndAlso init.User.LogsIn
        End Function

        Public Sub Scrobble(ByVal track As TypeClasses.TrackInfo, ByVal now As Boolean)
            Store.Keep(Store.Track("Scrobble", track.Username, track))
        End Sub

        Public Sub Scrobble(ByVal cache As ScrobblerCache)
            For Each t In cache.Tracks
                Store.Keep(Store.Track("Scrobble", If(t.Username, cache.User), t))
            Next
        End Sub

        Public Sub NowPlayingNotification(ByVal track As TypeClasses.TrackInfo)
            Store.Change("NowPlaying", Function(e) e.@User = track.Username, Store.Track("NowPlaying", track.Username, track))
        End Sub
    End Class

End Namespace

Namespace LastFmLib.Radio

    Public Class RadioPlaylist
        Public Property Session As String
        Public Property BasePath As String
        Public Property Tracks As New List(Of TypeClasses.TrackInfo)

        Public Sub setSession(ByVal session As String)
            Me.Session = session
        End Sub

        Public Sub setBasePath(ByVal path As String)
            BasePath = path
        End Sub

        ''' <summary>
        ''' The station's tracks: lastfm://artist/NAME/similarartists plays the artists similar to it,
        ''' lastfm://user/NAME/recommended those similar to the artists the user scrobbled; others none.
        ''' </summary>
        Public Function GetTrackList() As List(Of TypeClasses.TrackInfo)
            Dim parts() As String = If(BasePath, "").Replace("lastfm://", "").Split("/"c)
            Dim name As String = String.Join("/", parts.Skip(1).Take(parts.Length - 2))
            Select Case parts(0) & "/" & parts.Last
                Case "artist/similarartists"
                    Return LocalData.RadioTracks(LocalData.Similar({name}))
                Case "user/recommended"
                    Return LocalData.RadioTracks(LocalData.Similar(Store.Scrobbles(name).Select(Function(e) e.@Artist).Distinct()))
            End Select
            Return New List(Of TypeClasses.TrackInfo)
        End Function
    End Class

End Namespace
