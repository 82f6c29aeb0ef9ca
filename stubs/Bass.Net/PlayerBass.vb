' Stand-in for Un4seen's Bass.Net (not to be had here): the device, channel, FX and plug-in members
' only the Player (brameTor) calls. The stand-in has no sound device.
Imports System.IO

Namespace Un4seen.Bass

    Partial Public NotInheritable Class Bass

        Private Shared ReadOnly m_config As New Dictionary(Of BASSConfig, Integer)

        ''' <summary>The stand-in device: no latency, no speakers to report.</summary>
        Public Shared Function BASS_GetInfo() As BASS_INFO
            ' This stub returns fixed values, unlike BASS, which reports the latency, sample rate
            ' and speakers of the initialized output device.
            Return New BASS_INFO
        End Function

        ''' <summary>The one device there is: none.</summary>
        Public Shared Function BASS_GetDeviceInfos() As BASS_DEVICEINFO()
            ' This stub lists only the "No sound" entry, unlike BASS, which lists each real output
            ' device after it.
            Return New BASS_DEVICEINFO() {New BASS_DEVICEINFO With {.name = "No sound", .driver = ""}}
        End Function

        Public Shared Function BASS_GetDeviceInfo(ByVal device As Integer, ByVal info As BASS_DEVICEINFO) As Boolean
            Dim all As BASS_DEVICEINFO() = BASS_GetDeviceInfos()
            If device < 0 Then device = 0
            If device >= all.Length Then Return False
            info.name = all(device).name
            info.driver = all(device).driver
            Return True
        End Function

        Public Shared Function BASS_SetConfig(ByVal option1 As BASSConfig, ByVal newvalue As Integer) As Boolean
            ' This stub accepts any option and value and only records them, unlike BASS, which
            ' applies the setting and fails on an invalid option.
            m_config(option1) = newvalue
            Return True
        End Function

        ''' <summary>
        ''' The BASS add-ons (bass*.dll) of a folder by handle; Nothing where there are none.
        ''' </summary>
        Public Shared Function BASS_PluginLoadDirectory(ByVal dir As String) As Hashtable
            If Not Directory.Exists(dir) Then Return Nothing
            Dim plugins As New Hashtable
            ' This stub lists the files without loading them and keys them 1, 2, 3 and so on,
            ' unlike Bass.Net, which keys them by plug-in handle.
            For Each f As String In Directory.GetFiles(dir, "bass*.dll")
                plugins.Add(plugins.Count + 1, f)
            Next
            Return If(plugins.Count = 0, Nothing, plugins)
        End Function

    End Class

    Public Class BASS_INFO
        Public flags As Integer
        Public latency As Integer
        Public minbuf As Integer
        Public freq As Integer = 44100
        Public speakers As Integer = 2
    End Class

    Public Class BASS_DEVICEINFO
        Public name As String
        Public driver As String
        Public flags As Integer
    End Class

    Public Class BASS_DX8_COMPRESSOR
        Public fGain As Single
        Public fAttack As Single = 10
        Public fRelease As Single = 200
        Public fThreshold As Single = -20
        Public fRatio As Single = 3
        Public fPredelay As Single = 4

        Public Sub Preset_Soft()
            fGain = 0 : fAttack = 12 : fRelease = 800 : fThreshold = -15 : fRatio = 3 : fPredelay = 4
        End Sub
    End Class

    Public Delegate Sub SYNCPROC(ByVal handle As Integer, ByVal channel As Integer, ByVal data As Integer, ByVal user As IntPtr)

    Public Enum BASSConfig
        BASS_CONFIG_BUFFER = 0
        BASS_CONFIG_UPDATEPERIOD = 1
    End Enum

    Public Enum BASSAttribute
        BASS_ATTRIB_FREQ = 1
        BASS_ATTRIB_VOL = 2
        BASS_ATTRIB_PAN = 3
    End Enum

    Public Enum BASSFXType
        BASS_FX_DX8_COMPRESSOR = 2
        BASS_FX_BFX_DAMP = &H10008
    End Enum

    Public Enum BASSSync
        BASS_SYNC_POS = 0
        BASS_SYNC_END = 2
    End Enum

    Public Enum BASSData
        BASS_DATA_FFT512 = &H80000001
        BASS_DATA_FFT1024 = &H80000002
        BASS_DATA_FFT2048 = &H80000003
    End Enum

    ''' <summary>A timer that ticks on the window's thread.</summary>
    Public Class BASSTimer
        Inherits System.Windows.Forms.Timer

        Public Sub New(ByVal interval As Integer)
            Me.Interval = interval
        End Sub
    End Class

    Public NotInheritable Class Utils

        ''' <summary>Seconds as "mm:ss" (MMSS) or "hh:mm:ss" (anything else).</summary>
        Public Shared Function FixTimespan(ByVal seconds As Double, ByVal format As String) As String
            Dim t As TimeSpan = TimeSpan.FromSeconds(Math.Max(0, seconds))
            If format = "MMSS" Then Return String.Format("{0:00}:{1:00}", Math.Floor(t.TotalMinutes), t.Seconds)
            Return String.Format("{0:00}:{1:00}:{2:00}", Math.Floor(t.TotalHours), t.Minutes, t.Seconds)
        End Function

        Public Shared Function FFTFrequency2Index(ByVal frequency As Integer, ByVal length As Integer, ByVal samplerate As Integer) As Integer
            Return CInt(Math.Round(CDbl(frequency) * length / samplerate))
        End Function

        ''' <summary>An open-file filter of the formats the engine and the loaded add-ons play.</summary>
        Public Shared Function BASSAddOnGetSupportedFileFilter(ByVal plugins As Hashtable, ByVal allName As String) As String
            ' This stub uses a fixed extension list whatever plug-ins are loaded, unlike Bass.Net,
            ' which builds it from the formats the loaded plug-ins report.
            Dim exts As String = "*.mp3;*.mp2;*.mp1;*.ogg;*.wav;*.aiff;*.flac;*.mpc;*.tta;*.wv;*.m4a;*.mp4;*.aac;*.ape;*.wma;*.ac3;*.ofr;*.spx"
            Return allName & "|" & exts & "|" & BASSAddOnGetPluginFileFilter(plugins, Nothing, False)
        End Function

        Public Shared Function BASSAddOnGetPluginFileFilter(ByVal plugins As Hashtable, ByVal allName As String, ByVal includeBass As Boolean) As String
            Dim f As String = "MP3, MP2, MP1, OGG, WAV, AIFF|*.mp3;*.mp2;*.mp1;*.ogg;*.wav;*.aiff"
            If plugins IsNot Nothing Then
                For Each p As String In plugins.Values
                    f &= "|" & Path.GetFileNameWithoutExtension(p) & "|*.*"
                Next
            End If
            Return f & "|All files|*.*"
        End Function

    End Class

End Namespace

Namespace Un4seen.Bass.AddOn.Fx

    Public Class BASS_BFX_DAMP
        Public fTarget As Single = 0.92F
        Public fQuiet As Single = 0.02F
        Public fRate As Single = 0.01F
        Public fGain As Single = 1
        Public fDelay As Single = 0.5F

        Public Sub Preset_Medium()
            fTarget = 0.92F : fQuiet = 0.02F : fRate = 0.01F : fGain = 1 : fDelay = 0.5F
        End Sub
    End Class

End Namespace
