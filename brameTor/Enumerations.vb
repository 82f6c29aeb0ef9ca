#Region " Enumerations "

''' <summary>Links to Image or Filename.</summary>
Public Enum PictureLink As Short
    ''' <summary>Picture source is the filename.</summary>
    AS_FILENAME = -1
    ''' <summary>Picture source is the attached or linked image.</summary>
    AS_PICTURE
End Enum

' -------------------------------------------------------------------------------------------
''' <summary>Time Format of the Synchronized Item Text.</summary>
Public Enum SyncLyricTimeFormat As Short
    ''' <summary>
    ''' A default zero value matches no member of this enum.
    ''' </summary>
    UNGUELTIG = -1
    ''' <summary>
    ''' 1 and 2 follow the ID3v2 SYLT time stamp format codes.
    ''' </summary>
    MPEGFRAMES = 1
    MILLISEKUNDEN = 2
End Enum

#End Region
