''' <summary>
''' BINARY PICTURE
''' 
''' Gives the numerical representation of the picture type:
'''
'''            1    Generic Icon (PNG)
'''            2    Generic Icon (Other)
'''            3    Front Cover
'''            4    Back Cover
'''            5    Leaflet
'''            6    Generic Media
'''            7    Lead Artist
'''            8    Artist
'''            9    Conductor
'''           10    Band
'''           11    Composer
'''           12    Lyricist
'''           13    Recording Location
'''           14    During Recording
'''           15    During Performance
'''           16    Movie Screen Capture
'''           17    Colored Fish
'''           18    Illustration
'''           19    Band Logo
'''           20    Publisher Logo
'''            0    All other pictures
'''</summary>
Public Enum PictureType2 As Integer
    ''' <summary>
    ''' Each value equals its number in the summary table, and Other is 0 rather than last;
    ''' renumbering would change what an existing number means.
    ''' </summary>
    Other = 0
    FileIcon = 1
    OtherFileIcon = 2
    FrontCover = 3
    BackCover = 4
    LeafletPage = 5
    Media = 6
    LeadArtist = 7
    Artist = 8
    Conductor = 9
    Band = 10
    Composer = 11
    Lyricist = 12
    RecordingLocation = 13
    DuringRecording = 14
    DuringPerformance = 15
    MovieScreenCapture = 16
    ColoredFish = 17
    Illustration = 18
    BandLogo = 19
    PublisherLogo = 20
End Enum

''' <summary>
''' -1 marks a picture given by file name, and 0 one held as picture data.
''' </summary>
Public Enum PictureLink As Short
    AS_FILENAME = -1
    AS_PICTURE = 0
End Enum
