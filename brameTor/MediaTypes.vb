''' <summary>
''' Flag values that combine with Or, so Audio Or Video gives 3, and None is 0.
''' </summary>
<Flags()> Public Enum MediaTypes
    None = 0
    Audio = 1
    Video = 2
End Enum
