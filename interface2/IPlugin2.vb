Namespace interface2

    ''' <summary>
    ''' An add-in: a format encoder that turns the WAV file strSourceFile into strDestinationFile.
    ''' </summary>
    Public Interface IPlugin2
        ReadOnly Property dll() As String
        ReadOnly Property Name() As String
        ''' <summary>
        ''' strSourceFile and strDestinationFile are the only members with setters; every other
        ''' member is a read-only property or a method.
        ''' </summary>
        Property strSourceFile() As String
        Property strDestinationFile() As String
        Function isMDI() As Boolean
        Function GetMDIFormName() As String
        Function HideMainWindow() As Boolean
        Function ShowInContextMenu() As Boolean
        Function ContextMenuString() As String
        Function ProcessType() As Integer
        Function ProcessFileTypeSupport() As String
        Function ProcessFileType() As String
        Function TypeOfAddIn() As String
        ''' <summary>
        ''' processFile takes no parameters, so the only file names this interface can give it are
        ''' those held in strSourceFile and strDestinationFile.
        ''' </summary>
        Function processFile() As Boolean
        Function MoreOptions() As String
        Function GetSuffix() As String
        Function GetFormatLong() As String
        Sub ShowConfig()
        Sub About()
    End Interface

End Namespace
