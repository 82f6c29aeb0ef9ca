''' <summary>
''' Describes a tagging plugin to the host through fixed metadata returned by read-only interface
''' properties, and opens the tagging window for a list of files. The host reads the name, version,
''' DLL name, icon, form name and button text from the private fields below. CreateWinInstance
''' builds one Tagger form, shows it centered on screen, then hands each file path to it in list
''' order.
''' </summary>
Public Class myPlugin
    Implements gallera.[interface].IPlugin

    'Standart Metadaten
    Private Const IPlugin_name As String = "Tagger AddIn"
    Private IPlugin_version As String = "5"
    Private Const IPlugin_copyright As String = "Copyright © MelsaRio 2007"
    Private IPlugin_dll As String = "lanvaRex.dll"
    Private IPlugin_aIcon As String = "tagger.png"
    Private IPlugin_aForm As String = "Tagger"
    Private IPlugin_aButtonText As String = "Tagger"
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

    'Eigene Metadaten

    Public Sub about() Implements gallera.[interface].IPlugin.about

    End Sub

    'EventDoneFuncs
    Public Event FileDone(ByVal nFile As Int64, ByVal nFiles As Int64) 'Wird ausgelöst, wenn eine File konvertiert wurde
    ''' <summary>
    ''' Tagger öffnen
    ''' </summary>
    Public Function CreateWinInstance(ByVal myFiles As List(Of String)) As Int64

        ' A new form is created on each call, so several Tagger windows can be open at once.
        Dim newTagger As New Tagger
        newTagger.WindowState = FormWindowState.Normal
        newTagger.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        newTagger.StartPosition = FormStartPosition.CenterScreen
        ' Show does not block, so the form becomes visible first and the files are then added to a
        ' window the user can already see.
        newTagger.Show()

        ' Paths are added one at a time in list order; an empty list leaves an empty window open.
        For Each Me_File As String In myFiles
            newTagger.AddOneFile(Me_File)

        Next

    End Function
    Public Function TagDirect(ByVal sFile As String, ByVal dFile As String, ByVal dFormat As String) As Boolean

    End Function
    

End Class
