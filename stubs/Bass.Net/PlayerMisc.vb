' Stand-in for Un4seen's Bass.Net (not to be had here): the DSPs, effects, spectrum and waveform
' classes of Un4seen.Bass.Misc that only the Player (brameTor) uses. A DSP started on a channel
' works on the samples the channel plays (floats, -1..1, channels interleaved).
Namespace Un4seen.Bass.Misc

    ''' <summary>A DSP on a channel: started on it, bypassed or not.</summary>
    Public MustInherit Class BaseDSP
        Public Property ChannelHandle As Integer
        Public Property DSPPriority As Integer
        Public Property UseDithering As Boolean
        Public ReadOnly Property IsAssigned As Boolean
        Public ReadOnly Property IsBypassed As Boolean
        Private Shared ReadOnly random As New Random

        Protected Sub New()
        End Sub

        Protected Sub New(ByVal channel As Integer, ByVal priority As Integer)
            ChannelHandle = channel
            DSPPriority = priority
            Start()
        End Sub

        Public Function Start() As Boolean
            Dim s = Bass.Stream(ChannelHandle)
            If s IsNot Nothing AndAlso Not s.DSPs.Contains(Me) Then s.DSPs.Add(Me)
            _IsAssigned = s IsNot Nothing
            Return _IsAssigned
        End Function

        Public Function [Stop]() As Boolean
            Dim s = Bass.Stream(ChannelHandle)
            If s IsNot Nothing Then s.DSPs.Remove(Me)
            _IsAssigned = False
            Return True
        End Function

        Public Sub SetBypass(ByVal bypass As Boolean)
            _IsBypassed = bypass
        End Sub

        ''' <summary>Works on a block of the channel's samples; with dithering, a triangular noise of one 16-bit step is added.</summary>
        Friend Sub Run(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
            Process(data, chans, freq)
            If Not UseDithering Then Return
            For i As Integer = 0 To data.Length - 1
                data(i) += CSng((random.NextDouble() - random.NextDouble()) / 32768)
            Next
        End Sub

        Friend Overridable Sub Process(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
        End Sub

        Protected Shared Function DB(ByVal level As Double) As Double
            Return 20 * Math.Log10(level)
        End Function
    End Class

    ''' <summary>Peak levels (0..32768), RMS and average of each block; Notification follows each block.</summary>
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

        Friend Overrides Sub Process(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
            If data.Length = 0 Then Return
            Dim l, r, sum, sumAbs As Double
            For i As Integer = 0 To data.Length - chans Step chans
                l = Math.Max(l, Math.Abs(data(i)))
                r = Math.Max(r, Math.Abs(data(i + chans - 1)))
            Next
            For Each v As Single In data
                sum += v * v
                sumAbs += Math.Abs(v)
            Next
            LevelL = CInt(Math.Min(1, l) * 32768)
            LevelR = CInt(Math.Min(1, r) * 32768)
            If CalcRMS Then RMS_dBV = DB(Math.Sqrt(sum / data.Length))
            AVG_dBV = DB(sumAbs / data.Length)
            PeakHoldLevelL_dBV = Math.Max(PeakHoldLevelL_dBV, DB(l))
            PeakHoldLevelR_dBV = Math.Max(PeakHoldLevelR_dBV, DB(r))
            RaiseEvent Notification(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class DSP_Gain
        Inherits BaseDSP
        Public Property Gain_dBV As Double

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer)
            MyBase.New(channel, priority)
        End Sub

        Friend Overrides Sub Process(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
            Dim f = CSng(Math.Pow(10, Gain_dBV / 20))
            For i As Integer = 0 To data.Length - 1
                data(i) *= f
            Next
        End Sub
    End Class

    ''' <summary>The side signal (L-R) widened by WideCoeff; WetDry mixes the result with the input.</summary>
    Public Class DSP_StereoEnhancer
        Inherits BaseDSP
        Public Property WideCoeff As Double = 2
        Public Property WetDry As Double = 0.5

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer)
            MyBase.New(channel, priority)
        End Sub

        Friend Overrides Sub Process(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
            If chans < 2 Then Return
            For i As Integer = 0 To data.Length - chans Step chans
                Dim m = (data(i) + data(i + 1)) / 2
                Dim s = (data(i) - data(i + 1)) / 2 * WideCoeff
                data(i) = CSng(data(i) * (1 - WetDry) + (m + s) * WetDry)
                data(i + 1) = CSng(data(i + 1) * (1 - WetDry) + (m - s) * WetDry)
            Next
        End Sub
    End Class

    ''' <summary>An echo Delay samples back, fed back by Feedback; WetDry mixes it with the input.</summary>
    Public Class DSP_IIRDelay
        Inherits BaseDSP
        Public Property Delay As Integer
        Public Property WetDry As Double = 0.5
        Public Property Feedback As Double = 0.5
        Public ReadOnly Property MaxDelay As Single
        Private line As Single()
        Private pos As Integer

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer, ByVal maxDelay As Single)
            MyBase.New(channel, priority)
            Me.MaxDelay = maxDelay
        End Sub

        Friend Overrides Sub Process(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
            Dim frames = Math.Max(2, CInt(MaxDelay * freq))
            If line Is Nothing OrElse line.Length <> frames * chans Then line = New Single(frames * chans - 1) {} : pos = 0
            Dim d = Math.Max(1, Math.Min(frames - 1, Delay))
            For i As Integer = 0 To data.Length - chans Step chans
                For c As Integer = 0 To chans - 1
                    Dim echo = line((((pos - d) Mod frames + frames) Mod frames) * chans + c)
                    line(pos * chans + c) = CSng(data(i + c) + echo * Feedback)
                    data(i + c) = CSng(data(i + c) * (1 - WetDry) + echo * WetDry)
                Next
                pos = (pos + 1) Mod frames
            Next
        End Sub
    End Class

    ''' <summary>Above the level Factor the wave is bent softly towards full scale; Depth mixes the bent wave in.</summary>
    Public Class DSP_SoftSaturation
        Inherits BaseDSP
        Public Property Factor As Double = 0.5
        Public Property Depth As Double = 0.5

        Public Sub New(ByVal channel As Integer, ByVal priority As Integer)
            MyBase.New(channel, priority)
        End Sub

        Friend Overrides Sub Process(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
            Dim t = Math.Max(0, Math.Min(0.999, Factor))
            Dim mix = Math.Max(0, Math.Min(1, Depth))
            For i As Integer = 0 To data.Length - 1
                Dim a = Math.Abs(data(i))
                If a <= t Then Continue For
                Dim over = (a - t) / (1 - t)
                Dim bent = Math.Sign(data(i)) * (t + (a - t) / (1 + over * over))
                data(i) = CSng(data(i) + (bent - data(i)) * mix)
            Next
        End Sub
    End Class

    ''' <summary>Both channels carry their mean (its negative with Invert).</summary>
    Public Class DSP_Mono
        Inherits BaseDSP
        Public Property Invert As Boolean

        Public Sub New()
        End Sub

        Friend Overrides Sub Process(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
            For i As Integer = 0 To data.Length - chans Step chans
                Dim m As Single = 0
                For c As Integer = 0 To chans - 1
                    m += data(i + c) / chans
                Next
                For c As Integer = 0 To chans - 1
                    data(i + c) = If(Invert, -m, m)
                Next
            Next
        End Sub
    End Class

    ''' <summary>
    ''' This stub's DSP_StreamCopy copies nothing. It declares no constructor taking a channel and
    ''' keeps BaseDSP's empty Process. Bass.Net's DSP_StreamCopy, by contrast, copies the channel's
    ''' samples into a stream of its own so they can be played elsewhere.
    ''' </summary>
    Public Class DSP_StreamCopy
        Inherits BaseDSP
    End Class

    ''' <summary>
    ''' An effect set with BASS_ChannelSetFX: the DirectX compressor (BASS_DX8_COMPRESSOR: threshold
    ''' and gain in dB, ratio, attack and release in ms) or dynamic amplification (BASS_BFX_DAMP:
    ''' the level is drawn to fTarget at fRate while the input is above fQuiet).
    ''' </summary>
    Friend Class FXEffect
        Inherits BaseDSP
        Public ReadOnly Type As BASSFXType
        Public ReadOnly Handle As Integer
        Public Parameters As Object
        Private envelope As Double
        Private gain As Double = -1

        Public Sub New(ByVal type As BASSFXType, ByVal handle As Integer)
            Me.Type = type
            Me.Handle = handle
        End Sub

        Friend Overrides Sub Process(ByVal data As Single(), ByVal chans As Integer, ByVal freq As Integer)
            Dim comp = TryCast(Parameters, BASS_DX8_COMPRESSOR)
            Dim damp = TryCast(Parameters, AddOn.Fx.BASS_BFX_DAMP)
            If comp IsNot Nothing Then
                Dim attack = 1 - Math.Exp(-1000 / (Math.Max(0.01, comp.fAttack) * freq))
                Dim release = 1 - Math.Exp(-1000 / (Math.Max(1, comp.fRelease) * freq))
                For i As Integer = 0 To data.Length - chans Step chans
                    Dim level As Double = 0
                    For c As Integer = 0 To chans - 1
                        level = Math.Max(level, Math.Abs(data(i + c)))
                    Next
                    envelope += (level - envelope) * If(level > envelope, attack, release)
                    Dim over = DB(envelope) - comp.fThreshold
                    Dim g = Math.Pow(10, (comp.fGain - If(over > 0, over * (1 - 1 / Math.Max(1, comp.fRatio)), 0)) / 20)
                    For c As Integer = 0 To chans - 1
                        data(i + c) = CSng(data(i + c) * g)
                    Next
                Next
            ElseIf damp IsNot Nothing AndAlso data.Length > 0 Then
                If gain < 0 Then gain = damp.fGain
                Dim peak = data.Max(Function(v) Math.Abs(v))
                If peak > damp.fQuiet Then gain += (damp.fTarget / peak - gain) * Math.Min(1, damp.fRate * 10)
                If peak * gain > 1 Then gain = 1 / peak
                For i As Integer = 0 To data.Length - 1
                    data(i) = CSng(data(i) * gain)
                Next
            End If
        End Sub
    End Class

    ''' <summary>Pictures of what a channel played last: its spectrum or its wave.</summary>
    Public Class Visuals
        Public Property MaxFFT As BASSData = BASSData.BASS_DATA_FFT1024
        Public Property MaxFrequencySpectrum As Integer
        Private peaks As Integer() = New Integer() {}
        Private holds As Integer() = New Integer() {}

        ''' <summary>The last samples heard, as frames of one channel each (their mean with mono).</summary>
        Private Shared Function Frames(ByVal channel As Integer, ByVal mono As Boolean, ByRef chans As Integer) As Single()
            Dim s = Bass.Stream(channel)
            If s Is Nothing Then chans = 1 : Return New Single() {}
            s.Pump(channel)
            chans = s.Chans
            If Not mono Then Return s.Heard
            Dim data = s.Heard
            Dim mix(data.Length \ chans - 1) As Single
            For i As Integer = 0 To mix.Length * chans - 1
                mix(i \ chans) += data(i) / chans
            Next
            chans = 1
            Return mix
        End Function

        ''' <summary>Magnitudes of the FFT (Hann window) of the last n samples; a full-scale sine gives about 0.5.</summary>
        Private Shared Function FFT(ByVal samples As Single(), ByVal n As Integer) As Double()
            Dim re(n - 1), im(n - 1) As Double
            For i As Integer = 0 To Math.Min(n, samples.Length) - 1
                re(i) = samples(samples.Length - Math.Min(n, samples.Length) + i) * (0.5 - 0.5 * Math.Cos(2 * Math.PI * i / n))
            Next
            Dim j As Integer = 0
            For i As Integer = 1 To n - 1
                Dim bit = n >> 1
                Do While (j And bit) <> 0
                    j = j Xor bit
                    bit >>= 1
                Loop
                j = j Or bit
                If i < j Then
                    Dim t = re(i) : re(i) = re(j) : re(j) = t
                End If
            Next
            Dim size As Integer = 2
            Do While size <= n
                For start As Integer = 0 To n - 1 Step size
                    For k As Integer = 0 To size \ 2 - 1
                        Dim a = -2 * Math.PI * k / size
                        Dim p = start + k, q = start + k + size \ 2
                        Dim tr = re(q) * Math.Cos(a) - im(q) * Math.Sin(a)
                        Dim ti = re(q) * Math.Sin(a) + im(q) * Math.Cos(a)
                        re(q) = re(p) - tr : im(q) = im(p) - ti
                        re(p) += tr : im(p) += ti
                    Next
                Next
                size <<= 1
            Loop
            Return Enumerable.Range(0, n \ 2).Select(Function(k) Math.Sqrt(re(k) * re(k) + im(k) * im(k)) * 2 / n).ToArray()
        End Function

        ''' <summary>
        ''' One bar per (linewidth + distance) pixels over the bins up to MaxFrequencySpectrum, in
        ''' color1 rising to color2 (square-root scale unless linear), with a peak of color3 that
        ''' stays peakdelay pictures before it falls.
        ''' </summary>
        Public Function CreateSpectrumLinePeak(ByVal channel As Integer, ByVal width As Integer, ByVal height As Integer, ByVal color1 As Color, ByVal color2 As Color, ByVal color3 As Color, ByVal background As Color, ByVal linewidth As Integer, ByVal peakwidth As Integer, ByVal distance As Integer, ByVal peakdelay As Integer, ByVal linear As Boolean, ByVal fullSpectrum As Boolean, ByVal highQuality As Boolean) As Bitmap
            Dim bm = Blank(width, height, background)
            Dim chans As Integer
            Dim mag = FFT(Frames(channel, True, chans), 256 << (MaxFFT And &HF))
            Dim bins = If(MaxFrequencySpectrum > 0, Math.Min(MaxFrequencySpectrum, mag.Length), mag.Length)
            Dim lines = Math.Max(1, width \ Math.Max(1, linewidth + distance))
            If peaks.Length <> lines Then peaks = New Integer(lines - 1) {} : holds = New Integer(lines - 1) {}
            Using g As Graphics = Graphics.FromImage(bm), brush As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, 1, Math.Max(1, height)), color2, color1, Drawing2D.LinearGradientMode.Vertical), peak As New SolidBrush(color3)
                For l As Integer = 0 To lines - 1
                    Dim first = l * bins \ lines
                    Dim v = Enumerable.Range(first, Math.Max(1, (l + 1) * bins \ lines - first)).Max(Function(k) mag(Math.Min(k, mag.Length - 1)))
                    Dim h = CInt(Math.Min(1, If(linear, v * 3, Math.Sqrt(v) * 1.5)) * height)
                    If h >= peaks(l) Then
                        peaks(l) = h : holds(l) = peakdelay
                    ElseIf holds(l) > 0 Then
                        holds(l) -= 1
                    Else
                        peaks(l) = Math.Max(0, peaks(l) - 1)
                    End If
                    Dim x = l * (linewidth + distance)
                    If h > 0 Then g.FillRectangle(brush, x, height - h, linewidth, h)
                    If peaks(l) > 0 Then g.FillRectangle(peak, x, height - peaks(l) - peakwidth, linewidth, peakwidth)
                Next
            End Using
            Return bm
        End Function

        ''' <summary>The last samples heard across the width: left in color1 above, right in color2 below the middle line of color3 (one wave with mono).</summary>
        Public Function CreateWaveForm(ByVal channel As Integer, ByVal width As Integer, ByVal height As Integer, ByVal color1 As Color, ByVal color2 As Color, ByVal color3 As Color, ByVal background As Color, ByVal linewidth As Integer, ByVal fullSpectrum As Boolean, ByVal mono As Boolean, ByVal highQuality As Boolean) As Bitmap
            Dim bm = Blank(width, height, background)
            Dim chans As Integer
            Dim data = Frames(channel, mono, chans)
            Dim count = data.Length \ chans
            Using g As Graphics = Graphics.FromImage(bm), left As New Pen(color1, linewidth), right As New Pen(color2, linewidth), middle As New Pen(color3)
                For c As Integer = 0 To Math.Min(chans, 2) - 1
                    Dim band = height \ Math.Min(chans, 2)
                    Dim y0 = band * c + band \ 2
                    g.DrawLine(middle, 0, y0, width, y0)
                    For x As Integer = 0 To If(count = 0, -1, width - 1)
                        Dim v = data(CInt(CLng(x) * count \ width) * chans + c)
                        g.DrawLine(If(c = 0, left, right), x, y0, x, y0 - CInt(v * band / 2))
                    Next
                Next
            End Using
            Return bm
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

    ''' <summary>
    ''' The rendered wave of a file: the peak of each channel in each frame of FrameResolution
    ''' seconds, and named markers at byte positions of the channel it is synced with.
    ''' </summary>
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
            Public Structure Level
                Public left As Short
                Public right As Short
            End Structure

            ''' <summary>Bytes of the synced channel per frame.</summary>
            Public bpf As Integer
            Public data As Level() = New Level() {}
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

        ''' <summary>Decodes the file (in the background on a thread of its own); proc follows every CallbackFrequency frames and the end, on the control's thread.</summary>
        Public Function RenderStart(ByVal background As Boolean, ByVal flags As BASSFlag) As Boolean
            If background Then
                ' The file is opened on the rendering thread as well, so the call returns at once.
                Call New Threading.Thread(Sub()
                                              Dim opened = BassStream.Open(FileName, flags And Not BASSFlag.BASS_SAMPLE_FLOAT)
                                              If opened IsNot Nothing Then Render(opened)
                                          End Sub) With {.IsBackground = True}.Start()
                Return IO.File.Exists(FileName)
            End If
            Dim s = BassStream.Open(FileName, flags And Not BASSFlag.BASS_SAMPLE_FLOAT)
            If s Is Nothing Then Return False
            Render(s)
            Return True
        End Function

        Private Sub Render(ByVal s As BassStream)
            Dim watch = Stopwatch.StartNew()
            Dim total = CInt(s.Duration / FrameResolution)
            Dim levels As New List(Of WaveBuffer.Level)
            Dim buffer(Math.Max(1, CInt(FrameResolution * s.Freq)) * s.BlockAlign - 1) As Byte
            Do
                Dim n = s.Read(buffer, buffer.Length)
                If n <= 0 Then Exit Do
                Dim l, r As Integer
                For i As Integer = 0 To n - s.BlockAlign Step s.BlockAlign
                    l = Math.Max(l, Math.Abs(CInt(BitConverter.ToInt16(buffer, i))))
                    r = Math.Max(r, Math.Abs(CInt(BitConverter.ToInt16(buffer, i + s.BlockAlign - 2))))
                Next
                levels.Add(New WaveBuffer.Level With {.left = CShort(Math.Min(l, 32767)), .right = CShort(Math.Min(r, 32767))})
                If CallbackFrequency > 0 AndAlso levels.Count Mod CallbackFrequency = 0 Then
                    Wave.data = levels.ToArray()
                    Notify(levels.Count, total, watch.Elapsed, False)
                End If
            Loop
            s.Close()
            Wave.data = levels.ToArray()
            Notify(levels.Count, total, watch.Elapsed, True)
        End Sub

        Private Sub Notify(ByVal done As Integer, ByVal total As Integer, ByVal elapsed As TimeSpan, ByVal finished As Boolean)
            If m_proc Is Nothing Then Return
            Try
                If m_control IsNot Nothing AndAlso m_control.IsHandleCreated Then
                    m_control.BeginInvoke(m_proc, done, total, elapsed, finished)
                Else
                    m_proc(done, total, elapsed, finished)
                End If
            Catch ex As InvalidOperationException ' the window closed meanwhile
            End Try
        End Sub

        ''' <summary>Byte positions and markers are those of the channel from now on.</summary>
        Public Sub SyncPlayback(ByVal channel As Integer)
            Dim s = Bass.Stream(channel)
            If s IsNot Nothing Then Wave.bpf = Math.Max(1, CInt(FrameResolution * s.Freq)) * s.BlockAlign
        End Sub

        ''' <summary>The frames from frameStart to frameEnd (-1: all) across the width, left above and right below the middle, with the markers.</summary>
        Public Function CreateBitmap(ByVal width As Integer, ByVal height As Integer, ByVal frameStart As Integer, ByVal frameEnd As Integer, ByVal highQuality As Boolean) As Bitmap
            Dim data = Wave.data
            If data.Length = 0 OrElse width < 1 OrElse height < 1 Then Return Nothing
            If frameStart < 0 Then frameStart = 0
            If frameEnd < 0 OrElse frameEnd >= data.Length Then frameEnd = data.Length - 1
            Dim span = Math.Max(1, frameEnd - frameStart + 1)
            Dim mid = height \ 2
            Dim bm As New Bitmap(width, height)
            Using g As Graphics = Graphics.FromImage(bm), left As New Pen(ColorLeft), right As New Pen(ColorRight), mark As New Pen(ColorMarker), text As New SolidBrush(ColorMarker)
                g.Clear(ColorBackground)
                For x As Integer = 0 To width - 1
                    Dim a = frameStart + CInt(CLng(x) * span \ width)
                    Dim b = Math.Min(frameEnd, Math.Max(a, frameStart + CInt(CLng(x + 1) * span \ width) - 1))
                    Dim l = Enumerable.Range(a, b - a + 1).Max(Function(f) CInt(data(f).left))
                    Dim r = Enumerable.Range(a, b - a + 1).Max(Function(f) CInt(data(f).right))
                    If DrawWaveForm = WAVEFORMDRAWTYPE.Mono Then l = (l + r) \ 2 : r = l
                    g.DrawLine(left, x, mid, x, mid - l * mid \ 32768)
                    g.DrawLine(right, x, mid, x, mid + r * mid \ 32768)
                Next
                For Each m As DictionaryEntry In If(Wave.bpf = 0, New Hashtable, Wave.marker)
                    Dim x = CInt((Position2Frames(CLng(m.Value)) - frameStart) * CLng(width) \ span)
                    If x < 0 OrElse x >= width Then Continue For
                    If (DrawMarker And MARKERDRAWTYPE.Line) <> 0 Then g.DrawLine(mark, x, 0, x, height)
                    If (DrawMarker And MARKERDRAWTYPE.Name) <> 0 Then g.DrawString(CStr(m.Key), SystemFonts.DefaultFont, text, x + 1, 1)
                Next
            End Using
            Return bm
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
            If frameEnd < 0 Then frameEnd = Wave.data.Length - 1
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
