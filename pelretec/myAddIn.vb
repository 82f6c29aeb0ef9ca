' Transcodes one audio file to Ogg Vorbis for a host that loads it through IPlugin2. The host
' first sets the source and destination paths, which are stored in the shared fields sFile and
' dFile, and then calls processFile. processFile decodes the source with BASS and feeds an OGG
' encoder run from the Encoder folder beside the application, taking its bitrate options from the
' saved settings. The other members return fixed metadata such as the suffix and format name, or
' open the settings form and an About box.
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass
Imports gx.interface2

Public Class myAddIn
    Implements IPlugin2

    Const Idll = "pelretec.dll"

    'Handle Properties
    Private sFile, dFile As String

    Public ReadOnly Property dll() As String Implements gallera.interface2.IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property

    Public ReadOnly Property Name() As String Implements gallera.interface2.IPlugin2.Name
        Get
            Return "PelraVex Transcoder OggVorbis AddIn"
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
        ' Registration runs on every call, before BASS_Init.
        BassNet.Registration("registrant@mail.example", "YOUR-BASS-REGISTRATION-KEY")
        ' Device -1 is the default output device, opened at 44100 Hz. If init fails, the method
        ' returns False before any stream exists.
        If Not Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEFAULT, IntPtr.Zero, Nothing) Then
            processFile = False
            Exit Function
        End If
        ' The decode flag makes the stream produce samples only when they are read, not play them,
        ' so the loop below sets the pace of encoding.
        Dim handle As Integer = Bass.BASS_StreamCreateFile(sFile, 0, 0, BASSFlag.BASS_STREAM_DECODE)
        ' Create Encoder Object
        Dim encoder As New EncoderOGG(handle) ' Create OGG Vorbis (BASS part)
        ' encoder options
        encoder.EncoderDirectory = My.Application.Info.DirectoryPath + "\Encoder"
        encoder.InputFile = Nothing ' we're encoding from "stdin"
        encoder.OutputFile = dFile
        ' The three settings flags are checked independently, so if more than one is set, each
        ' block applies its own options to the same encoder.
        If My.Settings.CBR = True Then encoder.OGG_Bitrate = My.Settings.Bitrate
        If My.Settings.Quality = True Then
            encoder.OGG_UseQualityMode = True
            encoder.OGG_Quality = My.Settings.QualityBitrate
        End If
        If (My.Settings.VBR = True) Then
            encoder.OGG_UseManagedBitrate = True
            encoder.OGG_MinBitrate = My.Settings.MinBitrate
            encoder.OGG_MaxBitrate = My.Settings.MaxBitrate
        End If
        ' No callback is passed, so the encoder takes its samples from its link to handle rather
        ' than from this method.
        encoder.Start(Nothing, IntPtr.Zero, False)
        ' The bound works out as 2^16 + 1 - 1 = 65536. VB array bounds are inclusive, so the
        ' buffer holds 65537 bytes.
        Dim buffer As Byte() = New Byte((2 ^ 16) + 1 - 1) {}
        Dim buflen As Integer
        ' The bytes read into buffer are never used here. Each read advances the decode stream,
        ' and the loop ends once the stream stops reporting playing at the end of the source.
        Do While Bass.BASS_ChannelIsActive(handle) = BASSActive.BASS_ACTIVE_PLAYING
            buflen = Bass.BASS_ChannelGetData(handle, buffer, buffer.Length)
        Loop

        ' Stop
        processFile = encoder.Stop()
        ' The stream and BASS are freed only after the encoder has stopped. The result of Stop is
        ' already set as the return value.
        Bass.BASS_StreamFree(handle)
        Bass.BASS_Free()
    End Function
    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        Return ""
    End Function

    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        Return ".ogg"
    End Function

    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig
        ' Show opens the form without blocking, so ShowConfig returns at once.
        Dim objconfig As New config

        objconfig.Show()
    End Sub

    Public Sub About() Implements gallera.interface2.IPlugin2.About
        Dim abt As String

        ' Lines are joined with vbLf, and the doubled vbLf leaves a blank line under the title.
        abt = "PelraVex Transcoder v5 OggVorbis Addin"
        abt = abt + vbLf
        abt = abt + vbLf
        abt = abt + "Copyright © PelraVexSoft 2008"
        abt = abt + vbLf
        abt = abt + "All rights reserved"
        abt = abt + vbLf

        MsgBox(abt, MsgBoxStyle.Information, "About")

        Exit Sub
    End Sub

    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        GetFormatLong = "OGGVorbis Audio Codec (OGG)"
    End Function

    Private Function CreateFlacRules() As String
        Return ""
    End Function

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
        ' Together with GetSuffix, this marks the add-in as an output format that produces .ogg
        ' files.
        Return "format"
    End Function

End Class
