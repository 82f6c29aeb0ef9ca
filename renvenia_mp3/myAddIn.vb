' Implements a format add-in that converts a source audio file to MP3 with BASS and the LAME
' encoder. The host sets the source and destination paths through the two path properties and then
' calls processFile. processFile initialises BASS, opens the source as a decode-only stream,
' configures a LAME encoder from the application settings, and pulls the stream through that
' encoder until decoding ends. The other members return fixed values to the host, while
' MoreOptions and CreateMP3Rule turn the same settings into LAME command-line switches. sFile and
' dFile are the only state shared between the properties and processFile, so both must be set
' before processFile runs.
Imports System.Text
Imports Un4seen.Bass
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Enc
Imports System.Runtime.InteropServices
Public Class myAddIn
    Implements gallera.interface2.IPlugin2

    ''' <summary>
    ''' Source path, read only when processFile opens the decode stream.
    ''' </summary>
    Private sFile As String
    ''' <summary>
    ''' Destination path, handed to the encoder as its output file.
    ''' </summary>
    Private dFile As String
    Const Idll = "renvenia_mp3.dll"

    Public ReadOnly Property dll() As String Implements gallera.interface2.IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property

    ''' <summary>
    ''' Like the other query members down to TypeOfAddIn, this returns a fixed answer, so nothing
    ''' here depends on the settings or the path fields.
    ''' </summary>
    Public Function isMDI() As Boolean Implements gallera.interface2.IPlugin2.isMDI
        Dim bResult As Boolean = False
        Return bResult
    End Function

    Public Function GetMDIFormName() As String Implements gallera.interface2.IPlugin2.GetMDIFormName
        Dim sFormName As String = "main"
        Return sFormName
    End Function

    Public Function HideMainWindow() As Boolean Implements gallera.interface2.IPlugin2.HideMainWindow
        Dim bResult As Boolean = False
        Return bResult
    End Function

    Public Function ShowInContextMenu() As Boolean Implements gallera.interface2.IPlugin2.ShowInContextMenu
        Dim bResult As Boolean = False
        Return bResult
    End Function

    Public Function ContextMenuString() As String Implements gallera.interface2.IPlugin2.ContextMenuString
        Dim sText As String = ""
        Return sText
    End Function

    Public Function ProcessType() As Integer Implements gallera.interface2.IPlugin2.ProcessType
        Dim iProcessType As Integer = 0
        Return iProcessType
    End Function

    Public Function ProcessFileTypeSupport() As String Implements gallera.interface2.IPlugin2.ProcessFileTypeSupport
        Dim sProcessFileTypeSupport As String = ""
        Return sProcessFileTypeSupport
    End Function

    Public Function ProcessFileType() As String Implements gallera.interface2.IPlugin2.ProcessFileType
        Dim sProcessFileType As String = ""
        Return sProcessFileType
    End Function

    Public Function TypeOfAddIn() As String Implements gallera.interface2.IPlugin2.TypeOfAddIn
        Dim sTypeOfAddIn As String = "format"
        Return sTypeOfAddIn
    End Function

    Public ReadOnly Property Name() As String Implements gallera.interface2.IPlugin2.Name
        Get
            Return "PelraVex Transcoder MP3 AddIn"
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
    ''' Returns False at once if BASS_Init fails; otherwise returns whatever the encoder's Stop
    ''' reports, after the stream and BASS have both been released. Device 0 is BASS's no-sound
    ''' device, so decoding needs no audio hardware.
    ''' </summary>
    Public Function processFile() As Boolean Implements gallera.interface2.IPlugin2.processFile
        BassNet.Registration("licensee@mail.example", "BASS_REGISTRATION_KEY")


        Dim myBassStream As Integer, myEncoderLame As EncoderLAME, myEncBuffer As Byte(), myEncLength As Integer
        If Not Bass.BASS_Init(0, 44100, BASSInit.BASS_DEFAULT, IntPtr.Zero, Nothing) Then
            Return False
        End If
        ' The DECODE flag means samples are produced only when BASS_ChannelGetData pulls them,
        ' which the loop below relies on.
        myBassStream = Bass.BASS_StreamCreateFile(sFile, 0, 0, BASSFlag.BASS_STREAM_DECODE)

        myEncoderLame = New EncoderLAME(myBassStream)
        myEncoderLame.EncoderDirectory = My.Application.Info.DirectoryPath & "\Encoder"
        ' With no input file set, the encoder takes its samples from the channel it was created on
        ' rather than from a file.
        myEncoderLame.InputFile = Nothing

        myEncoderLame.OutputFile = dFile
        ' The ABR, VBR and CBR settings are applied independently and in that order, so if more
        ' than one is enabled their assignments stack rather than exclude each other.
        If My.Settings.MP3_ABR = True Then
            myEncoderLame.LAME_ABRBitrate = My.Settings.MP3_ABRBitrate
        End If
        If My.Settings.MP3_VBR Then

            myEncoderLame.LAME_UseVBR = True
            myEncoderLame.LAME_VBRMaxBitrate = My.Settings.MP3_VBRBitrate
            myEncoderLame.LAME_VBRQuality = My.Settings.MP3_VBRQuality

        End If
        If My.Settings.MP3_CBR Then
            myEncoderLame.LAME_Bitrate = My.Settings.MP3_CBRBitrate
            myEncoderLame.LAME_Quality = My.Settings.MP3_CBRQuality
        End If

        ' A setting outside 0 to 4 matches no case and leaves the encoder's mode as it was.
        Select Case My.Settings.MP3_Channels
            Case 0
                myEncoderLame.LAME_Mode = EncoderLAME.LAMEMode.Mono
            Case 1
                myEncoderLame.LAME_Mode = EncoderLAME.LAMEMode.Stereo
            Case 2
                myEncoderLame.LAME_Mode = EncoderLAME.LAMEMode.JointStereo
            Case 3
                myEncoderLame.LAME_Mode = EncoderLAME.LAMEMode.ForcedJointStereo
            Case 4
                myEncoderLame.LAME_Mode = EncoderLAME.LAMEMode.Default
        End Select

        If My.Settings.ISO Then
            myEncoderLame.LAME_EnforceISO = True

        End If
        If My.Settings.ErrorProtection Then
            myEncoderLame.LAME_Protect = True

        End If
        If My.Settings.Copyright Then

            myEncoderLame.LAME_Copyright = True
        End If
        If My.Settings.NonOriginal Then
            myEncoderLame.LAME_NonOriginal = True

        End If
        ' When this setting is true the reservoir is turned off, matching the --nores switch in
        ' MoreOptions.
        If My.Settings.BitReservoir Then
            myEncoderLame.LAME_DisableBitReservoir = True

        End If

        ' Fixed at the same 44100 Hz rate passed to BASS_Init.
        myEncoderLame.LAME_TargetSampleRate = 44100
        If My.Settings.ReplayGain Then
            myEncoderLame.LAME_ReplayGain = EncoderLAME.LAMEReplayGain.Accurate

        End If


        ' All LAME_ properties must already be set at this point, because Start launches the
        ' encoder with them.
        myEncoderLame.Start(Nothing, IntPtr.Zero, False)

        ' A VB array bound is the upper index, so this allocates 65537 bytes.
        myEncBuffer = New Byte(65536) {}

        ' Each pass decodes the next block and passes it to the encoder. The loop ends when the
        ' stream stops reporting PLAYING at the end of the source. A handle of 0 from a failed
        ' open is never active, so the loop does not run.
        While (Bass.BASS_ChannelIsActive(myBassStream) = BASSActive.BASS_ACTIVE_PLAYING)
            myEncLength = Bass.BASS_ChannelGetData(myBassStream, myEncBuffer, myEncBuffer.Length)
        End While
        ' Assigning to the function name keeps the result so that cleanup can run before it is
        ' returned.
        processFile = myEncoderLame.Stop()


        Bass.BASS_StreamFree(myBassStream)
        ' Because BASS is initialised and freed on every call, each conversion is self-contained.
        Bass.BASS_Free()

        Return processFile
    End Function

    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        Dim sOptions As String = ""
        Dim sTemp As String = " "
        If My.Settings.NonOriginal Then
            sTemp = sTemp & "-o "
        End If
        If My.Settings.ISO Then
            sTemp = sTemp & "--strictly-enforce-ISO "
        End If
        If My.Settings.Copyright Then
            sTemp = sTemp & "-c "
        End If
        If My.Settings.BitReservoir Then
            sTemp = sTemp & "--nores "
        End If
        If My.Settings.Emphasis Then
            sTemp = sTemp & "-e 5 "
        End If
        If My.Settings.ErrorProtection Then
            sTemp = sTemp & "-p "
        End If

        ' The priority switch is added in every case, whichever flags are set.
        sTemp = sTemp & "--priority " & My.Settings.Priority & " "
        sOptions = sTemp
        Return sOptions
    End Function


    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        Dim sResult As String = ".mp3"
        Return sResult
    End Function

    ''' <summary>
    ''' The form is shown modeless, so this returns immediately while the form stays open.
    ''' </summary>
    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig
        Dim cfg As New Config
        cfg.Show()
    End Sub

    Public Sub About() Implements gallera.interface2.IPlugin2.About
        Dim sAbout As String
        sAbout = "PelraVex Transcoder v5 MP3 Addin" & vbLf
        sAbout = sAbout & vbLf
        sAbout = sAbout & "Copyright © PelraVexSoft 2007" & vbLf
        sAbout = sAbout & "All rights reserved" & vbLf

        MsgBox(sAbout, MsgBoxStyle.Information, "About")
    End Sub

    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        Dim sResult As String = "MPEG-1 Audio Layer 3 (MP3)"
        Return sResult
    End Function
    ''' <summary>
    ''' Expresses the channel and bitrate settings as LAME switches. A channel value of 4 adds no -m
    ''' switch. For example, Channels 2 with CBR at 192 and quality 2 gives " -m j  -b 192 -q 2
    ''' --cbr ".
    ''' </summary>
    Private Function CreateMP3Rule() As String
        Dim sTemp As String = ""
        Select Case My.Settings.MP3_Channels

            Case 0
                sTemp = sTemp & " -m m "
            Case 1
                sTemp = sTemp & " -m s "
            Case 2
                sTemp = sTemp & " -m j "
            Case 3
                sTemp = sTemp & " -m f "

        End Select
        If My.Settings.MP3_VBR Then
            sTemp = sTemp & " -v -b " & My.Settings.MP3_VBRBitrate & " -V " & My.Settings.MP3_VBRQuality & " "
        End If
        If My.Settings.MP3_CBR Then
            sTemp = sTemp & " -b " & My.Settings.MP3_CBRBitrate & " -q " & _
            My.Settings.MP3_CBRQuality & " --cbr "
        End If
        If My.Settings.MP3_ABR Then
            sTemp = sTemp & " --abr " & My.Settings.MP3_ABRBitrate & " "

        End If
            Return sTemp
    End Function

End Class
