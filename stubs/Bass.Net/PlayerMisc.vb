' Stand-in for Un4seen's Bass.Net (not to be had here): the DSPs, spectrum and waveform classes of
' Un4seen.Bass.Misc that only the Player (022 brameTor) uses.
Namespace Un4seen.Bass.Misc

    ''' <summary>A DSP on a channel: started on it, bypassed or not.</summary>
    Public MustInherit Class BaseDSP
        Public Property ChannelHandle As Integer
        Public Property DSPPriority As Integer
        Public Property UseDithering As Boolean
        Public ReadOnly Property IsAssigned As Boolean
        Public ReadOnly Property IsBypassed As Boolean

        Protected Sub New()
        End Sub

        Protected Sub New(ByVal channel As Integer, ByVal priority As Integer)
            ChannelHandle = channel
            DSPPriority = priority
            Start()
        End Sub

        Public Function Start() As Boolean
            _IsAssigned = ChannelHandle <> 0
            Return _IsAssigned
        End Function

        Public Function [Stop]() As Boolean
            _IsAssigned = False
            Return True
        End Function

        Public Sub SetBypass(ByVal bypass As Boolean)
            _IsBypassed = bypass
        End Sub
    End Class

    Public Class DSP_PeakLevelMeter
        Inherits BaseDSP
        Public Property CalcRMS As Boolean
        Public Property LevelL As Integer
        Public Property LevelR As Integer
        Public Property RMS_dBV As Double = Double.NegativeInfinity
        Public Property AVG_dBV As Double = Double.NegativeInfinity
        Public Property PeakHoldLevelL_dBV As Double = Double.NegativeInfinity
        Public Property PeakHoldLevelR_dBV As Double = Double.NegativeInfinity
        Public Event Notification As EventHandler

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer)
            MyBase.New(channel, priority)
        End Sub

        Public Sub ResetPeakHold()
            PeakHoldLevelL_dBV = Double.NegativeInfinity
            PeakHoldLevelR_dBV = Double.NegativeInfinity
        End Sub
    End Class

    Public Class DSP_Gain
        Inherits BaseDSP
        Public Property Gain_dBV As Double

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer)
            MyBase.New(channel, priority)
        End Sub
    End Class

    Public Class DSP_StereoEnhancer
        Inherits BaseDSP
        Public Property WideCoeff As Double = 2
        Public Property WetDry As Double = 0.5

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer)
            MyBase.New(channel, priority)
        End Sub
    End Class

    Public Class DSP_IIRDelay
        Inherits BaseDSP
        Public Property Delay As Integer
        Public Property WetDry As Double = 0.5
        Public Property Feedback As Double = 0.5
        Public ReadOnly Property MaxDelay As Single

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer, ByVal maxDelay As Single)
            MyBase.New(channel, priority)
            Me.MaxDelay = maxDelay
        End Sub
    End Class

    Public Class DSP_SoftSaturation
        Inherits BaseDSP
        Public Property Factor As Double = 0.5
        Public Property Depth As Double = 0.5

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer)
            MyBase.New(channel, priority)
        End Sub
    End Class

    Public Class DSP_Mono
        Inherits BaseDSP
        Public Property Invert As Boolean

        Public Sub New()
        End Sub
    End Class

    Public Class DSP_StreamCopy
        Inherits BaseDSP
    End Class

    ''' <summary>Pictures of a channel's sound: its spectrum or its wave.</summary>
    Public Class Visuals
        Public Property MaxFFT As BASSData = BASSData.BASS_DATA_FFT1024
        Public Property MaxFrequencySpectrum As Integer

        Public Function CreateSpectrumLinePeak(ByVal channel As Integer, ByVal width As Integer, ByVal height As Integer, ByVal color1 As Color, ByVal color2 As Color, ByVal color3 As Color, ByVal background As Color, ByVal linewidth As Integer, ByVal peakwidth As Integer, ByVal distance As Integer, ByVal peakdelay As Integer, ByVal linear As Boolean, ByVal fullSpectrum As Boolean, ByVal highQuality As Boolean) As Bitmap
            Return Blank(width, height, background)
        End Function

        Public Function CreateWaveForm(ByVal channel As Integer, ByVal width As Integer, ByVal height As Integer, ByVal color1 As Color, ByVal color2 As Color, ByVal color3 As Color, ByVal background As Color, ByVal linewidth As Integer, ByVal fullSpectrum As Boolean, ByVal mono As Boolean, ByVal highQuality As Boolean) As Bitmap
            Return Blank(width, height, background)
        End Function

        Private Shared Function Blank(ByVal width As Integer, ByVal height As Integer, ByVal background As Color) As Bitmap
            Dim bm As New Bitmap(Math.Max(1, width), Math.Max(1, height))
            Using g As Graphics = Graphics.FromImage(bm)
                g.Clear(background)
            End Using
            Return bm
        End Function
    End Class

    Public Delegate Sub WAVEFORMPROC(ByVal framesDone As Integer, ByVal framesTotal As Integer, ByVal elapsedTime As TimeSpan, ByVal finished As Boolean)

    ''' <summary>The rendered wave of a file: one peak pair per frame, and named markers.</summary>
    Public Class WaveForm
        <Flags>
        Public Enum MARKERDRAWTYPE
            None = 0
            Line = 1
            Name = 2
        End Enum

        Public Enum WAVEFORMDRAWTYPE
            Stereo
            Mono
        End Enum

        Public Class WaveBuffer
            Public bpf As Integer
            Public data As Short() = New Short() {}
            Public marker As New Hashtable
        End Class

        Public Property FileName As String
        Public Property FrameResolution As Single = 0.02F
        Public Property CallbackFrequency As Integer
        Public Property ColorBackground As Color
        Public Property ColorLeft As Color
        Public Property ColorLeftEnvelope As Color
        Public Property ColorRight As Color
        Public Property ColorRightEnvelope As Color
        Public Property ColorMarker As Color
        Public Property DrawWaveForm As WAVEFORMDRAWTYPE
        Public Property DrawMarker As MARKERDRAWTYPE
        Public ReadOnly Property Wave As New WaveBuffer
        Private ReadOnly m_proc As WAVEFORMPROC
        Private ReadOnly m_control As Control

        Public Sub New(ByVal fileName As String, ByVal proc As WAVEFORMPROC, ByVal control As Control)
            Me.FileName = fileName
            m_proc = proc
            m_control = control
        End Sub

        Public Function RenderStart(ByVal background As Boolean, ByVal flags As BASSFlag) As Boolean
            Return False
        End Function

        Public Sub SyncPlayback(ByVal channel As Integer)
        End Sub

        Public Function CreateBitmap(ByVal width As Integer, ByVal height As Integer, ByVal frameStart As Integer, ByVal frameEnd As Integer, ByVal highQuality As Boolean) As Bitmap
            Return Nothing
        End Function

        Public Function Frame2Bytes(ByVal frame As Integer) As Long
            Return CLng(frame) * Wave.bpf
        End Function

        Public Function Position2Frames(ByVal bytes As Long) As Integer
            Return If(Wave.bpf = 0, 0, CInt(bytes \ Wave.bpf))
        End Function

        Public Function Position2Frames(ByVal seconds As Double) As Integer
            Return CInt(seconds / FrameResolution)
        End Function

        Public Function GetBytePositionFromX(ByVal x As Integer, ByVal graphicsWidth As Integer, ByVal frameStart As Integer, ByVal frameEnd As Integer) As Long
            If frameStart < 0 Then frameStart = 0
            If frameEnd < 0 Then frameEnd = Wave.data.Length \ 2 - 1
            Return Frame2Bytes(frameStart + CInt(CDbl(x) / Math.Max(1, graphicsWidth) * (frameEnd - frameStart + 1)))
        End Function

        Public Sub AddMarker(ByVal name As String, ByVal position As Long)
            Wave.marker(name) = position
        End Sub

        Public Sub RemoveMarker(ByVal name As String)
            Wave.marker.Remove(name)
        End Sub
    End Class

End Namespace
