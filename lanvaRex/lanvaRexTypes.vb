Imports TagLib
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

'------------------------------------------------------------
Public Enum SyncLyricTimeFormat As Short
    ''' <summary>
    ''' 0 is not a member, so a zero value matches no name.
    ''' </summary>
    UNGUELTIG = -1
    MPEGFRAMES = 1
    MILLISEKUNDEN = 2
End Enum

''' <summary>
''' AS_PICTURE is 0, the default of an unset field of this type, so an uninitialised link counts as
''' image data.
''' </summary>
Public Enum PictureLink As Short
    AS_FILENAME = -1
    AS_PICTURE = 0
End Enum

Public Class tagPic
    Public Class TagPicture
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Arguments are kept without checks, so Nothing for description or mimetype replaces the
        ''' empty-string defaults.
        ''' </summary>
        Public Sub New(ByVal description As String, ByVal image As System.Drawing.Image, ByVal mimetype As String, ByVal picType As PictureType)
            _Description = description
            _Image = image
            _MimeType = mimetype
            _Type = picType

        End Sub
        Private _Description As String = ""
        Public Property Description() As String
            Get
                Return Me._Description
            End Get
            Set(ByVal Value As String)
                Me._Description = Value
            End Set
        End Property

        Private _Image As System.Drawing.Image = Nothing
        Public Property Image() As System.Drawing.Image
            Get
                Return Me._Image
            End Get
            Set(ByVal Value As System.Drawing.Image)
                Me._Image = Value
            End Set
        End Property

        Private _MimeType As String = ""
        Public Property MimeType() As String
            Get
                Return Me._MimeType
            End Get
            Set(ByVal Value As String)
                Me._MimeType = Value
            End Set
        End Property

        ''' <summary>
        ''' The empty constructor leaves this as ARTIST_PERFORMER, not a cover kind.
        ''' </summary>
        Private _Type As PictureType = PictureType.ARTIST_PERFORMER
        Public Property Type() As PictureType
            Get
                Return Me._Type
            End Get
            Set(ByVal Value As PictureType)
                Me._Type = Value
            End Set
        End Property
    End Class
End Class
''' <summary>
''' Members are not in numeric order, and each value from 0 to 20 appears once. Reordering lines is
''' harmless, but changing a number changes which kind that number means.
''' </summary>
Public Enum PictureType2
    Artist = 8
    BackCover = 4
    Band = 10
    '     Zusammenfassung:
    '        Large, non-square image of the band or Artist's logo. May be transparent.
    BandLogo = 19
    '     Zusammenfassung:
    '        Colored fish.
    ColoredFish = 17
    '     Zusammenfassung:
    '        Image of the composer.
    Composer = 11
    '     Zusammenfassung:
    '        Image of the conductor.
    Conductor = 9
    '     Zusammenfassung:
    '        Picture captured during performance.
    DuringPerformance = 15
    '     Zusammenfassung:
    '        Picture captured during recording.
    DuringRecording = 14
    '     Zusammenfassung:
    '        Picture icon (32x32 pixels).
    FileIcon = 1
    '     Zusammenfassung:
    '        Front cover.
    FrontCover = 3
    '     Zusammenfassung:
    '        Illustration.
    Illustration = 18
    '     Zusammenfassung:
    '        Image of the lead artist/performser or soloist/
    LeadArtist = 7
    '     Zusammenfassung:
    '        Leaflet page.
    LeafletPage = 5
    '     Zusammenfassung:
    '        Image of the lyricist.
    Lyricist = 12
    '     Zusammenfassung:
    '        Media (e.g. label side of CD) (PNG preferred).
    Media = 6
    MovieScreenCapture = 16
    Other = 0
    OtherFileIcon = 2
    PublisherLogo = 20
    '     Zusammenfassung:
    '        Recording studio or location image.
    RecordingLocation = 13

End Enum

''' <summary>
''' Flags lets kinds combine bitwise, so Audio Or Video gives 3; None is 0 and means no kind is set.
''' </summary>
<Flags()> Public Enum MediaTypes
    None = 0
    Audio = 1
    Video = 2
End Enum
