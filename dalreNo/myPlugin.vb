''' <summary>
''' The Transcoder as a plug-in of the hosts: its fixed values are read through IPlugin, and
''' CreateWinInstance opens the Transcoder window with the given files.
''' </summary>
Public Class myPlugin
    Implements gallera.[interface].IPlugin

    'Standart Metadaten
    Private Const IPlugin_name As String = "Transcoder AddIn"
    Private IPlugin_version As String = "5"
    Private Const IPlugin_copyright As String = "Copyright © MelsaRio 2007"
    Private IPlugin_dll As String = "dalreNo.dll"
    Private IPlugin_aIcon As String = "transcoder.png"
    ''' <summary>
    ''' Holds the same text as the Transcoder window class that CreateWinInstance opens.
    ''' </summary>
    Private IPlugin_aForm As String = "Transcoder"
    Private IPlugin_aButtonText As String = "Transcoder"
    ''' <summary>
    ''' Returned unchanged by AskOnClose, so the answer is always True.
    ''' </summary>
    Private IPlugin_AOC As Boolean = True

    ReadOnly Property AskOnClose As Boolean Implements gallera.[interface].IPlugin.AskOnClose
        Get
            Return IPlugin_AOC
        End Get
    End Property

    ReadOnly Property aIcon() As String Implements gallera.[interface].IPlugin.aIcon
        Get
            Return IPlugin_aIcon
        End Get
    End Property

    ReadOnly Property aForm() As String Implements gallera.[interface].IPlugin.aForm
        Get
            Return IPlugin_aForm
        End Get
    End Property

    ReadOnly Property aButtonText() As String Implements gallera.[interface].IPlugin.aButtonText
        Get
            Return IPlugin_aButtonText
        End Get
    End Property

    ReadOnly Property name() As String Implements gallera.[interface].IPlugin.name
        Get
            Return IPlugin_name
        End Get
    End Property

    ReadOnly Property version() As String Implements gallera.[interface].IPlugin.version
        Get
            Return IPlugin_version
        End Get
    End Property

    ReadOnly Property copyright() As String Implements gallera.[interface].IPlugin.copyright
        Get
            Return IPlugin_copyright
        End Get
    End Property

    ReadOnly Property dll() As String Implements gallera.[interface].IPlugin.dll
        Get
            Return IPlugin_dll
        End Get
    End Property

    Public Sub about() Implements gallera.[interface].IPlugin.about
        ' Shows three lines split by vbLf; with these values the middle line reads "Version : 5".
        MsgBox(IPlugin_name & vbLf & "Version : " & IPlugin_version & vbLf & IPlugin_copyright, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Transcoder öffnen: every call opens a new window with the files in list order.
    ''' </summary>
    Public Function CreateWinInstance(ByVal myFiles As List(Of String)) As Int64
        ' Each call builds its own Transcoder, so windows opened by earlier calls keep their own
        ' file lists.
        Dim newTranscoder As New Transcoder
        newTranscoder.StartPosition = FormStartPosition.CenterScreen
        ' Show comes before the files are added, so the window's Load runs first and loads the
        ' add-ins and fills the format list.
        newTranscoder.Show()
        ' The first file added sets the destination folder when it is still empty; an empty list
        ' leaves it blank.
        For Each Me_File As String In myFiles
            newTranscoder.AddFile(Me_File)
        Next
    End Function

End Class
