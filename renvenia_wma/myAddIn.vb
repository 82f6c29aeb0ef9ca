Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Wma

''' <summary>
''' Format add-in called by the host, which sets strSourceFile and strDestinationFile and then
''' calls processFile to encode one WAV file into WMA through BassWma.
''' </summary>
Public Class myAddIn
    Implements gallera.interface2.IPlugin2

    ''' <summary>
    ''' The host sets this source path through strSourceFile, and processFile reads it as the file
    ''' to decode. Nothing here checks it for Nothing or an empty path.
    ''' </summary>
    Private sFile As String
    ''' <summary>
    ''' The host sets this destination path through strDestinationFile, and processFile hands it to
    ''' the WMA encoder as the output file.
    ''' </summary>
    Private dFile As String

    Private Const Idll As String = "renvenia_wma.dll"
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
            Return "PelraVex Transcoder WMA AddIn"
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
        ' Device -1 is the default output device. If BASS can't start, the method returns False
        ' before any stream exists, so nothing needs freeing on that path.
        If Not Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Guid.Empty) Then Return False
        ' Mono is decoded as one channel; the encoder takes the stream's own rate.
        Dim stream As Integer = Bass.BASS_StreamCreateFile(sFile, 0, 0, BASSFlag.BASS_STREAM_DECODE Or If(My.Settings.WMA_Mono, BASSFlag.BASS_SAMPLE_MONO, BASSFlag.BASS_DEFAULT))
        ' When the source can't be opened, stream is 0 and BASS_ChannelGetInfo gives Nothing. The
        ' check below then leaves wma at 0 and the result False.
        Dim info As BASS_CHANNELINFO = Bass.BASS_ChannelGetInfo(stream)
        ' A CBR rate is in bits a second; a VBR entry such as "75% - ~ 160 kbps" gives its quality.
        Dim rate As Integer = If(My.Settings.WMA_CBR, CInt(My.Settings.WMA_CBRBitrates), CInt(Val(My.Settings.WMA_VBRBitrates)))
        Dim wma As Integer = 0
        ' The encoder takes the rate and channel count of the decoded stream. With WMA_Mono set, a
        ' 44100 Hz stereo source opens the encoder at 44100 Hz with 1 channel.
        If info IsNot Nothing Then wma = BassWma.BASS_WMA_EncodeOpenFile(info.freq, info.chans, BASSWMAEncode.BASS_WMA_ENCODE_DEFAULT, rate, dFile)
        If wma <> 0 Then
            ' The buffer holds 65536 bytes, since the upper bound 65535 is inclusive in VB.
            Dim data(65535) As Byte
            ' A decoding channel stays playing until its data runs out. At the end GetData returns
            ' -1, which the n > 0 test keeps away from EncodeWrite.
            While Bass.BASS_ChannelIsActive(stream) = BASSActive.BASS_ACTIVE_PLAYING
                Dim n As Integer = Bass.BASS_ChannelGetData(stream, data, data.Length)
                If n > 0 Then BassWma.BASS_WMA_EncodeWrite(wma, data, n)
            End While
            ' processFile becomes True only here. On every other path the function's return
            ' variable keeps its default, False.
            processFile = BassWma.BASS_WMA_EncodeClose(wma)
        End If
        ' The stream is freed on every path after BASS_Init, including when the encoder failed to
        ' open. BASS_Free then releases the engine so that the next call can initialize it again.
        Bass.BASS_StreamFree(stream)
        Bass.BASS_Free()
    End Function
    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        Return ""
    End Function
    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        Return ".wma"
    End Function
    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig
        Dim f As New Config
        ' Show returns at once without waiting for the form to close.
        f.Show()
    End Sub
    Public Sub About() Implements gallera.interface2.IPlugin2.About
        Dim s As String = "PelraVex Transcoder v5 WMA Addin" & vbLf
        s = s & vbLf
        s = s & "Copyright © MelsaRio 2008" & vbLf
        s = s & "All rights reserved" & vbLf
        MsgBox(s, MsgBoxStyle.Information, "About")
    End Sub
    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        Return "Windows Media Audio (WMA)"
    End Function
End Class
