' Exposes a FLAC transcoder through the IPlugin2 interface, and most members return fixed values
' that describe the add-in. The caller sets the source and destination paths through the two
' properties, then calls processFile. processFile decodes the source with BASS and streams the
' samples to an external FLAC encoder configured from My.Settings. ShowConfig opens a settings
' form, and CreateFlacRules turns the same settings into a command-line flag string.
Imports gallera.interface2
Imports System.Windows.Forms

Public Class myAddIn
    Implements IPlugin2

    ''' <summary>
    ''' These paths are stored by the property setters and read only by processFile, so both should
    ''' be set before it is called.
    ''' </summary>
    Private sFile As String
    Private dFile As String
    Private Const Idll As String = "renvenia_flac.dll"

    Public ReadOnly Property dll() As String Implements IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property
    Public Function isMDI() As Boolean Implements IPlugin2.isMDI
        Return False
    End Function

    Public Function GetMDIFormName() As String Implements IPlugin2.GetMDIFormName
        Return "main"
    End Function

    Public Function HideMainWindow() As Boolean Implements IPlugin2.HideMainWindow
        Return False
    End Function

    Public Function ShowInContextMenu() As Boolean Implements IPlugin2.ShowInContextMenu
        Return False
    End Function

    Public Function ContextMenuString() As String Implements IPlugin2.ContextMenuString
        Return ""
    End Function

    Public Function ProcessType() As Integer Implements IPlugin2.ProcessType
        Return 0
    End Function

    Public Function ProcessFileTypeSupport() As String Implements IPlugin2.ProcessFileTypeSupport
        Return ""
    End Function

    Public Function ProcessFileType() As String Implements IPlugin2.ProcessFileType
        Return ""
    End Function

    Public Function TypeOfAddIn() As String Implements IPlugin2.TypeOfAddIn
        Return "format"
    End Function

    Public ReadOnly Property Name() As String Implements IPlugin2.Name
        Get
            Return "PelraVex Transcoder Flac AddIn"
        End Get
    End Property

#Region "TranscoderAddIn Interface"
    Public Property strSourceFile() As String Implements IPlugin2.strSourceFile
        Get
            Return sFile
        End Get
        Set(ByVal Value As String)
            sFile = Value
        End Set
    End Property

    Public Property strDestinationFile() As String Implements IPlugin2.strDestinationFile
        Get
            Return dFile
        End Get
        Set(ByVal Value As String)
            dFile = Value
        End Set
    End Property

    Public Function processFile() As Boolean Implements IPlugin2.processFile
        Dim ret As Boolean
        Un4seen.Bass.BassNet.Registration("registrant@mail.example", "YOUR_BASS_REGISTRATION_KEY")
        ' Initializes the default output device (-1) at 44100 Hz. If that fails, the method
        ' returns False without opening either file.
        If (Not Un4seen.Bass.Bass.BASS_Init(-1, 44100, Un4seen.Bass.BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, System.Guid.Empty)) Then
            ret = False
        Else
            ' The stream is decode-only, so nothing is played; it advances only as data is pulled
            ' from it with BASS_ChannelGetData.
            Dim Handle As Integer = Un4seen.Bass.Bass.BASS_StreamCreateFile(sFile, 0, 0, Un4seen.Bass.BASSFlag.BASS_STREAM_DECODE)
            Dim encoderFlac As New Un4seen.Bass.Misc.EncoderFLAC(Handle)
            ' The encoder program is looked for in an Encoder folder beside the running
            ' application.
            encoderFlac.EncoderDirectory = My.Application.Info.DirectoryPath & "\Encoder"
            encoderFlac.InputFile = Nothing ' STDIN
            encoderFlac.OutputFile = dFile

            ' optional parameters
            encoderFlac.FLAC_CompressionLevel = CInt(My.Settings.FLACCompression)
            encoderFlac.FLAC_Verify = My.Settings.FLAC_Verify
            encoderFlac.FLAC_ReplayGain = My.Settings.FLAC_ReplayGain


            ' start the encoder
            encoderFlac.Start(Nothing, IntPtr.Zero, False)

            ' This buffer only receives the decoded blocks; the encoder obtains the samples from
            ' the channel itself.
            Dim data(65536) As Byte
            ' Each pull of decoded data passes through the encoder attached to the channel. The
            ' loop ends once the stream reaches its end and stops being active.
            While (Un4seen.Bass.Bass.BASS_ChannelIsActive(Handle) = Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING)
                Dim level As Integer = Un4seen.Bass.Bass.BASS_ChannelGetData(Handle, data, data.Length)
            End While

            ' stop the encoder
            ret = encoderFlac.Stop()
            ' The stream is freed before BASS_Free releases the device. The method's result is
            ' whatever encoderFlac.Stop reported.
            Un4seen.Bass.Bass.BASS_StreamFree(Handle)
            Un4seen.Bass.Bass.BASS_Free()
        End If
        Return ret
    End Function

    Public Function MoreOptions() As String Implements IPlugin2.MoreOptions
        Return ""
    End Function

    Public Function GetSuffix() As String Implements IPlugin2.GetSuffix
        ' The extension includes the leading dot.
        Return ".flac"
    End Function

    Public Sub ShowConfig() Implements IPlugin2.ShowConfig
        ' Show opens the settings form without blocking, so this method returns at once.
        Dim f As New Config
        f.Show()
    End Sub

    Public Sub About() Implements IPlugin2.About
        ' The lines are joined with vbLf, and the empty line separates the title from the notice
        ' below it.
        Dim strAbout As String = "PelraVex Transcoder v5 Flac Addin" & vbLf
        strAbout += vbLf
        strAbout += "Copyright © MelsaRio 2007" & vbLf
        strAbout += "All rights reserved" & vbLf
        MsgBox(strAbout, MsgBoxStyle.Information, "About")
    End Sub

    Public Function GetFormatLong() As String Implements IPlugin2.GetFormatLong
        Return "Free Lossless Audio Codec (FLAC)"
    End Function

    ''' <summary>
    ''' Builds a space-padded flag string with one flag for each enabled setting, always ending with
    ''' the compression level. For example, with Verify and ReplayGain on and level 5 it returns "
    ''' -V  --replay-gain  -5 ".
    ''' </summary>
    Private Function CreateFlacRules() As String
        Dim strFlac As String = ""
        If My.Settings.FLAC_Verify = True Then
            strFlac = strFlac & " -V "
        End If
        If My.Settings.FLAC_Adaptive = True Then
            strFlac = strFlac & " -M "
        End If
        If My.Settings.FLAC_Exhaustive = True Then
            strFlac = strFlac & " -e "
        End If
        If My.Settings.FLAC_ReplayGain = True Then
            strFlac = strFlac & " --replay-gain "
        End If
        If My.Settings.FLAC_NonSubSetFiles = True Then
            strFlac = strFlac & " -lax "
        End If
        If My.Settings.FLAC_TryModSide = True Then
            strFlac = strFlac & " -m "
        End If

        ' The level is appended directly after a dash, so a setting of 8 becomes " -8 ".
        strFlac = strFlac & " -" & My.Settings.FLACCompression & " "
        Return strFlac
    End Function
#End Region

End Class
