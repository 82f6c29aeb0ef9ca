Imports gallera.[interface]
''' <summary>
''' Describes the add-in to the host through IPlugin. Every property only returns a value fixed in
''' the fields below, so changing the name, icon, form or button text means editing those fields.
''' </summary>
Public Class myPlugin
    Implements IPlugin

    'Required Part

    Private Const IPlugin_name As String = "Video Transcoder Addin"
    ''' <summary>
    ''' The version is reported as text, so "5" is passed on as a string, not a number.
    ''' </summary>
    Private IPlugin_version As String = "5"
    Private Const IPlugin_copyright As String = "Copyright © Example Software 2008"

    'Eg. useIconX.dll or pluginX.dll
    Private IPlugin_dll As String = "gxVideoTranscoder.dll" 
   'Ensure that it the same name as the above DLL AND the Assembly Name. (eg. plugin1 for plugin1.dll)

    'Optional, will be used if a button is placed on the Control Panel. See: aButtonText

    'Eg. "test.png" -> This image be in your "My Plugins" folder. To distribute, place it inside this project and include it in the build.
    Private IPlugin_aIcon As String = "vtranscoder.png"
  
    'Eg. "Form1" - Just type the name of the form
    'If the plugin uses more than a Form, create a central load within the Form's Control code. (Like Starting a Threaded Loop.)
    Private IPlugin_aForm As String = "VideoTranscoder"  
   'Ensure Form name matches this & the aForm Property
    Private IPlugin_aButtonText As String = "V-Transcoder"
    Private IPlugin_AOC As Boolean = True  
   'Enable "WARNING: Closing Form will Close gallera"
   

    'Minimal Warning

    Public ReadOnly Property AskOnClose() As Boolean Implements gallera.[interface].IPlugin.AskOnClose
        Get
            Return Me.IPlugin_AOC
        End Get
    End Property
    Public ReadOnly Property aIcon() As String Implements gallera.[interface].IPlugin.aIcon
        Get
            Return Me.IPlugin_aIcon
        End Get
    End Property
    Public ReadOnly Property aForm() As String Implements gallera.[interface].IPlugin.aForm
        Get
            Return Me.IPlugin_aForm
        End Get
    End Property

    'This is optional, if the Control is placed by the Dragged tool, it will be blank
    Public ReadOnly Property aButtonText() As String Implements gallera.[interface].IPlugin.aButtonText
        Get
            Return IPlugin_aButtonText
        End Get
    End Property

    'End Minimal Warning
    'End Optional

    'End Required Part

    Public ReadOnly Property name() As String Implements gallera.[interface].IPlugin.name
        Get
            Return IPlugin_name
        End Get
    End Property

    Public ReadOnly Property version() As String Implements gallera.[interface].IPlugin.version
        Get
            Return Me.IPlugin_version
        End Get
    End Property

    Public ReadOnly Property copyright() As String Implements gallera.[interface].IPlugin.copyright
        Get
            Return IPlugin_copyright
        End Get
    End Property

    Public ReadOnly Property dll() As String Implements gallera.[interface].IPlugin.dll
        Get
            Return Me.IPlugin_dll
        End Get
    End Property

    Public Sub about() Implements gallera.[interface].IPlugin.about
    End Sub
End Class
