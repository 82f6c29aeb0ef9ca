' Adds an M4A output format to a host program through the IPlugin2 interface: the host sets the
' source and destination paths, then calls processFile to transcode. processFile decodes the
' source with BASS, feeds the decoded audio to the FAAC encoder configured from My.Settings, and
' returns whatever the encoder reports when it stops. The other members return fixed values, such
' as the ".m4a" suffix and the format description, and ShowConfig opens a config window.
Imports gx.interface2
Imports System.IO
Imports System.Windows.Forms
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.Misc

Public Class myAddIn
    Implements gallera.interface2.IPlugin2

    ''' <summary>
    ''' Source audio path; it must be set through strSourceFile before processFile runs, because it
    ''' is read directly when the decode stream is created.
    ''' </summary>
    Private sFile As String
    ''' <summary>
    ''' Destination path, passed to the encoder as its output file.
    ''' </summary>
    Private dFile As String

    Private Const Idll As String = "renvenia_m4a.dll" 'Hier muß nur der Name der DLL stehen !!
    Public ReadOnly Property dll() As String Implements gallera.interface2.IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property

    Public Function isMDI() As Boolean Implements gallera.interface2.IPlugin2.isMDI
        Return False
    End Function

    Public Function GetMDIFormName() As String Implements gallera.interface2.IPlugin2.GetMDIFormName
        Return "main" 'Der Name des Hauptfensters
    End Function

    Public Function HideMainWindow() As Boolean Implements gallera.interface2.IPlugin2.HideMainWindow
        Return False
    End Function

    Public Function ShowInContextMenu() As Boolean Implements gallera.interface2.IPlugin2.ShowInContextMenu
        Return False
    End Function

    Public Function ContextMenuString() As String Implements gallera.interface2.IPlugin2.ContextMenuString
        Return "" 'Menu text for the contextmenu
    End Function

    Public Function ProcessType() As Integer Implements gallera.interface2.IPlugin2.ProcessType
        Return 0 'This variable define the type of the register program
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
            Return "PelraVex Transcoder M4A AddIn"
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
    ''' Returns False when BASS fails to initialise, and that early return comes before any stream
    ''' exists, so nothing needs freeing there; otherwise the result is what the encoder's Stop
    ''' reports.
    ''' </summary>
    Public Function processFile() As Boolean Implements gallera.interface2.IPlugin2.processFile
        'Registrierung für Bass.Net
        BassNet.Registration("user@mail.example", "YOUR_BASS_NET_REGISTRATION_KEY")

        ' Handle of the decode-only channel; the encoder is attached to it, so every block pulled
        ' from it is also handed to the encoder.
        Dim wavStream As Integer
        Dim faac As EncoderFAAC

        'BassNet Funktionen aufrufen
        If Not Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEFAULT, IntPtr.Zero, Guid.Empty) Then Return False

        ' create a stream (wav file)
        wavStream = Bass.BASS_StreamCreateFile(sFile, 0, 0, BASSFlag.BASS_STREAM_DECODE)

        'Encoderparameter
        faac = New EncoderFAAC(wavStream)
        'Path to encoder - underneath EncoderDirectory you need to place a directory "Win32" with the matching files
        faac.EncoderDirectory = My.Application.Info.DirectoryPath + "\Encoder"

        ' Input is left unset so the encoder takes its audio from wavStream, the channel it was
        ' built on, instead of reading a file.
        faac.InputFile = Nothing 'Input file 
        faac.OutputFile = Me.dFile 'Output file
        ' In VBR mode, FAAC_VBRBitrate is used as a quality value rather than a bitrate, so the
        ' default "100" gives quality 100; otherwise FAAC_ABRBitrate gives the bitrate, 192 by
        ' default. CInt throws if the stored text is not numeric.
        If My.Settings.FAAC_VBR = True Then

            faac.FAAC_UseQualityMode = True
            faac.FAAC_Quality = CInt(My.Settings.FAAC_VBRBitrate)
        Else

            faac.FAAC_UseQualityMode = False
            faac.FAAC_Bitrate = CInt(My.Settings.FAAC_ABRBitrate)
        End If


        faac.FAAC_NoMidSide = My.Settings.FAAC_NoMidCoding
        faac.FAAC_EnableTNS = My.Settings.FAAC_TNS
        ' The three checks run in order and each overwrites the one before, so Main beats LTP and
        ' LTP beats LC; with LC and Main both True the object type ends up "Main". If none is
        ' True, the encoder keeps whatever object type it already had.
        If My.Settings.FAAC_LC = True Then faac.FAAC_ObjectType = "LC"
        If My.Settings.FAAC_LTP = True Then faac.FAAC_ObjectType = "LTP"
        If My.Settings.FAAC_Main = True Then faac.FAAC_ObjectType = "Main"

        faac.FAAC_RawBitstream = True

        faac.FAAC_MpegVersion = 2

        ' The encoder has to be running before any data is pulled, because the loop below only
        ' feeds it while it is attached.
        faac.Start(Nothing, IntPtr.Zero, False)

        'start decoding
        Dim buffer As Byte()
        ' New Byte(65536) sets the upper bound, so the buffer holds 65537 bytes.
        buffer = New Byte(65536) {}
        Dim l As Integer
        ' The loop only drains the decoder: the bytes read into buffer are not used here, since
        ' the encoder has already received them, and the channel stops being active once the end
        ' of the source is reached.
        While Bass.BASS_ChannelIsActive(wavStream) = BASSActive.BASS_ACTIVE_PLAYING
            l = Bass.BASS_ChannelGetData(wavStream, buffer, buffer.Length)

        End While
        ' Stop is called before the stream is freed, so the encoder finishes while its source
        ' channel is still valid.
        Dim ok As Boolean = faac.Stop()
        'cleanup
        Bass.BASS_StreamFree(wavStream)
        Bass.BASS_Free()
        Return ok
    End Function

    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        Return ""
    End Function

    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        Return ".m4a"
    End Function

    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig
        ' Creates a new config window on every call and shows it without waiting for it to close.
        Dim m As New config
        m.Show()
    End Sub

    Public Sub About() Implements gallera.interface2.IPlugin2.About
        Dim outtext As String
        outtext = "PelraVex Transcoder v5 M4A Addin" & vbLf
        outtext = outtext & vbLf
        outtext = outtext & "Copyright © PelraVexSoft 2007,2008" & vbLf
        outtext = outtext & "All rights reserved" & vbLf
        MsgBox(outtext, MsgBoxStyle.Information, "About")

    End Sub

    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        Return "Mpeg 4 Audio (FAAC)"
    End Function

    Private Function CreateAACRules() As String
        Return ""
    End Function

   
End Class
