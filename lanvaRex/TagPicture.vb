''' <summary>
''' Carries one embedded picture as an Image with its description, MIME type and picture type.
''' GenericTag.ReadFromTag builds these from a file's pictures. SaveToTag turns them back into
''' TagLib pictures, but drops any whose Image is Nothing or no more than 10 pixels wide. The
''' parameterless constructor leaves the description and MIME type empty, Image Nothing and the type
''' ARTIST_PERFORMER.
''' </summary>
<Serializable()> _
Public Class TagPicture

    Public Sub New()

    End Sub

    Public Sub New(ByVal description As String, ByVal image As Image, ByVal mimetype As String, ByVal picType As PictureType)
        _Description = description
        _Image = image
        _MimeType = mimetype
        _Type = picType
    End Sub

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

End Class
