''' <summary>
''' Holds one play-count, rating and user entry. GenericTag keeps a list of these, writing them to
''' and reading them from ID3v2 tags only. The parameterless constructor leaves the count and rating
''' at 0 and the user empty. The rating is a Byte, so it ranges from 0 to 255, and the class is
''' marked Serializable.
''' </summary>
<Serializable()> _
Public Class Popularimeter

    Public Sub New()

    End Sub

    Public Sub New(ByVal playCount As ULong, ByVal rating As Byte, ByVal user As String)
        _PlayCount = playCount
        _Rating = rating
        _user = user
    End Sub

    Private _PlayCount As ULong = 0

    Public Property PlayCount() As ULong
        Get
            Return _PlayCount
        End Get
        Set(ByVal Value As ULong)
            _PlayCount = Value
        End Set
    End Property

    Private _Rating As Byte = 0

    Public Property Rating() As Byte
        Get
            Return _Rating
        End Get
        Set(ByVal Value As Byte)
            _Rating = Value
        End Set
    End Property

    Private _user As String = ""

    Public Property User() As String
        Get
            Return _user
        End Get
        Set(ByVal Value As String)
            _user = Value
        End Set
    End Property
End Class
