''' <summary>
''' Holds one user's rating, a byte from 0 to 255, and a play count. TagLibHelper maps each entry to
''' and from an Id3v2 POPM frame chosen by User. The constructor's argument order is play count,
''' rating, user.
''' </summary>
<Serializable()> _
Public Class Popularimeter
	Public Sub New()
		MyBase.New()
	End Sub

	Public Sub New(ByVal playCount As ULong, ByVal rating As Byte, ByVal user As String)
		_PlayCount = playCount
		_Rating = rating
		_user = user
	End Sub

	Private _PlayCount As ULong = Nothing
	Public Property PlayCount() As ULong
		Get
			Return _PlayCount
		End Get
		Set(ByVal value As ULong)
			_PlayCount = value
		End Set
	End Property

	Private _Rating As Byte = Nothing
	Public Property Rating() As Byte
		Get
			Return _Rating
		End Get
		Set(ByVal value As Byte)
			_Rating = value
		End Set
	End Property

	Private _user As String = ""
	Public Property User() As String
		Get
			Return _user
		End Get
		Set(ByVal value As String)
			_user = value
		End Set
	End Property
End Class
