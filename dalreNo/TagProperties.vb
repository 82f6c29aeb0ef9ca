''' <summary>
''' Holds a file's audio and video properties as read-only values: bitrate, channels, sample rate, a
''' description, the duration, media types and video size. All eight are set once by the single
''' constructor, in that order, and cannot change afterwards, so new values need a new instance. The
''' field initializers give zero, "", a zero TimeSpan and MediaTypes.None, but that constructor
''' overwrites every one of them. GenericTag exposes one instance through its Properties property.
''' </summary>
<Serializable()> _
Public Class TagProperties

#Region "class properties"
	Private _AudioBitrate As Integer = 0
	Public ReadOnly Property AudioBitrate() As Integer
		Get
			Return _AudioBitrate
		End Get
	End Property

	Private _AudioChannels As Integer = 0
	Public ReadOnly Property AudioChannels() As Integer
		Get
			Return _AudioChannels
		End Get
	End Property

	Private _AudioSampleRate As Integer = 0
	Public ReadOnly Property AudioSampleRate() As Integer
		Get
			Return _AudioSampleRate
		End Get
	End Property

	Private _Description As String = ""
	Public ReadOnly Property Description() As String
		Get
			Return _Description
		End Get
	End Property

	Private _Duration As TimeSpan = TimeSpan.FromSeconds(0)
	Public ReadOnly Property Duration() As TimeSpan
		Get
			Return _Duration
		End Get
	End Property

	Private _mediaTypes As MediaTypes = MediaTypes.None
	Public ReadOnly Property MediaTypes() As MediaTypes
		Get
			Return _mediaTypes
		End Get
	End Property

	Private _VideoWidth As Integer = 0
	Public ReadOnly Property VideoWidth() As Integer
		Get
			Return _VideoWidth
		End Get
	End Property

	Private _VideoHeight As Integer = 0
	Public ReadOnly Property VideoHeight() As Integer
		Get
			Return _VideoHeight
		End Get
	End Property
#End Region

#Region "class methods"
	Public Sub New(ByVal audioBitrate As Integer, ByVal audioChannels As Integer, ByVal audioSampleRate As Integer, ByVal description As String, ByVal duration As TimeSpan, ByVal mediaType As MediaTypes, ByVal videoWidth As Integer, ByVal videoHeight As Integer)
		_AudioBitrate = audioBitrate
		_AudioChannels = audioChannels
		_AudioSampleRate = audioSampleRate
		_Description = description
		_Duration = duration
		_mediaTypes = mediaType
		_VideoWidth = videoWidth
		_VideoHeight = videoHeight
	End Sub
#End Region
End Class
