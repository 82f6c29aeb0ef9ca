' Exposes a fixed set of plugin details to the gallera host through read-only IPlugin properties,
' each returning one of the private values declared below. CreateWinInstance opens a Renamer
' window and then feeds it every path from the given list.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports gallera

Public Class myPlugin : Implements gallera.interface.IPlugin
#Region " Plugin-Stuff "
    'lets set some plugin specific variables
    Private Const IPlugin_name As String = "Renamer AddIn"
    Private IPlugin_version As String = "5"
    Private Const IPlugin_copyright As String = "Copyright © MelsaRio 2007"
    Private IPlugin_dll As String = "priviRa.dll"
    Private IPlugin_aIcon As String = "renamer.png"
    ''' <summary>
    ''' This equals the name of the Renamer form class that CreateWinInstance creates.
    ''' </summary>
    Private IPlugin_aForm As String = "Renamer"
    Private IPlugin_aButtonText As String = "Renamer"
    Private IPlugin_AOC As Boolean = True

    'we need to get the information about the plugin
    Public ReadOnly Property AskOnClose() As Boolean Implements gallera.interface.IPlugin.AskOnClose
        Get
            Return IPlugin_AOC
        End Get
    End Property

    Public ReadOnly Property aIcon() As String Implements gallera.interface.IPlugin.aIcon
        Get
            Return IPlugin_aIcon
        End Get
    End Property

    Public ReadOnly Property aForm() As String Implements gallera.interface.IPlugin.aForm
        Get
            Return IPlugin_aForm
        End Get
    End Property

    Public ReadOnly Property aButtonText() As String Implements gallera.interface.IPlugin.aButtonText
        Get
            Return IPlugin_aButtonText
        End Get
    End Property

    Public ReadOnly Property name() As String Implements gallera.interface.IPlugin.name
        Get
            Return IPlugin_name
        End Get
    End Property

    Public ReadOnly Property version() As String Implements gallera.interface.IPlugin.version
        Get
            Return IPlugin_version
        End Get
    End Property

    Public ReadOnly Property copyright() As String Implements gallera.interface.IPlugin.copyright
        Get
            Return IPlugin_copyright
        End Get
    End Property

    Public ReadOnly Property dll() As String Implements gallera.interface.IPlugin.dll
        Get
            Return IPlugin_dll
        End Get
    End Property

    Public Sub about() Implements gallera.interface.IPlugin.about
    End Sub
#End Region

#Region " RenamerEvents "
    Public Event FileDone(ByVal nFile As Long, ByVal nFiles As Long)
    Public Function CreateWinInstance(ByVal myFiles As List(Of String)) As Long
        Dim mF As String
        Dim myRenamer As New Renamer
        ' StartPosition only takes effect if it is set before Show, so these settings must stay
        ' ahead of that call; Fixed3D stops the user from resizing the window.
        myRenamer.WindowState = FormWindowState.Normal
        myRenamer.FormBorderStyle = FormBorderStyle.Fixed3D
        myRenamer.StartPosition = FormStartPosition.CenterScreen
        myRenamer.Show()
        ' Files are loaded after Show, so they land in a window that is already visible. Each path
        ' is passed on in list order, with duplicates kept. A Nothing list throws here, after the
        ' window is already open.
        For Each mF In myFiles
            myRenamer.LoadFileToList(mF)
        Next
        ' Nothing converts to 0 for a Long, so callers always receive 0.
        Return Nothing
    End Function

    Public Function TagDirect(ByVal sFile As String, ByVal dFile As String, ByVal dFormat As String) As Boolean
    End Function
#End Region
End Class
