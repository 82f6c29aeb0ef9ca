Imports Un4seen.Bass
Imports Un4seen.Bass.Misc

''' <summary>
''' Format add-in called by the host, which sets strSourceFile and strDestinationFile and then
''' calls processFile to encode one WAV file into MP2 through TwoLAME.
''' </summary>
Public Class myAddIn
    Implements gallera.interface2.IPlugin2

    ''' <summary>
    ''' Source WAV path, set by the host through strSourceFile; processFile reads it directly, so it
    ''' must be set first.
    ''' </summary>
    Private sFile As String
    ''' <summary>
    ''' Output path, set through strDestinationFile and handed to the encoder as its output file.
    ''' </summary>
    Private dFile As String

    ''' <summary>
    ''' DLL name reported to the host through the dll property.
    ''' </summary>
    Private Const Idll As String = "renvenia_mp2.dll"
    Public ReadOnly Property dll() As String Implements gallera.interface2.IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property
    Public Function isMDI() As Boolean Implements gallera.interface2.IPlugin2.isMDI
        Return False
    End Function
    Public Function GetMDIFormName() As String Implements gallera.interface2.IPlugin2.GetMDIFormName
        Return "main"
    End Function
    Public Function HideMainWindow() As Boolean Implements gallera.interface2.IPlugin2.HideMainWindow
        Return False
    End Function
    Public Function ShowInContextMenu() As Boolean Implements gallera.interface2.IPlugin2.ShowInContextMenu
        Return False
    End Function
    Public Function ContextMenuString() As String Implements gallera.interface2.IPlugin2.ContextMenuString
        Return ""
    End Function
    Public Function ProcessType() As Integer Implements gallera.interface2.IPlugin2.ProcessType
        Return 0
    End Function
    Public Function ProcessFileTypeSupport() As String Implements gallera.interface2.IPlugin2.ProcessFileTypeSupport
        Return ""
    End Function
    Public Function ProcessFileType() As String Implements gallera.interface2.IPlugin2.ProcessFileType
        Return ""
    End Function
    Public Function TypeOfAddIn() As String Implements gallera.interface2.IPlugin2.TypeOfAddIn
        Return "format"
    End Function
    Public ReadOnly Property Name() As String Implements gallera.interface2.IPlugin2.Name
        Get
            Return "PelraVex Transcoder MP2 AddIn"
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
    ''' <summary>
    ''' Settings are read on every call, so what the Config form saved applies to the next file.
    ''' </summary>
    Public Function processFile() As Boolean Implements gallera.interface2.IPlugin2.processFile
        BassNet.Registration("registrant@mail.example", "YOUR_BASS_REGISTRATION_KEY")
        ' On failure the method returns False before any stream or encoder exists, so there is
        ' nothing to free.
        If Not Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Guid.Empty) Then Return False
        ' The decode flag means nothing is played; data moves only when the loop below reads it.
        Dim stream As Integer = Bass.BASS_StreamCreateFile(sFile, 0, 0, BASSFlag.BASS_STREAM_DECODE)
        ' The encoder attaches to this channel, so blocks read from it are passed to the external
        ' TwoLAME process.
        Dim encoder As New EncoderTwoLAME(stream)
        ' The VBR level and the fixed bitrate are both set on every call, whichever mode UseVBR
        ' selects.
        encoder.TWOLAME_UseVBR = My.Settings.UseVBR
        encoder.TWOLAME_VBRLevel = My.Settings.VBRLevel
        ' If the stored value is text that is not numeric, CInt throws InvalidCastException.
        encoder.TWOLAME_Bitrate = CInt(My.Settings.Bitrate)
        ' Mode is the channel box's text; "Auto" leaves the encoder's own choice.
        Select Case My.Settings.Mode
            ' Cases are matched as whole strings; with no Case Else, any other text also leaves
            ' TWOLAME_Mode unset.
            Case "Stereo"
                encoder.TWOLAME_Mode = EncoderTwoLAME.TWOLAMEMode.Stereo
            Case "Joint Stereo"
                encoder.TWOLAME_Mode = EncoderTwoLAME.TWOLAMEMode.JointStereo
            Case "Dual Channel"
                encoder.TWOLAME_Mode = EncoderTwoLAME.TWOLAMEMode.DualChannel
            Case "Mono"
                encoder.TWOLAME_Mode = EncoderTwoLAME.TWOLAMEMode.Mono
        End Select
        ' The encoder executable is looked for in an Encoder folder under the application
        ' directory.
        encoder.EncoderDirectory = My.Application.Info.DirectoryPath & "\Encoder"
        encoder.InputFile = Nothing ' STDIN
        encoder.OutputFile = dFile
        ' No notify callback is given and the encoder starts unpaused, so encoding begins with the
        ' first read.
        encoder.Start(Nothing, IntPtr.Zero, False)
        ' Each read pulls the next block of the decode stream through the started encoder.
        Dim data(65535) As Byte
        ' A decode channel reports BASS_ACTIVE_PLAYING until the end of the source is reached,
        ' which ends the loop.
        While Bass.BASS_ChannelIsActive(stream) = BASSActive.BASS_ACTIVE_PLAYING
            ' The byte count returned is ignored; data(65535) holds 65536 bytes, since a VB array
            ' bound is its upper index.
            Bass.BASS_ChannelGetData(stream, data, data.Length)
        End While
        ' Stop finishes the output file and its result is returned; it has to run before the
        ' stream it reads from is freed.
        processFile = encoder.Stop()
        Bass.BASS_StreamFree(stream)
        ' Releasing BASS lets the next call's BASS_Init succeed.
        Bass.BASS_Free()
    End Function
    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        Return ""
    End Function
    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        Return ".mp2"
    End Function
    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig
        ' The form is shown modeless, so this returns at once and saved changes apply to the next
        ' processFile.
        Dim f As New Config
        f.Show()
    End Sub
    Public Sub About() Implements gallera.interface2.IPlugin2.About
        Dim s As String = "PelraVex Transcoder v5 MP2 Addin" & vbLf
        s = s & vbLf
        s = s & "Copyright © MelsaRio 2008" & vbLf
        s = s & "All rights reserved" & vbLf
        MsgBox(s, MsgBoxStyle.Information, "About")
    End Sub
    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        Return "MPEG-1 Audio Layer 2 (MP2)"
    End Function
End Class
