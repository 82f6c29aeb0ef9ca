' Converts one audio file to a PCM WAV file for a host that loads it through IPlugin2. The host
' sets the source and destination paths through the two path properties, which store them in
' private fields that processFile later reads. processFile starts BASS on the default device,
' opens the source as a decoding stream, attaches a WAV encoder that writes to the destination,
' and pulls the whole stream through it. It then stops the encoder and releases BASS. The other
' members return fixed values that describe the add-in to the host: not an MDI child, no
' context-menu entry, no configuration, and a ".wav" suffix.
Imports gallera.interface2
Imports Un4seen.Bass
Imports Un4seen.Bass.Misc
Public Class myAddIn
    Implements IPlugin2

    Const Idll As String = "renvenia_wav.dll"
    ''' <summary>
    ''' Holds the source path set by the host; processFile reads it directly, so it must be set
    ''' before that call.
    ''' </summary>
    Private sFile As String
    ''' <summary>
    ''' Holds the destination path that the encoder writes to; it must also be set before
    ''' processFile runs.
    ''' </summary>
    Private dFile As String

    Public ReadOnly Property dll() As String Implements gallera.interface2.IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property

    Public Function isMDI() As Boolean Implements gallera.interface2.IPlugin2.isMDI
        Dim rv As Boolean = False
        'True if Window is MDI Child 
        '//True wenn Formular MDI Child ist
        Return rv
    End Function

    Public Function GetMDIFormName() As String Implements gallera.interface2.IPlugin2.GetMDIFormName
        'PluginMDI Parent 
        '//Name der MDI Kind Form
        Dim rv As String = "main"
        Return rv
    End Function

    Public Function HideMainWindow() As Boolean Implements gallera.interface2.IPlugin2.HideMainWindow
        'Do not show the Main Tab 
        '//Haupttab nicht anzeigen
        Dim rv As Boolean = False
        Return rv
    End Function

    Public Function ShowInContextMenu() As Boolean Implements gallera.interface2.IPlugin2.ShowInContextMenu
        'Show an Item in the Context Menu 
        '//Kontextmenü Eintrag generieren
        Dim rv As Boolean = False
        Return rv
    End Function

    Public Function ContextMenuString() As String Implements gallera.interface2.IPlugin2.ContextMenuString
        'Context Menu String 
        '//Kontextmenü Text
        Dim rv As String = ""
        Return rv

    End Function

    Public Function ProcessType() As Integer Implements gallera.interface2.IPlugin2.ProcessType
        'ProcessType 0 = File 
        '//ProcessType 0 = Datei
        Dim rv As Integer = 0
        Return rv
    End Function

    Public Function ProcessFileTypeSupport() As String Implements gallera.interface2.IPlugin2.ProcessFileTypeSupport
        Dim rv As String = ""
        Return rv
    End Function

    Public Function ProcessFileType() As String Implements gallera.interface2.IPlugin2.ProcessFileType
        Dim rv As String = ""
        Return rv
    End Function

    Public Function TypeOfAddIn() As String Implements gallera.interface2.IPlugin2.TypeOfAddIn
        Dim rv As String = "format"
        Return rv
    End Function

    Public ReadOnly Property Name() As String Implements gallera.interface2.IPlugin2.Name
        Get
            Return "PelraVex Transcoder WAV AddIn"
        End Get
    End Property

    Public Property strSourceFile() As String Implements gallera.interface2.IPlugin2.strSourceFile
        Get
            Return sFile
        End Get
        Set(ByVal value As String)
            sFile = value
        End Set
    End Property
    Public Property strDestinationFile() As String Implements gallera.interface2.IPlugin2.strDestinationFile
        Get
            Return dFile
        End Get
        Set(ByVal value As String)
            dFile = value
        End Set
    End Property

    Public Function processFile() As Boolean Implements gallera.interface2.IPlugin2.processFile
        BassNet.Registration("user@mail.example", "YOUR-BASS-REGISTRATION-KEY")
        ' Device -1 selects the default device at 44100 Hz. If initialisation fails, the method
        ' returns False before any stream or encoder exists, so nothing needs freeing.
        If Not Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Nothing) Then
            processFile = False
            Exit Function
        End If

        'create a stream for a file
        Dim stream As Integer = Bass.BASS_StreamCreateFile(sFile, 0, 0, BASSFlag.BASS_STREAM_DECODE)

        'create the encoder
        Dim encoder As New EncoderWAV(stream)
        ' The encoder looks for its helper programs in an Encoder folder next to the application.
        encoder.EncoderDirectory = My.Application.Info.DirectoryPath & "\Encoder"

        encoder.InputFile = Nothing                     ' STDIN
        encoder.OutputFile = dFile
        ' The encoder starts before any data is read, so it receives every decoded block from the
        ' beginning.
        encoder.Start(Nothing, IntPtr.Zero, False)

        Dim buf(65536) As Byte
        ' Each BASS_ChannelGetData call decodes up to buf.Length bytes from the channel, which
        ' also passes them to the attached encoder. The loop ends when the decoding channel
        ' reaches the end of the file and stops reporting as active.
        While Bass.BASS_ChannelIsActive(stream) = BASSActive.BASS_ACTIVE_PLAYING
            Dim c As Integer = Bass.BASS_ChannelGetData(stream, buf, buf.Length)
        End While

        'wait until all encoded data is written out
        processFile = encoder.Stop()
        ' The stream is freed before BASS_Free releases the device set up at the start, which lets
        ' a later call initialise BASS again.
        Bass.BASS_StreamFree(stream)
        Bass.BASS_Free()
    End Function

    Private Function CreateFlacRules() As String
        Dim rv As String = ""
        Return rv
    End Function

    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        Return ""
    End Function

    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        Dim rv As String = ".wav"
        Return rv
    End Function

    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig
        MsgBox("No configuration available.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Info")
    End Sub

    Public Sub About() Implements gallera.interface2.IPlugin2.About
        Dim s As String
        'info box
        s = "PelraVex Transcoder v5 WAV Addin" & vbLf
        s = s & vbLf
        s = s & "Copyright © MelsaRio 2008" & vbLf
        s = s & "All rights reserved" & vbLf

        MsgBox(s, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "About")

    End Sub

    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        Dim rv As String = "PCM WAV Audio (WAV)"
        Return rv
    End Function
End Class
