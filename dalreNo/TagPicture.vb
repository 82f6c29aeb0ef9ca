''' <summary>
''' Holds one picture of a tag: an in-memory image with its description, MIME type and picture type,
''' which defaults to ARTIST_PERFORMER. When saving, GenericTag encodes Image through ImageToPicture
''' and copies the other three values unchanged. GetPicture finds an entry by Type. The constructor
''' with arguments sets all four fields; the parameterless one keeps the defaults.
''' </summary>
<Serializable()> _
Public Class TagPicture

#Region "class properties"
	Private _Description As String = ""
	Public Property Description() As String
		Get
			Return _Description
		End Get
		Set(ByVal value As String)
			_Description = value
		End Set
	End Property

	Private _Image As Image = Nothing
	Public Property Image() As Image
		Get
			Return _Image
		End Get
		Set(ByVal value As Image)
			_Image = value
		End Set
	End Property

	Private _MimeType As String = ""
	Public Property MimeType() As String
		Get
			Return _MimeType
		End Get
		Set(ByVal value As String)
			_MimeType = value
		End Set
	End Property

	Private _Type As PictureType = PictureType.ARTIST_PERFORMER
	Public Property Type() As PictureType
		Get
			Return _Type
		End Get
		Set(ByVal value As PictureType)
			_Type = value
		End Set
	End Property
#End Region


#Region "class methods"
	Public Sub New()

	End Sub

	Public Sub New(ByVal description As String, _
				   ByVal image As Image, _
				   ByVal mimetype As String, _
				   ByVal picType As PictureType)
		_Description = description
		_Image = image
		_MimeType = mimetype
		_Type = picType
	End Sub
#End Region

End Class
