' Holds one media file's tag values in memory so they can be read, edited and written back through
' TagLib. ReadFromTag opens the file named at construction and copies several things into private
' fields: the common tag fields, the extra fields of the first tag type found, the pictures, the
' media properties and the tag types. The properties expose those fields for editing, and
' SaveToTag opens the file again, writes the fields back and saves. Multi-value fields such as
' artists and genres live in lists, with helpers that return the first entry or join the entries
' with "; ". Until ReadFromTag runs, the fields hold their defaults: empty strings, zeros, empty
' lists, and Properties Nothing.
Imports TagLib

<Serializable()> _
Public Class GenericTag

    ''' <summary>
    ''' The filename is fixed here, and both SaveToTag and ReadFromTag use it, so working on a
    ''' different file needs a new instance. No file is touched until one of those two methods is
    ''' called.
    ''' </summary>
    Public Sub New(ByVal filename As String)
        _Filename = filename
        StartUp()
    End Sub

    Private Sub StartUp()
        'initialize our group lists
        _AlbumArtists = New List(Of String)
        _Composers = New List(Of String)
        _Genres = New List(Of String)
        _Performers = New List(Of String)
        ' Pictures and ratings also start as empty lists. This lets SaveToTag, PictureListToArray
        ' and GetPicture iterate them on a fresh instance that has never been read.
        _Pictures = New List(Of TagPicture)
        _Popularimeter = New List(Of Popularimeter)
    End Sub

    ''' <summary>
    ''' Copies each element into a new list in order, so later edits to the list don't touch the
    ''' array TagLib returned. s must not be Nothing, since s.Length is read at once; an empty array
    ''' gives an empty list.
    ''' </summary>
    Private Function ArrayToList(ByVal s() As String) As List(Of String)
        Dim l As New List(Of String)

        For i As Integer = 0 To s.Length - 1
            l.Add(s(i))
        Next

        Return l
    End Function

    ''' <summary>
    ''' Builds the array SaveToTag assigns to the tag's Pictures, so the file ends up with exactly
    ''' the pictures that pass these checks. Entries with no Image are skipped, and so is any image
    ''' 10 pixels wide or narrower: width 10 is dropped, width 11 is kept. The remaining pictures
    ''' keep their order.
    ''' </summary>
    Private Function PictureListToArray() As IPicture()
        Dim l As New List(Of IPicture)
        For n As Integer = 0 To _Pictures.Count - 1
            If _Pictures(n).Image Is Nothing Then Continue For
            If _Pictures(n).Image.Width > 10 Then
                ' ImageToPicture is given only the image; the description, MIME type and type are
                ' copied onto the result afterwards.
                Dim p As IPicture = TagLibHelper.ImageToPicture(_Pictures(n).Image)
                p.Description = _Pictures(n).Description
                p.MimeType = _Pictures(n).MimeType
                p.Type = _Pictures(n).Type
                l.Add(p)
            End If
        Next

        Return l.ToArray
    End Function

    ''' <summary>
    ''' Returns "" for a Nothing or empty list, otherwise element 0. The First... properties
    ''' therefore return Nothing only if the list itself holds Nothing at index 0.
    ''' </summary>
    Private Shared Function FirstInGroup(ByVal group As List(Of String)) As String
        If group Is Nothing Then Return ""
        If group.Count = 0 Then Return ""
        Return group(0)
    End Function

    ''' <summary>
    ''' Joins with "; ": {"A", "B"} gives "A; B", while an empty list and Nothing both give "".
    ''' Split further down reverses this, trimming the space after each ";".
    ''' </summary>
    Private Shared Function JoinGroup(ByVal group As List(Of String)) As String
        If group Is Nothing Then Return ""
        Return String.Join("; ", group.ToArray)
    End Function

#Region "string fields"

    ''' <summary>
    ''' String fields start as "", and ReadFromTag replaces a Nothing from the tag with "", so they
    ''' stay non-Nothing unless a caller assigns Nothing.
    ''' </summary>
    Private _Album As String = ""
    Private _Comment As String = ""
    Private _Conductor As String = ""
    Private _Copyright As String = ""
    Private _Grouping As String = ""
    Private _Lyrics As String = ""
    Private _Title As String = ""

#End Region

#Region "integer fields"

    ''' <summary>
    ''' SaveToTag converts these with CUInt, so a negative value makes it throw before the file is
    ''' saved. ReadFromTag converts them back with CInt.
    ''' </summary>
    Private _BeatsPerMinute As Integer = 0
    Private _Disc As Integer = 0
    Private _DiscCount As Integer = 0
    Private _Track As Integer = 0
    Private _TrackCount As Integer = 0
    Private _Year As Integer = 0


#End Region

#Region "List<string> Group Fields"
    ''' <summary>
    ''' SaveToTag calls ToArray on each of these lists, so none may be Nothing at save time. The
    ''' First and Joined properties do tolerate Nothing.
    ''' </summary>
    Private _AlbumArtists As List(Of String)
    Private _Composers As List(Of String)
    Private _Genres As List(Of String)
    Private _Performers As List(Of String)
#End Region

#Region "collection fields"

    ''' <summary>
    ''' _Pictures may not be Nothing when SaveToTag or GetPicture runs, since both read its Count.
    ''' _Popularimeter is written and read only on files with an ID3v2 tag.
    ''' </summary>
    Private _Pictures As List(Of TagPicture)
    Private _Popularimeter As List(Of Popularimeter)

#End Region

#Region "input fields"

    ''' <summary>
    ''' Filled only by ReadFromTag from the opened file. SaveToTag ignores it and checks the file's
    ''' own tag types instead.
    ''' </summary>
    Private _TagTypes As TagTypes = 0

#End Region

#Region "custom fields"

    ''' <summary>
    ''' SaveToTag writes most of these under their own names through SetTagText, whatever the tag
    ''' type. Subtitle, mood, CD identifier and the MusicBrainz and PUID fields are the exception:
    ''' their key names depend on the tag type.
    ''' </summary>
    Private _AlbumReview As String = ""
    Private _AmgArtistID As String = ""
    Private _AmgAlbumID As String = ""
    Private _ArtistBio As String = ""
    Private _Filename As String = ""
    ''' <summary>
    ''' Stored in the file under TCMP as the text of Boolean.ToString. ReadFromTag treats only the
    ''' text "True" as True.
    ''' </summary>
    Private _isCompilation As Boolean = False
    Private _Mood As String = ""
    Private _MusicBrainzArtistID As String = ""
    Private _MusicBrainzAlbumID As String = ""
    Private _MusicBrainzAlbumArtistID As String = ""
    Private _MusicBrainzDiscID As String = ""
    Private _MusicBrainzTrmID As String = ""
    Private _MusicCdIdentifier As String = ""
    Private _MusicIPPuid As String = ""
    Private _PlayCount As Integer = 0
    Private _SubTitle As String = ""
    Private _ZuneArtistID As String = ""
    Private _ZuneAlbumID As String = ""
    Private _ZuneTitleID As String = ""


#End Region

#Region "string properties"

    Public Property Album() As String
        Get
            Return _Album
        End Get
        Set(ByVal value As String)
            _Album = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    Public Property Conductor() As String
        Get
            Return _Conductor
        End Get
        Set(ByVal value As String)
            _Conductor = value
        End Set
    End Property

    Public Property Copyright() As String
        Get
            Return _Copyright
        End Get
        Set(ByVal value As String)
            _Copyright = value
        End Set
    End Property

    Public Property Grouping() As String
        Get
            Return _Grouping
        End Get
        Set(ByVal value As String)
            _Grouping = value
        End Set
    End Property

    Public Property Lyrics() As String
        Get
            Return _Lyrics
        End Get
        Set(ByVal value As String)
            _Lyrics = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            _Title = value
        End Set
    End Property

#End Region

#Region "integer properties"

    Public Property BeatsPerMinute() As Integer
        Get
            Return _BeatsPerMinute
        End Get
        Set(ByVal value As Integer)
            _BeatsPerMinute = value
        End Set
    End Property

    Public Property Disc() As Integer
        Get
            Return _Disc
        End Get
        Set(ByVal value As Integer)
            _Disc = value
        End Set
    End Property

    Public Property DiscCount() As Integer
        Get
            Return _DiscCount
        End Get
        Set(ByVal value As Integer)
            _DiscCount = value
        End Set
    End Property

    Public Property Track() As Integer
        Get
            Return _Track
        End Get
        Set(ByVal value As Integer)
            _Track = value
        End Set
    End Property

    Public Property TrackCount() As Integer
        Get
            Return _TrackCount
        End Get
        Set(ByVal value As Integer)
            _TrackCount = value
        End Set
    End Property

    Public Property Year() As Integer
        Get
            Return _Year
        End Get
        Set(ByVal value As Integer)
            _Year = value
        End Set
    End Property

#End Region

#Region "List<string> Properties"
    ''' <summary>
    ''' The getter and setter hand out and take the list itself, not a copy. Changes made to a
    ''' returned list therefore show up in SaveToTag and in the First and Joined properties.
    ''' </summary>
    Public Property AlbumArtists() As List(Of String)
        Get
            Return _AlbumArtists
        End Get
        Set(ByVal value As List(Of String))
            _AlbumArtists = value
        End Set
    End Property

    ''' <summary>
    ''' Forwards to Performers, so both names share one list; adding to the list returned by Artists
    ''' changes Performers.
    ''' </summary>
    <Obsolete("For album artists use AlbumArtists. For track artists, use Performers")> _
    Public Property Artists() As List(Of String)
        Get
            Return Performers
        End Get
        Set(ByVal value As List(Of String))
            Performers = value
        End Set
    End Property

    Public Property Composers() As List(Of String)
        Get
            Return _Composers
        End Get
        Set(ByVal value As List(Of String))
            _Composers = value
        End Set
    End Property

    Public Property Genres() As List(Of String)
        Get
            Return _Genres
        End Get
        Set(ByVal value As List(Of String))
            _Genres = value
        End Set
    End Property

    Public Property Performers() As List(Of String)
        Get
            Return _Performers
        End Get
        Set(ByVal value As List(Of String))
            _Performers = value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' As with the group lists, the list itself is handed out. Assigning Nothing makes a later
    ''' SaveToTag or GetPicture fail on Count.
    ''' </summary>
    Public Property Pictures() As List(Of TagPicture)
        Get
            Return _Pictures
        End Get
        Set(ByVal value As List(Of TagPicture))
            _Pictures = value
        End Set
    End Property

    ''' <summary>
    ''' Reflects the file's tag types as of the last successful ReadFromTag. Setting it has no
    ''' effect on what SaveToTag writes.
    ''' </summary>
    Public Property TagTypes() As TagTypes
        Get
            Return _TagTypes
        End Get
        Set(ByVal value As TagTypes)
            _TagTypes = value
        End Set
    End Property

    Public Property AlbumReview() As String
        Get
            Return _AlbumReview
        End Get
        Set(ByVal value As String)
            _AlbumReview = value
        End Set
    End Property

    Public Property AmgArtistID() As String
        Get
            Return _AmgArtistID
        End Get
        Set(ByVal value As String)
            _AmgArtistID = value
        End Set
    End Property

    Public Property AmgAlbumID() As String
        Get
            Return _AmgAlbumID
        End Get
        Set(ByVal value As String)
            _AmgAlbumID = value
        End Set
    End Property

    Public Property ArtistBio() As String
        Get
            Return _ArtistBio
        End Get
        Set(ByVal value As String)
            _ArtistBio = value
        End Set
    End Property

    ''' <summary>
    ''' Set only by the constructor.
    ''' </summary>
    Public ReadOnly Property Filename() As String
        Get
            Return _Filename
        End Get
    End Property

    Public Property IsCompilation() As Boolean
        Get
            Return _isCompilation
        End Get
        Set(ByVal value As Boolean)
            _isCompilation = value
        End Set
    End Property

    Public Property Mood() As String
        Get
            Return _Mood
        End Get
        Set(ByVal value As String)
            _Mood = value
        End Set
    End Property

    Public Property MusicBrainzArtistID() As String
        Get
            Return _MusicBrainzArtistID
        End Get
        Set(ByVal value As String)
            _MusicBrainzArtistID = value
        End Set
    End Property

    Public Property MusicBrainzAlbumID() As String
        Get
            Return _MusicBrainzAlbumID
        End Get
        Set(ByVal value As String)
            _MusicBrainzAlbumID = value
        End Set
    End Property

    Public Property MusicBrainzAlbumArtistID() As String
        Get
            Return _MusicBrainzAlbumArtistID
        End Get
        Set(ByVal value As String)
            _MusicBrainzAlbumArtistID = value
        End Set
    End Property

    Public Property MusicBrainzDiscID() As String
        Get
            Return _MusicBrainzDiscID
        End Get
        Set(ByVal value As String)
            _MusicBrainzDiscID = value
        End Set
    End Property

    Public Property MusicBrainzTrmID() As String
        Get
            Return _MusicBrainzTrmID
        End Get
        Set(ByVal value As String)
            _MusicBrainzTrmID = value
        End Set
    End Property

    Public Property MusicCdIdentifier() As String
        Get
            Return _MusicCdIdentifier
        End Get
        Set(ByVal value As String)
            _MusicCdIdentifier = value
        End Set
    End Property

    Public Property MusicIPPuid() As String
        Get
            Return _MusicIPPuid
        End Get
        Set(ByVal value As String)
            _MusicIPPuid = value
        End Set
    End Property

    Public Property PlayCount() As Integer
        Get
            Return _PlayCount
        End Get
        Set(ByVal value As Integer)
            _PlayCount = value
        End Set
    End Property

    ''' <summary>
    ''' ReadFromTag resets this to an empty list before reading, so after reading a file with no
    ''' ID3v2 tag it is empty.
    ''' </summary>
    Public Property Popularimeter() As List(Of Popularimeter)
        Get
            Return _Popularimeter
        End Get
        Set(ByVal value As List(Of Popularimeter))
            _Popularimeter = value
        End Set
    End Property

    Public Property SubTitle() As String
        Get
            Return _SubTitle
        End Get
        Set(ByVal value As String)
            _SubTitle = value
        End Set
    End Property

    Public Property ZuneArtistID() As String
        Get
            Return _ZuneArtistID
        End Get
        Set(ByVal value As String)
            _ZuneArtistID = value
        End Set
    End Property

    Public Property ZuneAlbumID() As String
        Get
            Return _ZuneAlbumID
        End Get
        Set(ByVal value As String)
            _ZuneAlbumID = value
        End Set
    End Property

    Public Property ZuneTitleID() As String
        Get
            Return _ZuneTitleID
        End Get
        Set(ByVal value As String)
            _ZuneTitleID = value
        End Set
    End Property

    ''' <summary>
    ''' False until ReadFromTag runs. After that it is True when the file couldn't be opened, and
    ''' otherwise the tag's own IsEmpty.
    ''' </summary>
    Private _IsEmpty As Boolean = False
    Public ReadOnly Property IsEmpty As Boolean
        Get
            Return _IsEmpty
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until a ReadFromTag opens the file successfully.
    ''' </summary>
    Private _Properties As TagProperties = Nothing
    Public ReadOnly Property Properties() As TagProperties
        Get
            Return _Properties
        End Get
    End Property

    ''' <summary>
    ''' Each First and Joined property is computed from the current list on every call, so it
    ''' follows any edits made to that list.
    ''' </summary>
    Public ReadOnly Property FirstAlbumArtist As String
        Get
            Return FirstInGroup(_AlbumArtists)
        End Get
    End Property

    Public ReadOnly Property FirstComposer As String
        Get
            Return FirstInGroup(_Composers)
        End Get
    End Property

    Public ReadOnly Property FirstGenre As String
        Get
            Return FirstInGroup(_Genres)
        End Get
    End Property

    Public ReadOnly Property FirstPerformer As String
        Get
            Return FirstInGroup(_Performers)
        End Get
    End Property

    Public ReadOnly Property JoinedAlbumArtists As String
        Get
            Return JoinGroup(_AlbumArtists)
        End Get
    End Property

    Public ReadOnly Property JoinedComposers As String
        Get
            Return JoinGroup(_Composers)
        End Get
    End Property

    Public ReadOnly Property JoinedGenres As String
        Get
            Return JoinGroup(_Genres)
        End Get
    End Property

    Public ReadOnly Property JoinedPerformers As String
        Get
            Return JoinGroup(_Performers)
        End Get
    End Property

    ''' <summary>
    ''' A default property, so it can be written as Me(f, t). It looks only at f's tag types, not at
    ''' this instance, and tells through TagLibHelper.ContainsTagType whether t is among them. f
    ''' must not be Nothing.
    ''' </summary>
    Default Public ReadOnly Property IsTag(ByVal f As TagLib.File, ByVal t As TagTypes) As Boolean
        Get
            Return TagLibHelper.ContainsTagType(f.TagTypes, t)
        End Get
    End Property

    ''' <summary>
    ''' An empty filename throws. If the file can't be opened, the method returns without writing
    ''' anything and without telling the caller. A failed save reaches the caller.
    ''' </summary>
    Public Overridable Sub SaveToTag()
        ' This check runs before the file is opened, so a Nothing or empty filename fails with
        ' FieldAccessException rather than with an error from TagLib.
        If String.IsNullOrEmpty(_Filename) Then
            Throw New FieldAccessException("Filename is empty")
        End If

        Dim f As TagLib.File

        ' An unsupported or corrupt file is left as it is; any other failure to open it, such as
        ' a missing or locked file, reaches the caller.
        Try
            f = TagLib.File.Create(_Filename)
        Catch ex As TagLib.UnsupportedFormatException
            Return
        Catch ex As TagLib.CorruptFileException
            Return
        Catch ex As Exception
            Throw
        End Try

        'normal tags
        With f.Tag
            ' Each common field is assigned whatever this object holds, empty or not, so a default
            ' value replaces what the file had.
            .Album = _Album
            .AlbumArtists = _AlbumArtists.ToArray()
            ' CUInt checks the sign: a BeatsPerMinute of -1 throws here, before Save, and the file
            ' is left unchanged. The same holds for Disc, DiscCount, Track, TrackCount and Year.
            .BeatsPerMinute = CUInt(_BeatsPerMinute)
            .Comment = _Comment
            .Composers = _Composers.ToArray
            .Conductor = _Conductor
            .Copyright = _Copyright
            .Disc = CUInt(_Disc)
            .DiscCount = CUInt(_DiscCount)
            .Genres = _Genres.ToArray
            .Grouping = _Grouping
            .Lyrics = _Lyrics
            .Performers = _Performers.ToArray
            .Title = _Title
            .Track = CUInt(_Track)
            .TrackCount = CUInt(_TrackCount)
            .Year = CUInt(_Year)
            ' Only pictures whose Image is wider than 10 pixels reach the file.
            .Pictures = PictureListToArray()
        End With

        ' Written for every tag type as "True" or "False"; ReadFromTag compares the stored text
        ' with True.ToString to read it back.
        TagLibHelper.SetTagText(f, "TCMP", _isCompilation.ToString)

        'additional tags
        If Me.IsTag(f, TagTypes.Id3v2) Then
            ' Only the first matching branch runs, in the order ID3v2, APE, Apple, ASF, Xiph. A
            ' file carrying both ID3v2 and APE tags gets these fields in its ID3v2 tag only, and a
            ' file with none of these types gets none of them. ReadFromTag checks in the same
            ' order.
            TagLibHelper.SetId3V2TextFrameText(f, "TIT3", _SubTitle)
            TagLibHelper.SetId3V2TextFrameText(f, "TMOO", _Mood)
            ' Mood goes into ID3v2 twice, as TMOO and as a private WM/Mood frame, but ReadFromTag
            ' reads only TMOO.
            TagLibHelper.SetId3V2PrivateFrameText(f, "WM/Mood", _Mood)
            TagLibHelper.SetId3V2TextFrameText(f, "TSRC", _MusicCdIdentifier)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicIP PUID", _MusicIPPuid)
            ' Ratings are written only in this ID3v2 branch.
            TagLibHelper.SetId3V2Popularimeter(f, _Popularimeter)
        ElseIf Me.IsTag(f, TagTypes.Ape) Then
            ' Key names differ by tag type. ReadFromTag uses the same keys in each of its
            ' branches, so a change here must be matched there.
            TagLibHelper.SetApeFrameText(f, "Subtitle", _SubTitle)
            TagLibHelper.SetApeFrameText(f, "Mood", _Mood)
            TagLibHelper.SetApeFrameText(f, "ISRC", _MusicCdIdentifier)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
            TagLibHelper.SetApeFrameText(f, "MusicIP PUID", _MusicIPPuid)
        ElseIf Me.IsTag(f, TagTypes.Apple) Then
            TagLibHelper.SetAppleFrameText(f, "SUBTITLE", _SubTitle)
            TagLibHelper.SetAppleFrameText(f, "MOOD", _Mood)
            TagLibHelper.SetAppleFrameText(f, "ISRC", _MusicCdIdentifier)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
            TagLibHelper.SetAppleFrameText(f, "MusicIP PUID", _MusicIPPuid)
        ElseIf Me.IsTag(f, TagTypes.Asf) Then
            TagLibHelper.SetAsfFrameText(f, "WM/SubTitle", _SubTitle)
            TagLibHelper.SetAsfFrameText(f, "WM/Mood", _Mood)
            TagLibHelper.SetAsfFrameText(f, "WM/MCDI", _MusicCdIdentifier)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
            TagLibHelper.SetAsfFrameText(f, "MusicIP PUID", _MusicIPPuid)
        ElseIf Me.IsTag(f, TagTypes.Xiph) Then
            ' Xiph keys are upper case with underscores, unlike the other branches; ReadFromTag
            ' swaps in this set of names for Xiph.
            TagLibHelper.SetOggFrameText(f, "SUBTITLE", _SubTitle)
            TagLibHelper.SetOggFrameText(f, "MOOD", _Mood)
            TagLibHelper.SetOggFrameText(f, "ISRC", _MusicCdIdentifier)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ALBUMARTISTID", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ALBUMID", _MusicBrainzAlbumID)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ARTISTID", _MusicBrainzArtistID)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_DISCID", _MusicBrainzDiscID)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_TRMID", _MusicBrainzTrmID)
            TagLibHelper.SetOggFrameText(f, "MUSICIP_PUID", _MusicIPPuid)
        End If

        'begin custom tags by media type
        TagLibHelper.SetTagText(f, "AlbumReview", _AlbumReview)
        ' These go through SetTagText like TCMP, with the same key for every tag type, and
        ' ReadFromTag reads them back with GetTagText under the same keys.
        TagLibHelper.SetTagText(f, "ArtistBio", _ArtistBio)
        TagLibHelper.SetTagText(f, "AmgAlbumID", _AmgAlbumID)
        TagLibHelper.SetTagText(f, "AmgArtistID", _AmgArtistID)
        TagLibHelper.SetTagText(f, "ZuneAlbumID", _ZuneAlbumID)
        TagLibHelper.SetTagText(f, "ZuneArtistID", _ZuneArtistID)
        TagLibHelper.SetTagText(f, "ZuneTitleID", _ZuneTitleID)

        ' The file is only changed by Save, whose errors reach the caller. An exception before
        ' this point leaves it untouched.
        f.Save()
    End Sub

    ''' <summary>
    ''' Reads back every field SaveToTag writes, with the pictures, Properties and TagTypes. A file
    ''' TagLib can't open leaves the fields as they are, Properties Nothing and IsEmpty True.
    ''' </summary>
    Public Overridable Sub ReadFromTag()
        Dim f As TagLib.File
        Try
            ' Any exception from Create is caught here, unlike in SaveToTag. A missing, locked,
            ' unsupported or corrupt file therefore ends the same way, with IsEmpty True.
            f = TagLib.File.Create(_Filename)
        Catch ex As Exception
            _IsEmpty = True
            Return
        End Try

        With f.Tag
            ' Nothing strings from TagLib become "", so the string fields keep their non-Nothing
            ' default.
            _Album = If(.Album, "")
            ' The group lists are replaced with fresh copies, so lists handed out earlier by the
            ' properties no longer belong to this object.
            _AlbumArtists = ArrayToList(.AlbumArtists)
            ' CInt checks the range, so a stored value above Integer.MaxValue throws here. Fields
            ' assigned before this line have already changed by then.
            _BeatsPerMinute = CInt(.BeatsPerMinute)
            _Comment = If(.Comment, "")
            _Composers = ArrayToList(.Composers)
            _Conductor = If(.Conductor, "")
            _Copyright = If(.Copyright, "")
            _Disc = CInt(.Disc)
            _DiscCount = CInt(.DiscCount)
            _Genres = ArrayToList(.Genres)
            _Grouping = If(.Grouping, "")
            _Lyrics = If(.Lyrics, "")
            _Performers = ArrayToList(.Performers)
            _Title = If(.Title, "")
            _Track = CInt(.Track)
            _TrackCount = CInt(.TrackCount)
            _Year = CInt(.Year)
            ' Here IsEmpty comes from the tag, so it can be True even after a successful open.
            _IsEmpty = .IsEmpty
            ' Each embedded picture is converted to an Image through TagLibHelper, and its type is
            ' cast with CType. The result replaces the whole list.
            _Pictures = .Pictures.Select(Function(p) New TagPicture(p.Description, TagLibHelper.PictureToImage(p), p.MimeType, CType(p.Type, PictureType))).ToList
        End With

        ' Only text equal to True.ToString sets the flag; any other text gives False.
        _isCompilation = (TagLibHelper.GetTagText(f, "TCMP") = True.ToString)
        ' Reset first so that only an ID3v2 file fills it; reading a file without ID3v2 leaves it
        ' empty instead of keeping earlier ratings.
        _Popularimeter = New List(Of Popularimeter)

        ' The same names SaveToTag writes under, for the first tag type it finds.
        Dim mb() As String = {"MusicBrainz Album Artist Id", "MusicBrainz Album Id", "MusicBrainz Artist Id", "MusicBrainz DiscID", "MusicBrainz TRM Id", "MusicIP PUID"}
        ' text stays Nothing when the file has none of the five tag types. In that case the
        ' MusicBrainz and PUID fields keep their previous values, as do subtitle, mood and CD
        ' identifier.
        Dim text As Func(Of String, String) = Nothing
        If Me.IsTag(f, TagTypes.Id3v2) Then
            _SubTitle = TagLibHelper.GetId3V2TextFrameText(f, "TIT3")
            _Mood = TagLibHelper.GetId3V2TextFrameText(f, "TMOO")
            _MusicCdIdentifier = TagLibHelper.GetId3V2TextFrameText(f, "TSRC")
            _Popularimeter = TagLibHelper.GetId3V2Popularimeter(f)
            ' For ID3v2 the MusicBrainz and PUID values are read as user text frames, under the
            ' default names in mb.
            text = Function(k) TagLibHelper.GetId3V2UserFrameText(f, k)
        ElseIf Me.IsTag(f, TagTypes.Ape) Then
            text = Function(k) TagLibHelper.GetApeFrameText(f, k)
            _SubTitle = text("Subtitle") : _Mood = text("Mood") : _MusicCdIdentifier = text("ISRC")
        ElseIf Me.IsTag(f, TagTypes.Apple) Then
            text = Function(k) TagLibHelper.GetAppleFrameText(f, k)
            _SubTitle = text("SUBTITLE") : _Mood = text("MOOD") : _MusicCdIdentifier = text("ISRC")
        ElseIf Me.IsTag(f, TagTypes.Asf) Then
            text = Function(k) TagLibHelper.GetAsfFrameText(f, k)
            _SubTitle = text("WM/SubTitle") : _Mood = text("WM/Mood") : _MusicCdIdentifier = text("WM/MCDI")
        ElseIf Me.IsTag(f, TagTypes.Xiph) Then
            text = Function(k) TagLibHelper.GetOggFrameText(f, k)
            _SubTitle = text("SUBTITLE") : _Mood = text("MOOD") : _MusicCdIdentifier = text("ISRC")
            ' Xiph uses different key names, so mb is replaced. The entries must stay in the order
            ' the assignments below expect: album artist, album, artist, disc, TRM, PUID.
            mb = {"MUSICBRAINZ_ALBUMARTISTID", "MUSICBRAINZ_ALBUMID", "MUSICBRAINZ_ARTISTID", "MUSICBRAINZ_DISCID", "MUSICBRAINZ_TRMID", "MUSICIP_PUID"}
        End If
        If text IsNot Nothing Then
            ' mb(0) to mb(5) map to fields by position, so both name arrays must keep the same
            ' order.
            _MusicBrainzAlbumArtistID = text(mb(0))
            _MusicBrainzAlbumID = text(mb(1))
            _MusicBrainzArtistID = text(mb(2))
            _MusicBrainzDiscID = text(mb(3))
            _MusicBrainzTrmID = text(mb(4))
            _MusicIPPuid = text(mb(5))
        End If

        ' Read for every tag type, matching how SaveToTag writes them.
        _AlbumReview = TagLibHelper.GetTagText(f, "AlbumReview")
        _ArtistBio = TagLibHelper.GetTagText(f, "ArtistBio")
        _AmgAlbumID = TagLibHelper.GetTagText(f, "AmgAlbumID")
        _AmgArtistID = TagLibHelper.GetTagText(f, "AmgArtistID")
        _ZuneAlbumID = TagLibHelper.GetTagText(f, "ZuneAlbumID")
        _ZuneArtistID = TagLibHelper.GetTagText(f, "ZuneArtistID")
        _ZuneTitleID = TagLibHelper.GetTagText(f, "ZuneTitleID")

        With f.Properties
            ' A new TagProperties replaces the old one on each successful read, with MediaTypes
            ' cast by CType.
            _Properties = New TagProperties(.AudioBitrate, .AudioChannels, .AudioSampleRate, .Description, .Duration, CType(.MediaTypes, MediaTypes), .VideoWidth, .VideoHeight)
        End With
        ' Recorded last; SaveToTag doesn't read it.
        _TagTypes = f.TagTypes
    End Sub

    ''' <summary>
    ''' Returns the first picture whose Type equals pt, or Nothing when none matches. _Pictures must
    ''' not be Nothing.
    ''' </summary>
    Public Function GetPicture(ByVal pt As PictureType) As TagPicture
        Dim tp As TagPicture = Nothing
        For i As Integer = 0 To _Pictures.Count - 1
            If _Pictures(i).Type = pt Then
                Return _Pictures(i)
            End If
        Next
        Return tp
    End Function

    ''' <summary>
    ''' Splits on ';' and trims each piece, reversing the Joined properties: "A; B" gives {"A",
    ''' "B"}. Empty pieces are kept, so "" gives one empty entry and "A;;B" gives three. text must
    ''' not be Nothing.
    ''' </summary>
    Public Function Split(ByVal text As String) As List(Of String)
        Dim l As New List(Of String)
        Dim a() As String = text.Split(";"c)
        For i As Integer = 0 To a.Length - 1
            l.Add(a(i).Trim)
        Next
        Return l
    End Function

End Class
