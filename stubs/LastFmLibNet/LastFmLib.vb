' Stand-in for LastFmLib (LastFmLibNet.dll, not to be had here): the last.fm client library that the
' Player calls. No address outside this machine is called: requests are answered here, and those
' this stand-in does not answer yet end with succeeded = False, as a failed request does.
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
            Result = Fetch()
            succeeded = Result IsNot Nothing
            If Not succeeded Then errorMessage = "not answered by the last.fm stand-in"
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

        Public Function Login() As WebRequests.Handshake
            Return New WebRequests.Handshake With {.User = User}
        End Function

        Public Function ChangeStation(ByVal url As TypeClasses.StationUrl) As TypeClasses.Station
            Return New TypeClasses.Station With {.Url = url}
        End Function

        Public Function GetRadioPlaylist(ByVal path As String) As Radio.RadioPlaylist
            Return New Radio.RadioPlaylist
        End Function
    End Class

End Namespace

Namespace LastFmLib.TypeClasses

    Public Class LastFmUser
        Public Property Username As String
        Public Property Password As String
        Public Property PasswordMD5 As String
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
        End Sub
    End Class

    Public Class TrackRequest
        Public Property Track As TypeClasses.TrackInfo
        Public Property User As TypeClasses.LastFmUser
        Public Property succeeded As Boolean

        Public Sub New(ByVal track As TypeClasses.TrackInfo, ByVal user As TypeClasses.LastFmUser)
            Me.Track = track
            Me.User = user
        End Sub

        Public Sub Start()
        End Sub
    End Class

    Public Class UnLoveRequest
        Inherits TrackRequest
        Public Sub New(ByVal track As TypeClasses.TrackInfo, ByVal user As TypeClasses.LastFmUser)
            MyBase.New(track, user)
        End Sub
    End Class

    Public Class addTrackToUserPlaylistRequest
        Inherits TrackRequest
        Public Sub New(ByVal track As TypeClasses.TrackInfo, ByVal user As TypeClasses.LastFmUser)
            MyBase.New(track, user)
        End Sub
    End Class

    Public Class UserPicturesRequest
        Public Property Users As List(Of String)
        Public Property Urls As New Dictionary(Of String, String)

        Public Sub New(ByVal users As List(Of String))
            Me.Users = users
        End Sub

        Public Sub Start()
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

    Public Class ScrobblerManager
        Public Function Handshake(ByVal init As ScrobblerInit) As Boolean
            Return False
        End Function

        Public Sub Scrobble(ByVal track As TypeClasses.TrackInfo, ByVal now As Boolean)
        End Sub

        Public Sub Scrobble(ByVal cache As ScrobblerCache)
        End Sub

        Public Sub NowPlayingNotification(ByVal track As TypeClasses.TrackInfo)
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

        Public Function GetTrackList() As List(Of TypeClasses.TrackInfo)
            Return Tracks
        End Function
    End Class

End Namespace
