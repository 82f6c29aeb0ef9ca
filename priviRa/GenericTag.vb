Imports Microsoft.Win32
Imports TagLib

''' <summary>
''' A class for storing all possible tag frames.
''' </summary>
<Serializable()> _
Public Class GenericTag

#Region "Constructor"

    ''' <summary>
    ''' Filename has no setter, so SaveToTag always writes back to the path given here.
    ''' </summary>
    Public Sub New(ByVal filename As String)
        Me._Filename = filename
        StartUp()
    End Sub

    ''' <summary>
    ''' Every list field starts empty rather than Nothing, so the Joined properties, GetPicture and
    ''' SaveToTag work on a new object.
    ''' </summary>
    Private Sub StartUp()
        _AlbumArtists = New List(Of String)
        _Composers = New List(Of String)
        _Genres = New List(Of String)
        _Performers = New List(Of String)
        _Pictures = New List(Of TagPicture)
        _Popularimeter = New List(Of Popularimeter)
    End Sub

#End Region

#Region "fields"
    Private _Album As String = ""
    Private _AlbumArtists As List(Of String)
    Private _BeatsPerMinute As Integer = 0
    Private _Comment As String = ""
    Private _Composers As List(Of String)
    Private _Conductor As String = ""
    Private _Copyright As String = ""
    Private _Disc As Integer = 0
    Private _DiscCount As Integer = 0
    Private _Genres As List(Of String)
    Private _Grouping As String = ""
    Private _Lyrics As String = ""
    Private _Performers As List(Of String)
    Private _Pictures As List(Of TagPicture)
    Private _Title As String = ""
    Private _Track As Integer = 0
    Private _TrackCount As Integer = 0
    Private _Year As Integer = 0
    ''' <summary>
    ''' 0 sets no TagTypes flags.
    ''' </summary>
    Private _TagTypes As TagTypes = 0

    Private _AlbumReview As String = ""
    Private _AmgArtistID As String = ""
    Private _AmgAlbumID As String = ""
    Private _ArtistBio As String = ""
    Private _Filename As String = ""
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
    Private _Popularimeter As List(Of Popularimeter)
    Private _SubTitle As String = ""
    Private _ZuneArtistID As String = ""
    Private _ZuneAlbumID As String = ""
    Private _ZuneTitleID As String = ""
    Private _IsEmpty As Boolean = False
    Private _Properties As TagProperties = Nothing

#End Region

#Region "private methods"
    ''' <summary>
    ''' Copies element by element in order. A Nothing array throws on Length.
    ''' </summary>
    Private Function ArrayToList(ByVal s() As String) As List(Of String)
        Dim returner As New List(Of String)
        For i As Integer = 0 To s.Length - 1
            returner.Add(s(i))
        Next
        Return returner
    End Function

    ''' <summary>
    ''' Builds the picture array for a tag. Entries with no image, or an image 10 pixels wide or
    ''' less, are dropped: a 10-pixel-wide image is left out, an 11-pixel one kept.
    ''' </summary>
    Private Function PictureListToArray() As IPicture()
        Dim list As New List(Of IPicture)
        For i As Integer = 0 To _Pictures.Count - 1
            If Not _Pictures(i).Image Is Nothing Then
                If _Pictures(i).Image.Width > 10 Then
                    Dim p As IPicture
                    p = TagLibHelper.ImageToPicture(_Pictures(i).Image)
                    ' Description, MIME type and picture type come from the stored entry,
                    ' replacing whatever the converted picture carried.
                    p.Description = _Pictures(i).Description
                    p.MimeType = _Pictures(i).MimeType
                    p.Type = _Pictures(i).Type
                    list.Add(p)
                End If
            End If
        Next
        Return list.ToArray
    End Function

    ''' <summary>
    ''' Nothing and an empty list both give an empty string, so the First properties need no null
    ''' check.
    ''' </summary>
    Private Shared Function FirstInGroup(ByVal group As List(Of String)) As String
        If group Is Nothing Then Return ""
        If group.Count = 0 Then Return ""
        Return group(0)
    End Function

    ''' <summary>
    ''' Joins with "; ", the separator Split reads back: {"A", "B"} gives "A; B", and an empty list
    ''' gives "". An entry that itself contains ";" comes back as two entries after Split.
    ''' </summary>
    Private Shared Function JoinGroup(ByVal group As List(Of String)) As String
        If group Is Nothing Then Return ""
        Return String.Join("; ", group.ToArray)
    End Function

#End Region

#Region "public properties"
    ''' <summary>
    ''' The album property stores the name of the subject
    '''       matter to which the media file belongs.
    ''' </summary>
    Public Property Album() As String
        Get
            Return _Album
        End Get
        Set(ByVal value As String)
            _Album = value
        End Set
    End Property
    ''' <summary>
    ''' The album artist
    ''' </summary>
    Public Property AlbumArtists() As List(Of String)
        Get
            ' The list properties hand out the stored list itself, so edits made through the
            ' returned list change this object and what SaveToTag writes.
            Return _AlbumArtists
        End Get
        Set(ByVal value As List(Of String))
            _AlbumArtists = value
        End Set
    End Property
    ''' <summary>
    '''The artists property contains
    '''       the names of the artists who contributed
    '''       to this media file.
    ''' </summary>
    ''' <remarks>For album artists use AlbumArtists. For track artists, use Performers</remarks>
    <Obsolete("For album artists use AlbumArtists. For track artists, use Performers")> Public Property Artists() As List(Of String)
        Get
            ' Artists and Performers share one list; a list set through either one replaces the
            ' other.
            Return Performers
        End Get
        Set(ByVal value As List(Of String))
            Performers = value
        End Set
    End Property
    ''' <summary>
    ''' The BPM property stores the frequency,
    '''      in Beats Per Minute at which the computer,
    '''      or a group of performers, should play the
    '''      music in order to reach the desired tempo.
    ''' </summary>
    Public Property BeatsPerMinute() As Integer
        Get
            Return _BeatsPerMinute
        End Get
        Set(ByVal value As Integer)
            _BeatsPerMinute = value
        End Set
    End Property

    ''' <summary>
    ''' The comment property stores any comments
    '''      related to the media file
    ''' </summary>
    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    ''' <summary>
    ''' The composers property contains the names
    '''       of the composers who contributed to this media file.
    ''' </summary>
    Public Property Composers() As List(Of String)
        Get
            Return _Composers
        End Get
        Set(ByVal value As List(Of String))
            _Composers = value
        End Set
    End Property

    ''' <summary>
    ''' The conductor property contains the name of the
    '''     conductor who lead the performers or orchestra
    '''     who played this media file. Ex. Leonard Bernstein
    ''' </summary>
    Public Property Conductor() As String
        Get
            Return _Conductor
        End Get
        Set(ByVal value As String)
            _Conductor = value
        End Set
    End Property

    ''' <summary>
    ''' The copyright property stores the copyright
    '''      information that identifies the legal owners
    '''      of this media file.
    ''' </summary>
    Public Property Copyright() As String
        Get
            Return _Copyright
        End Get
        Set(ByVal value As String)
            _Copyright = value
        End Set
    End Property

    ''' <summary>
    ''' The disc property stores the album disc on which
    '''      this media file was produced. This is typically
    '''      used on Box Sets and multi-disc albums.
    ''' </summary>
    Public Property Disc() As Integer
        Get
            Return _Disc
        End Get
        Set(ByVal value As Integer)
            _Disc = value
        End Set
    End Property
    ''' <summary>
    ''' The disc count property stores the number of
    '''      disks within the album to which this media
    '''      file belongs.
    ''' </summary>
    Public Property DiscCount() As Integer
        Get
            Return _DiscCount
        End Get
        Set(ByVal value As Integer)
            _DiscCount = value
        End Set
    End Property
    ''' <summary>
    ''' The genres property
    ''' </summary>
    Public Property Genres() As List(Of String)
        Get
            Return _Genres
        End Get
        Set(ByVal value As List(Of String))
            _Genres = value
        End Set
    End Property
    ''' <summary>
    ''' The grouping property stores any grouping
    '''      information related to the contents of media file.
    ''' </summary>
    Public Property Grouping() As String
        Get
            Return _Grouping
        End Get
        Set(ByVal value As String)
            _Grouping = value
        End Set
    End Property
    ''' <summary>
    ''' The lyrics property stores the transcript
    '''      of the words spoken or sang within the media file.
    ''' </summary>
    Public Property Lyrics() As String
        Get
            Return _Lyrics
        End Get
        Set(ByVal value As String)
            _Lyrics = value
        End Set
    End Property

    ''' <summary>
    ''' The performers property contains the names
    '''       of the artists featured in this media file.
    ''' </summary>
    Public Property Performers() As List(Of String)
        Get
            Return _Performers
        End Get
        Set(ByVal value As List(Of String))
            _Performers = value
        End Set
    End Property

    ''' <summary>
    ''' The pictures property stores all pictures and
    '''      cover art for the media item.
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
    ''' The title property stores the name of the media file.
    ''' </summary>
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            _Title = value
        End Set
    End Property

    ''' <summary>
    ''' The track property stores the track number of the
    '''      media file within the album
    ''' </summary>
    Public Property Track() As Integer
        Get
            Return _Track
        End Get
        Set(ByVal value As Integer)
            _Track = value
        End Set
    End Property
    ''' <summary>
    ''' The track count property stores the number of tracks
    '''      within this media files album
    ''' </summary>
    Public Property TrackCount() As Integer
        Get
            Return _TrackCount
        End Get
        Set(ByVal value As Integer)
            _TrackCount = value
        End Set
    End Property

    ''' <summary>
    ''' The year property stores the year this media item was created
    ''' </summary>
    Public Property Year() As Integer
        Get
            Return _Year
        End Get
        Set(ByVal value As Integer)
            _Year = value
        End Set
    End Property

    Public Property TagTypes() As TagLib.TagTypes
        Get
            Return _TagTypes
        End Get
        Set(ByVal value As TagLib.TagTypes)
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
    ''' Determines if object is empty
    ''' </summary>
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Return _IsEmpty
        End Get
    End Property
    Public ReadOnly Property Properties() As TagProperties
        Get
            Return _Properties
        End Get
    End Property
#End Region

#Region "public read only list access properties"

    Public ReadOnly Property FirstAlbumArtist() As String
        Get
            Return FirstInGroup(_AlbumArtists)
        End Get
    End Property

    Public ReadOnly Property FirstComposer() As String
        Get
            Return FirstInGroup(_Composers)
        End Get
    End Property

    Public ReadOnly Property FirstGenre() As String
        Get
            Return FirstInGroup(_Genres)
        End Get
    End Property

    Public ReadOnly Property FirstPerformer() As String
        Get
            Return FirstInGroup(_Performers)
        End Get
    End Property

    Public ReadOnly Property JoinedAlbumArtists() As String
        Get
            Return JoinGroup(_AlbumArtists)
        End Get
    End Property

    Public ReadOnly Property JoinedComposers() As String
        Get
            Return JoinGroup(_Composers)
        End Get
    End Property

    Public ReadOnly Property JoinedGenres() As String
        Get
            Return JoinGroup(_Genres)
        End Get
    End Property

    Public ReadOnly Property JoinedPerformers() As String
        Get
            Return JoinGroup(_Performers)
        End Get
    End Property

#End Region

#Region "public read only properties"


    ''' <summary>
    ''' Declared Default, so an instance can be indexed as obj(file, types). It reads only the
    ''' file's tag types, not this object's fields, and needs a non-Nothing file.
    ''' </summary>
    Default Public ReadOnly Property IsTag(ByVal f As File, ByVal t As TagTypes) As Boolean
        Get
            Return TagLibHelper.ContainsTagType(f.TagTypes, t)
        End Get
    End Property

#End Region

#Region "public methods"
    ''' <summary>
    ''' Takes self and save to the the information to disk.
    ''' </summary>
    Overridable Sub SaveToTag()
        ' An empty filename throws here. A file that cannot be opened or saved throws to the
        ' caller below. SaveToTag does not write PlayCount.
        If String.IsNullOrEmpty(_Filename) Then
            Throw New FieldAccessException("Filename is empty")
        End If

        ' Every exception from opening, including unsupported or corrupt files, ends the call
        ' without writing and is passed on to the caller.
        Dim f As TagLib.File = TagLib.File.Create(_Filename)

        ' These assignments change the tag in memory only. Nothing reaches disk until f.Save
        ' below.
        f.Tag.Album = _Album
        ' AlbumArtists, Composers, Genres and Performers must not be Nothing here, because ToArray
        ' on a Nothing list throws before anything is saved. The constructor fills them, but their
        ' setters accept Nothing.
        f.Tag.AlbumArtists = _AlbumArtists.ToArray
        ' CUInt throws OverflowException for a negative value, and these conversions sit outside
        ' any Try. A negative BPM, disc, disc count, track, track count or year therefore reaches
        ' the caller, and the file is left unwritten. Zero converts to 0.
        f.Tag.BeatsPerMinute = CUInt(_BeatsPerMinute)
        f.Tag.Comment = _Comment
        f.Tag.Composers = _Composers.ToArray
        f.Tag.Conductor = _Conductor
        f.Tag.Copyright = _Copyright
        f.Tag.Disc = CUInt(_Disc)
        f.Tag.DiscCount = CUInt(_DiscCount)
        f.Tag.Genres = _Genres.ToArray
        f.Tag.Grouping = _Grouping
        f.Tag.Lyrics = _Lyrics
        f.Tag.Performers = _Performers.ToArray
        f.Tag.Title = _Title
        f.Tag.Track = CUInt(_Track)
        f.Tag.TrackCount = CUInt(_TrackCount)
        f.Tag.Year = CUInt(_Year)
        f.Tag.Pictures = PictureListToArray()

        'compilaiton flag
        TagLibHelper.SetTagText(f, "TCMP", Me._isCompilation.ToString)

        'id3v2
        If Me.IsTag(f, TagTypes.Id3v2) = True Then
            ' Only the first format the file carries, in the order Id3v2, Ape, Apple, Asf, Xiph,
            ' gets these fields. A file holding both Id3v2 and Ape tags receives them in the Id3v2
            ' tag alone.
            TagLibHelper.SetId3V2TextFrameText(f, "TIT3", _SubTitle)
            ' Mood is written to both the native frame and a private frame, so change the two
            ' together or the two readers will disagree.
            TagLibHelper.SetId3V2TextFrameText(f, "TMOO", _Mood) 'Native
            TagLibHelper.SetId3V2PrivateFrameText(f, "WM/Mood", _Mood) 'WMP
            TagLibHelper.SetId3V2TextFrameText(f, "TSRC", _MusicCdIdentifier)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
            TagLibHelper.SetId3V2UserFrameText(f, "MusicIP PUID", _MusicIPPuid)
            TagLibHelper.SetId3V2Popularimeter(f, _Popularimeter)
            'Ape
        ElseIf Me.IsTag(f, TagTypes.Ape) = True Then
            TagLibHelper.SetApeFrameText(f, "Subtitle", _SubTitle)
            TagLibHelper.SetApeFrameText(f, "Mood", _Mood)
            TagLibHelper.SetApeFrameText(f, "ISRC", _MusicCdIdentifier)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
            TagLibHelper.SetApeFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
            TagLibHelper.SetApeFrameText(f, "MusicIP PUID", _MusicIPPuid)
            'apple
        ElseIf Me.IsTag(f, TagTypes.Apple) = True Then
            TagLibHelper.SetAppleFrameText(f, "SUBTITLE", _SubTitle)
            TagLibHelper.SetAppleFrameText(f, "MOOD", _Mood)
            TagLibHelper.SetAppleFrameText(f, "ISRC", _MusicCdIdentifier)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
            TagLibHelper.SetAppleFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
            TagLibHelper.SetAppleFrameText(f, "MusicIP PUID", _MusicIPPuid)
        ElseIf Me.IsTag(f, TagTypes.Asf) = True Then
            'asf
            TagLibHelper.SetAsfFrameText(f, "WM/SubTitle", _SubTitle)
            TagLibHelper.SetAsfFrameText(f, "WM/Mood", _Mood)
            TagLibHelper.SetAsfFrameText(f, "WM/MCDI", _MusicCdIdentifier)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
            TagLibHelper.SetAsfFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
            TagLibHelper.SetAsfFrameText(f, "MusicIP PUID", _MusicIPPuid)
        ElseIf Me.IsTag(f, TagTypes.Xiph) = True Then
            'ogg
            TagLibHelper.SetOggFrameText(f, "SUBTITLE", _SubTitle)
            ' Xiph comments use upper-case keys with underscores, so these names differ from the
            ' other branches even where the field is the same.
            TagLibHelper.SetOggFrameText(f, "MOOD", _Mood)
            TagLibHelper.SetOggFrameText(f, "ISRC", _MusicCdIdentifier)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ALBUMARTISTID", _MusicBrainzAlbumArtistID)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ALBUMID", _MusicBrainzAlbumID)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ARTISTID", _MusicBrainzArtistID)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_DISCID", _MusicBrainzDiscID)
            TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_TRMID", _MusicBrainzTrmID)
            TagLibHelper.SetOggFrameText(f, "MUSICIP_PUID", _MusicIPPuid)
        End If

        ' These keys and the compilation flag above are written whatever the tag format. The flag
        ' is stored as the text "True" or "False".
        TagLibHelper.SetTagText(f, "AlbumReview", _AlbumReview)
        TagLibHelper.SetTagText(f, "ArtistBio", _ArtistBio)
        TagLibHelper.SetTagText(f, "AmgAlbumID", _AmgAlbumID)
        TagLibHelper.SetTagText(f, "AmgArtistID", _AmgArtistID)
        TagLibHelper.SetTagText(f, "ZuneAlbumID", _ZuneAlbumID)
        TagLibHelper.SetTagText(f, "ZuneArtistID", _ZuneArtistID)
        TagLibHelper.SetTagText(f, "ZuneTitleID", _ZuneTitleID)

        ' A failed save is passed on to the caller, so a normal return means the file was
        ' written.
        f.Save()


    End Sub
    ''' <summary>
    ''' Gets a picture of the defined types
    ''' </summary>
    Public Function GetPicture(ByVal pt As PictureType) As TagPicture
        ' Returns the first picture of the given type in list order, or Nothing when none matches.
        Dim r As TagPicture = Nothing
        For x As Integer = 0 To _Pictures.Count - 1
            If _Pictures(x).Type = pt Then
                Return _Pictures(x)
            End If
        Next
        Return r
    End Function
    ''' <summary>
    ''' Given a string terminated by semicolons, it
    '''       splits the string into their components.
    ''' </summary>
    Public Function Split(ByVal text As String) As List(Of String)
        Dim returner As New List(Of String)
        ' Every separator yields an entry. "Rock; Pop" gives {"Rock", "Pop"}, but "Rock;" gives
        ' {"Rock", ""} and an empty string gives {""}. A Nothing text throws.
        Dim s() As String = text.Split(New Char() {";"c})
        For i = 0 To s.Length - 1
            ' Trimming drops the space that JoinGroup adds after each separator, so joined text
            ' splits back into the original entries.
            returner.Add(s(i).Trim)
        Next
        Return returner
    End Function

#End Region
End Class

<Serializable()> _
Public Class Popularimeter
#Region "private fields"
    Private _PlayCount As ULong = 0
    Private _Rating As Byte = 0
    Private _user As String = ""
#End Region

#Region "-ctor-"

    Public Sub New()
        'do nothing
    End Sub

    ''' <summary>
    ''' Rating is a Byte and holds only 0 to 255.
    ''' </summary>
    Public Sub New(ByVal playCount As ULong, ByVal rating As Byte, ByVal user As String)
        _PlayCount = playCount
        _Rating = rating
        _user = user
    End Sub

#End Region

#Region "public properties"
    ''' <summary>
    ''' The number of times the media file was played
    ''' </summary>
    Public Property PlayCount() As ULong
        Get
            Return _PlayCount
        End Get
        Set(ByVal value As ULong)
            _PlayCount = value
        End Set
    End Property
    ''' <summary>
    ''' A 0 to 255 decimal rating the user has assigned
    '''      to the media file. For Windows computers
    '''      the rating 0-31 has no stars, 33-95 is one star,
    '''      96-159 is two stars, 160-223 is three stars, and 224-255 is five stars.
    ''' </summary>
    Public Property Rating() As Byte
        Get
            Return _Rating
        End Get
        Set(ByVal value As Byte)
            _Rating = value
        End Set
    End Property

    ''' <summary>
    ''' The user property contains the user identifier of the person who
    '''     is responsible for the rating and playcount of the media file
    ''' </summary>
    Public Property User() As String
        Get
            Return _user
        End Get
        Set(ByVal value As String)
            _user = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' This class is used to store pictures which are
'''     constructed from the common interface TagLib.IPicture
''' </summary>
<Serializable()> _
Public Class TagPicture

    Public Sub New()
        'do nothing
    End Sub

    Public Sub New(ByVal description As String, _
                   ByVal image As System.Drawing.Image, _
                   ByVal mimetype As String, _
                   ByVal picType As PictureType)
        _Description = description
        _Image = image
        _MimeType = mimetype
        _Type = picType
    End Sub

#Region "private fields"
    Private _Description As String = ""
    Private _Image As System.Drawing.Image = Nothing
    Private _MimeType As String = ""
    ''' <summary>
    ''' A picture made with the parameterless constructor counts as ARTIST_PERFORMER until Type is
    ''' set, so GetPicture for that type can return it.
    ''' </summary>
    Private _Type As PictureType = PictureType.ARTIST_PERFORMER
#End Region

#Region "public properties"
    ''' <summary>
    ''' Any additional information about this picture
    ''' </summary>
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    ''' <summary>
    ''' A System.Drawing.Image which has been set from the
    '''  data parameter passed in.
    ''' </summary>
    Public Property Image() As System.Drawing.Image
        Get
            Return _Image
        End Get
        Set(ByVal value As System.Drawing.Image)
            _Image = value
        End Set
    End Property

    ''' <summary>
    ''' The mime type of the data loaded into a picture
    ''' </summary>
    Public Property MimeType() As String
        Get
            Return _MimeType
        End Get
        Set(ByVal value As String)
            _MimeType = value
        End Set
    End Property

    ''' <summary>
    ''' Sets or gets the type of picture structured.
    ''' </summary>
    Public Property Type() As PictureType
        Get
            Return _Type
        End Get
        Set(ByVal value As PictureType)
            _Type = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Values are fixed by the constructor; every property is read-only.
''' </summary>
<Serializable()> _
Public Class TagProperties

    Public Sub New(ByVal audioBitrate As Integer, _
                   ByVal audioChannels As Integer, _
                   ByVal audioSampleRate As Integer, _
                   ByVal description As String, _
                   ByVal duration As TimeSpan, _
                   ByVal mediaType As MediaTypes, _
                   ByVal videoWidth As Integer, _
                   ByVal videoHeight As Integer)
        _AudioBitrate = audioBitrate
        _AudioChannels = audioChannels
        _AudioSampleRate = audioSampleRate
        _Description = description
        _Duration = duration
        _mediaTypes = mediaType
        _VideoWidth = videoWidth
        _VideoHeight = videoHeight
    End Sub

#Region "private fields"
    Private _AudioBitrate As Integer = 0
    Private _AudioChannels As Integer = 0
    Private _AudioSampleRate As Integer = 0
    Private _Description As String = ""
    Private _Duration As TimeSpan = TimeSpan.FromSeconds(0)
    Private _mediaTypes As MediaTypes = MediaTypes.None
    Private _VideoWidth As Integer = 0
    Private _VideoHeight As Integer = 0
#End Region

#Region "public readonly properties"
    ''' <summary>
    ''' Gets the bitrate of the audio bitstream.
    ''' </summary>
    ReadOnly Property AudioBitrate() As Integer
        Get
            Return _AudioBitrate
        End Get
    End Property

    ''' <summary>
    ''' Gets the number of audio channels encoded into the bitstream.
    ''' </summary>
    ReadOnly Property AudioChannels() As Integer
        Get
            Return _AudioChannels
        End Get
    End Property

    ''' <summary>
    ''' Gets the frequency at which the audio bitstream was sampled
    ''' </summary>
    ReadOnly Property AudioSampleRate() As Integer
        Get
            Return _AudioSampleRate
        End Get
    End Property

    ''' <summary>
    ''' This property gets an addition descriptor for the media type
    ''' </summary>
    ReadOnly Property Description() As String
        Get
            Return _Description
        End Get
    End Property

    ''' <summary>
    ''' Gets the duration of the media file
    ''' </summary>
    ReadOnly Property Duration() As TimeSpan
        Get
            Return _Duration
        End Get
    End Property

    ''' <summary>
    ''' Gets the media type of this file
    ''' </summary>
    ReadOnly Property MediaTypes() As MediaTypes
        Get
            Return _mediaTypes
        End Get
    End Property

    ''' <summary>
    ''' Gets the width of the largest video stream.
    ''' </summary>
    ReadOnly Property VideoWidth() As Integer
        Get
            Return _VideoWidth
        End Get
    End Property

    ''' <summary>
    ''' Gets the height of the largest video stream.
    ''' </summary>
    ReadOnly Property VideoHeight() As Integer
        Get
            Return _VideoHeight
        End Get
    End Property

#End Region
End Class
