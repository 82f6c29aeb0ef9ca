''' <summary>
''' Flags: Audio Or Video gives 3, and None (0) means neither.
''' </summary>
<Flags()> _
Public Enum MediaTypes As Integer
    None = 0
    Audio = 1
    Video = 2
End Enum

' The format of the timestamps of synchronised lyrics: milliseconds or
' MPEG frames.
Public Enum SyncLyricTimeFormat As Short
    UNGUELTIG = -1
    MPEGFRAMES = 1
    MILLISEKUNDEN = 2
End Enum
