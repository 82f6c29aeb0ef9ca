''' <summary>
''' Exposes fixed plugin metadata to a host through the IPlugin interface. Each read-only property
''' returns one private field unchanged, and about shows a message box built from literal text plus
''' the version field.
''' </summary>
Public Class myPlugin
    Implements gx.[interface].IPlugin
    Const IPlugin_name As String = "Player AddIn"
    Dim IPlugin_version As String = "5"
    Const IPlugin_copyright As String = "Copyright © PelraVexSoft 2007"
    Dim IPlugin_dll As String = "brameTor.dll"
    Dim IPlugin_aIcon As String = "player.png"
    Dim IPlugin_aForm As String = "Player"
    Dim IPlugin_aButtonText As String = "Player"
    Dim IPlugin_AOC As Boolean = True

    Public ReadOnly Property AskOnClose() As Boolean Implements gx.[interface].IPlugin.AskOnClose
        Get
            Return IPlugin_AOC
        End Get
    End Property
    Public ReadOnly Property aIcon() As String Implements gx.[interface].IPlugin.aIcon
        Get
            Return IPlugin_aIcon
        End Get
    End Property
    Public ReadOnly Property aForm() As String Implements gx.[interface].IPlugin.aForm
        Get
            Return IPlugin_aForm
        End Get
    End Property
    Public ReadOnly Property aButtonText() As String Implements gx.[interface].IPlugin.aButtonText
        Get
            Return IPlugin_aButtonText
        End Get
    End Property
    Public ReadOnly Property name() As String Implements gx.[interface].IPlugin.name
        Get
            Return IPlugin_name
        End Get
    End Property
    Public ReadOnly Property version() As String Implements gx.[interface].IPlugin.version
        Get
            Return IPlugin_version
        End Get
    End Property
    Public ReadOnly Property copyright() As String Implements gx.[interface].IPlugin.copyright
        Get
            Return IPlugin_copyright
        End Get
    End Property
    Public ReadOnly Property dll() As String Implements gx.[interface].IPlugin.dll
        Get
            Return IPlugin_dll
        End Get
    End Property

    Sub about() Implements gx.[interface].IPlugin.about
        Dim msg As String
        msg = "Player Addin" + vbLf
        msg = msg + "for GX::Transcoder v5" + vbLf
        msg = msg + "Version : " + IPlugin_version + vbLf
        msg = msg + "..............................................." + vbLf
        msg = msg + "Copyright © PelraVexSoft, Telvidor Welmetra 2007" + vbLf
        msg = msg + "Licensed under GPL"
        ' The dialog is modal and blocks the caller until it is dismissed.
        MsgBox(msg, MsgBoxStyle.Information)
    End Sub
End Class
