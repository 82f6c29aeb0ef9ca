''' <summary>
''' Holds a track's tag fields in memory as plain properties and writes them into the audio file
''' named at construction, through TagLib. The constructor stores the filename and StartUp creates
''' the list fields. Callers can then fill properties in any order before calling SaveToTag.
''' SaveToTag opens the file, copies the standard fields into TagLib's common tag, writes mood,
''' subtitle, ISRC, MusicBrainz and similar values into the first of the Id3v2, Ape, Apple, Asf or
''' Xiph tags the file has, and saves. Nothing in this class reads values back from a file. The
''' First and Joined shortcuts and Split convert between the lists and single "; "-separated
''' strings.
''' </summary>
<Serializable()> _
Public Class GenericTag
	''' <summary>
	''' The filename is kept for SaveToTag and cannot be changed later, since Filename has no
	''' setter. StartUp must run here so that no list field is Nothing when SaveToTag calls ToArray
	''' on the lists or loops over the popularimeters.
	''' </summary>
	Public Sub New(ByVal filename As String)
		_Filename = filename
		StartUp()
	End Sub

#Region "private class stuff"
	''' <summary>
	''' Gives every list field an empty list. The text and number fields already start at "" or 0
	''' from their declarations, so saving a fresh instance writes empty and zero values over the
	''' file's own.
	''' </summary>
	Private Sub StartUp()
		_AlbumArtists = New List(Of String)
		_Composers = New List(Of String)
		_Genres = New List(Of String)
		_Performers = New List(Of String)
		_Pictures = New List(Of TagPicture)

		' An empty list here makes SaveToTag remove every POPM frame from an Id3v2 file.
		_Popularimeter = New List(Of Popularimeter)
	End Sub


	''' <summary>
	''' Copies the array's elements into a new list in the same order; an empty array gives an empty
	''' list.
	''' </summary>
	Private Function ArrayToList(ByVal s() As String) As List(Of String)
		Dim l As New List(Of String)
		For i As Integer = 0 To s.Length - 1
			l.Add(s(i))
		Next
		Return l
	End Function


	''' <summary>
	''' Builds the array that SaveToTag assigns to the file's pictures. Only entries with an image
	''' wider than 10 pixels are kept, so a 10-pixel-wide image is dropped and an 11-pixel-wide one
	''' is written. Each kept image is encoded by ImageToPicture, then gets this entry's
	''' description, MIME type and picture type.
	''' </summary>
	Private Function PictureListToArray() As TagLib.IPicture()
		Dim ipicture As New List(Of TagLib.IPicture)()
		For i As Integer = 0 To Pictures.Count - 1
			If Pictures(i).Image IsNot Nothing AndAlso Pictures(i).Image.Width > 10 Then
				Dim ip As TagLib.IPicture = TagLibHelper.ImageToPicture(Pictures(i).Image)
				ip.Description = Pictures(i).Description
				' The stored MimeType is written as it stands, even where ImageToPicture saved the
				' image as PNG because its own format had no encoder.
				ip.MimeType = Pictures(i).MimeType
				ip.Type = Pictures(i).Type
				ipicture.Add(ip)
			End If
		Next

		Return ipicture.ToArray()
	End Function


	''' <summary>
	''' Returns "" for a Nothing or empty list, so the First properties never return Nothing unless
	''' the first item itself is Nothing.
	''' </summary>
	Private Shared Function FirstInGroup(ByVal group As List(Of String)) As String
		If group Is Nothing Then
			Return ""
		End If
		If group.Count = 0 Then
			Return ""
		End If
		Return group(0)
	End Function


	''' <summary>
	''' Joins with "; ", e.g. {"A", "B"} gives "A; B". An empty list and Nothing both give "". Split
	''' turns such a string back into a list.
	''' </summary>
	Private Shared Function JoinGroup(ByVal group As List(Of String)) As String
		If group Is Nothing Then
			Return ""
		End If
		Return String.Join("; ", group.ToArray())
	End Function
#End Region


#Region "public class stuff"
#Region "1. tag properties"

#Region "Standard properties"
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

	Public Property Album() As String
		Get
			Return _Album
		End Get
		Set(ByVal value As String)
			_Album = value
		End Set
	End Property
	''' <summary>
	''' The setter keeps the caller's list itself, not a copy, so later changes to that list show up
	''' here and in the next save; the other list properties behave the same way.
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
	''' Reads and writes Performers, so both names share one list.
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
	Public Property BeatsPerMinute() As Integer
		Get
			Return _BeatsPerMinute
		End Get
		Set(ByVal value As Integer)
			_BeatsPerMinute = value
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
	Public Property Composers() As List(Of String)
		Get
			Return _Composers
		End Get
		Set(ByVal value As List(Of String))
			_Composers = value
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
	Public Property Genres() As List(Of String)
		Get
			Return _Genres
		End Get
		Set(ByVal value As List(Of String))
			_Genres = value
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
	Public Property Performers() As List(Of String)
		Get
			Return _Performers
		End Get
		Set(ByVal value As List(Of String))
			_Performers = value
		End Set
	End Property
	Public Property Pictures() As List(Of TagPicture)
		Get
			Return _Pictures
		End Get
		Set(ByVal value As List(Of TagPicture))
			_Pictures = value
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

#Region "helper properties"
	''' <summary>
	''' Starts as 0, with no flags set. SaveToTag chooses tag formats from the opened file's own
	''' TagTypes, not from this value.
	''' </summary>
	Private _TagTypes As TagLib.TagTypes = 0
	Public Property TagTypes() As TagLib.TagTypes
		Get
			Return _TagTypes
		End Get
		Set(ByVal value As TagLib.TagTypes)
			_TagTypes = value
		End Set
	End Property
#End Region

#Region "Non-standard and custom properties"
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
	Private _IsEmpty As Boolean = False
	Public ReadOnly Property IsEmpty() As Boolean
		Get
			Return _IsEmpty
		End Get
	End Property
#End Region

#End Region

	''' <summary>
	''' Starts as Nothing and has no setter in this class, so readers must allow for Nothing.
	''' </summary>
	Private _Properties As TagProperties = Nothing
	Public ReadOnly Property Properties() As TagProperties
		Get
			Return _Properties
		End Get
	End Property

#Region "properties shortcuts"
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
	''' <summary>
	''' A default property with parameters, so an instance g can be asked g(file, type). It looks
	''' only at the given file's TagTypes and at none of this object's fields. It is True only when
	''' every flag in t is set, e.g. Id3v2 Or Ape needs both.
	''' </summary>
	Default Public ReadOnly Property IsTag(ByVal f As TagLib.File, ByVal t As TagLib.TagTypes) As Boolean
		Get
			Return TagLibHelper.ContainsTagType(f.TagTypes, t)
		End Get
	End Property
#End Region

	''' <summary>
	''' Writes the fields into the file and saves it. An unsupported or corrupt file is left
	''' as it is; other opening errors and saving errors reach the caller.
	''' </summary>
	Public Overridable Sub SaveToTag()
		If String.IsNullOrEmpty(_Filename) Then
			Throw New FieldAccessException("Filename is empty")
		End If

		Dim f As TagLib.File

		' An unsupported or corrupt file ends the method with the file untouched; any other
		' failure to open it, such as a missing or locked file, reaches the caller.
		Try
			f = TagLib.File.Create(_Filename)
		Catch e As TagLib.UnsupportedFormatException
			Exit Sub
		Catch e2 As TagLib.CorruptFileException
			Exit Sub
		Catch e3 As Exception
			Throw
		End Try

		' Each value is written through TagLib's common Tag of the opened file. The four list
		' fields must not be Nothing here, since ToArray is called on each of them.
		f.Tag.Album = _Album
		f.Tag.AlbumArtists = _AlbumArtists.ToArray()
		f.Tag.BeatsPerMinute = _BeatsPerMinute
		f.Tag.Comment = _Comment
		f.Tag.Composers = _Composers.ToArray()
		f.Tag.Conductor = _Conductor
		f.Tag.Copyright = _Copyright
		f.Tag.Disc = _Disc
		f.Tag.DiscCount = _DiscCount
		f.Tag.Genres = _Genres.ToArray()
		f.Tag.Grouping = _Grouping
		f.Tag.Lyrics = _Lyrics
		f.Tag.Performers = _Performers.ToArray()
		f.Tag.Title = _Title
		f.Tag.Track = _Track
		f.Tag.TrackCount = _TrackCount
		f.Tag.Year = _Year
		' Sets the file's pictures to exactly the filtered array, so pictures left out by
		' PictureListToArray are not kept.
		f.Tag.Pictures = PictureListToArray()

		'' set compilation
		TagLibHelper.SetTagText(f, "TCMP", _isCompilation.ToString())

		'' set custom things
		If IsTag(f, TagLib.TagTypes.Id3v2) Then
			'' id3v2
			TagLibHelper.SetId3V2TextFrameText(f, "TIT3", _SubTitle)
			' Only one of the five branches runs, tested in the same order SetTagText uses, so a
			' file carrying both Id3v2 and Ape tags gets these values in its Id3v2 tag only. For
			' Id3v2, mood goes into the TMOO frame and also into a PRIV frame owned by "WM/Mood",
			' holding UTF-16 text with a closing zero. An empty mood removes that PRIV frame.
			TagLibHelper.SetId3V2TextFrameText(f, "TMOO", _Mood)
			TagLibHelper.SetId3V2PrivateFrameText(f, "WM/Mood", _Mood)
			' MusicCdIdentifier goes into the TSRC frame here, while the other branches use the
			' keys ISRC or WM/MCDI.
			TagLibHelper.SetId3V2TextFrameText(f, "TSRC", _MusicCdIdentifier)


			' These are user text frames keyed by the description. GetId3V2UserFrameText reads one
			' back with its values joined by "; ".
			TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
			TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
			TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
			TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
			TagLibHelper.SetId3V2UserFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
			TagLibHelper.SetId3V2UserFrameText(f, "MusicIP PUID", _MusicIPPuid)
			' Removes every POPM frame, then creates one frame per list entry, keyed by User. Two
			' entries with the same User share one frame, which keeps the later entry's rating and
			' play count.
			TagLibHelper.SetId3V2Popularimeter(f, _Popularimeter)
		ElseIf IsTag(f, TagLib.TagTypes.Ape) Then
			'' ape
			TagLibHelper.SetApeFrameText(f, "Subtitle", _SubTitle)
			TagLibHelper.SetApeFrameText(f, "Mood", _Mood)
			TagLibHelper.SetApeFrameText(f, "ISRC", _MusicCdIdentifier)

			' As with every Set helper, an empty field removes the item rather than writing an
			' empty one.
			TagLibHelper.SetApeFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
			TagLibHelper.SetApeFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
			TagLibHelper.SetApeFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
			TagLibHelper.SetApeFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
			TagLibHelper.SetApeFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
			TagLibHelper.SetApeFrameText(f, "MusicIP PUID", _MusicIPPuid)
		ElseIf IsTag(f, TagLib.TagTypes.Apple) Then
			'' apple
			TagLibHelper.SetAppleFrameText(f, "SUBTITLE", _SubTitle)
			' Each value goes into a "----" box with mean com.apple.iTunes and this name. The
			' MusicBrainz names match the Id3v2 and Ape branches, while subtitle and mood use
			' upper-case names.
			TagLibHelper.SetAppleFrameText(f, "MOOD", _Mood)
			TagLibHelper.SetAppleFrameText(f, "ISRC", _MusicCdIdentifier)


			TagLibHelper.SetAppleFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
			TagLibHelper.SetAppleFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
			TagLibHelper.SetAppleFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
			TagLibHelper.SetAppleFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
			TagLibHelper.SetAppleFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
			TagLibHelper.SetAppleFrameText(f, "MusicIP PUID", _MusicIPPuid)
		ElseIf IsTag(f, TagLib.TagTypes.Asf) Then
			'' asf
			TagLibHelper.SetAsfFrameText(f, "WM/SubTitle", _SubTitle)
			' SetAsfFrameText passes the text before the name, matching SetDescriptorString's
			' value-first order.
			TagLibHelper.SetAsfFrameText(f, "WM/Mood", _Mood)
			TagLibHelper.SetAsfFrameText(f, "WM/MCDI", _MusicCdIdentifier)

			TagLibHelper.SetAsfFrameText(f, "MusicBrainz Album Artist Id", _MusicBrainzAlbumArtistID)
			TagLibHelper.SetAsfFrameText(f, "MusicBrainz Album Id", _MusicBrainzAlbumID)
			TagLibHelper.SetAsfFrameText(f, "MusicBrainz Artist Id", _MusicBrainzArtistID)
			TagLibHelper.SetAsfFrameText(f, "MusicBrainz DiscID", _MusicBrainzDiscID)
			TagLibHelper.SetAsfFrameText(f, "MusicBrainz TRM Id", _MusicBrainzTrmID)
			TagLibHelper.SetAsfFrameText(f, "MusicIP PUID", _MusicIPPuid)
		ElseIf IsTag(f, TagLib.TagTypes.Xiph) Then
			'' ogg
			TagLibHelper.SetOggFrameText(f, "SUBTITLE", _SubTitle)
			TagLibHelper.SetOggFrameText(f, "MOOD", _Mood)
			TagLibHelper.SetOggFrameText(f, "ISRC", _MusicCdIdentifier)

			' Xiph fields use upper-case names with underscores in place of the spaced names of
			' the other branches, e.g. MUSICBRAINZ_ALBUMID for "MusicBrainz Album Id".
			TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ALBUMARTISTID", _MusicBrainzAlbumArtistID)
			TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ALBUMID", _MusicBrainzAlbumID)
			TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_ARTISTID", _MusicBrainzArtistID)
			TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_DISCID", _MusicBrainzDiscID)
			TagLibHelper.SetOggFrameText(f, "MUSICBRAINZ_TRMID", _MusicBrainzTrmID)
			TagLibHelper.SetOggFrameText(f, "MUSICIP_PUID", _MusicIPPuid)
		End If

		'' the following text fields seems to work with any type of tag
		TagLibHelper.SetTagText(f, "AlbumReview", _AlbumReview)
		' Like the TCMP value above, which is the text "True" or "False", these go through
		' SetTagText into the first tag type found, as user text in an Id3v2 tag. A file with none
		' of the five types gets none of them.
		TagLibHelper.SetTagText(f, "ArtistBio", _ArtistBio)
		TagLibHelper.SetTagText(f, "AmgAlbumID", _AmgAlbumID)
		TagLibHelper.SetTagText(f, "AmgArtistID", _AmgArtistID)
		TagLibHelper.SetTagText(f, "ZuneAlbumID", _ZuneAlbumID)
		TagLibHelper.SetTagText(f, "ZuneArtistID", _ZuneArtistID)
		TagLibHelper.SetTagText(f, "ZuneTitleID", _ZuneTitleID)

		' Save errors are passed on to the caller.
		f.Save()
	End Sub


	''' <summary>
	''' Searches in list order and returns the first picture whose Type equals pt. It returns
	''' Nothing when none matches or the list is empty.
	''' </summary>
	Public Function GetPicture(ByVal pt As PictureType) As TagPicture
		Dim tp As TagPicture = Nothing
		For i As Integer = 0 To Pictures.Count - 1
			If Pictures(i).Type = pt Then
				Return Pictures(i)
			End If
		Next

		Return tp
	End Function


	''' <summary>
	''' Splits on every ";" and trims each piece, so "A; B ;C" gives A, B, C, and "A;" gives A and
	''' an empty string. An input of "" gives a list with one empty string, not an empty list.
	''' </summary>
	Public Function Split(ByVal text As String) As List(Of String)
		Dim parts As String()
		Dim result As New List(Of String)()

		parts = text.Split(New Char() {";"c})
		For i As Integer = 0 To parts.Length - 1
			result.Add(parts(i).Trim())
		Next

		Return result
	End Function

#End Region

End Class
