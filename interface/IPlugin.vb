Namespace [interface]

    ''' <summary>
    ''' A plug-in of the host programs: the host makes "&lt;file&gt;.myPlugin" from each library in its
    ''' folder and opens the form aForm of that library.
    ''' </summary>
    Public Interface IPlugin
        ReadOnly Property name() As String
        ReadOnly Property version() As String
        ReadOnly Property copyright() As String
        ReadOnly Property dll() As String
        ReadOnly Property aIcon() As String
        ReadOnly Property aForm() As String
        ReadOnly Property aButtonText() As String
        ReadOnly Property AskOnClose() As Boolean
        Sub about()
    End Interface

End Namespace
