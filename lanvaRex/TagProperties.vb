''' <summary>
''' Holds a snapshot of a file's media properties: audio bitrate, channels and sample rate, a
''' description, duration, media types and video size. The only constructor takes every value, and
''' the class has no setters, so an instance never changes after creation. GenericTag.ReadFromTag
''' creates a new one from TagLib's Properties each time it opens a file successfully, instead of
''' updating an existing one. When opening fails, no instance is made, so GenericTag.Properties
''' stays as it was. The field initialisers are always overwritten by the constructor, and the class
''' is marked Serializable.
''' </summary>
<Serializable()> _
Public Class TagProperties

    Public Sub New(ByVal audioBitrate As Integer, ByVal audioChannels As Integer, ByVal audioSampleRate As Integer, _
                   ByVal description As String, _
                   ByVal duration As TimeSpan, ByVal mediaType As MediaTypes, ByVal videoWidth As Integer, ByVal videoHeight As Integer)
        _AudioBitrate = audioBitrate
        _AudioChannels = audioChannels
        _AudioSampleRate = audioSampleRate
        _Description = description
        _Duration = duration
        _mediaTypes = mediaType
        _VideoWidth = videoWidth
        _VideoHeight = videoHeight
    End Sub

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

End Class
