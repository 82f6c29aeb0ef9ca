' Stand-in for Un4seen's Bass.Net encoders (BassEnc and Un4seen.Bass.Misc, not to be had here):
' each encoder runs its command-line program from EncoderDirectory and writes the channel's PCM,
' as a WAV stream, to its standard input; EncoderWAV writes the WAV file itself.
Imports System.IO
Imports System.Globalization
Imports Un4seen.Bass.AddOn.Enc

Namespace Un4seen.Bass.AddOn.Enc
    Public Delegate Sub ENCODENOTIFYPROC(ByVal handle As Integer, ByVal status As Integer, ByVal user As IntPtr)
End Namespace

Namespace Un4seen.Bass.Misc

    Partial Public MustInherit Class BaseEncoder
        Public Property ChannelHandle As Integer
        Public Property EncoderDirectory As String = ""
        Public Property InputFile As String
        Public Property OutputFile As String
        Friend Channel As BassStream
        Private ReadOnly program As String
        Private encoder As Process

        Protected Sub New(ByVal channel As Integer, ByVal program As String)
            ChannelHandle = channel
            Me.program = program
        End Sub

        ''' <summary>The program's arguments, built from the encoder's options.</summary>
        Public MustOverride ReadOnly Property EncoderCommandLine As String

        ''' <summary>True where the program takes headless PCM on its standard input.</summary>
        Protected Overridable ReadOnly Property RawInput As Boolean
            Get
                Return False
            End Get
        End Property

        Protected ReadOnly Property Input As String
            Get
                Return If(InputFile Is Nothing, "-", BassStream.Quote(InputFile))
            End Get
        End Property

        Protected ReadOnly Property Output As String
            Get
                Return BassStream.Quote(OutputFile)
            End Get
        End Property

        Protected Shared Function Num(ByVal value As Single) As String
            Return value.ToString(CultureInfo.InvariantCulture)
        End Function

        ''' <summary>False when the channel is unknown or the program can't be started.</summary>
        Public Overridable Function Start(ByVal proc As ENCODENOTIFYPROC, ByVal user As IntPtr, ByVal paused As Boolean) As Boolean
            ' The proc, user and paused arguments are ignored in this stub, unlike Bass.Net, where
            ' paused starts the encoder paused and proc receives the encoder's status
            ' notifications.
            If Not Bass.Streams.TryGetValue(ChannelHandle, Channel) Then Return False
            Dim exe = Path.Combine(EncoderDirectory.Replace("\"c, Path.DirectorySeparatorChar), program)
            Try
                encoder = Process.Start(New ProcessStartInfo(exe, EncoderCommandLine) With {.UseShellExecute = False, .RedirectStandardInput = InputFile Is Nothing})
            Catch ex As Exception
                Return False
            End Try
            If InputFile Is Nothing Then
                If Not RawInput Then Feed(WaveHeader(Channel, UInteger.MaxValue), 44)
                Channel.Encoders.Add(Me)
            End If
            Return True
        End Function

        Friend Overridable Sub Feed(ByVal buffer As Byte(), ByVal count As Integer)
            Try
                encoder.StandardInput.BaseStream.Write(buffer, 0, count)
            Catch ex As IOException
                Channel.Encoders.Remove(Me)
            End Try
        End Sub

        ''' <summary>Ends the input and waits for the program: True when it finished without error.</summary>
        Public Overridable Function [Stop]() As Boolean
            If encoder Is Nothing Then Return False
            Channel.Encoders.Remove(Me)
            Try
                If InputFile Is Nothing Then encoder.StandardInput.Close()
            Catch ex As IOException
            End Try
            encoder.WaitForExit()
            Dim ok = encoder.ExitCode = 0
            encoder.Dispose()
            encoder = Nothing
            Return ok
        End Function

        ''' <summary>A 44-byte WAV header for the channel's PCM; dataLength UInteger.MaxValue means unknown.</summary>
        Friend Shared Function WaveHeader(ByVal s As BassStream, ByVal dataLength As UInteger) As Byte()
            Dim m As New MemoryStream
            Using w As New BinaryWriter(m)
                w.Write("RIFF".ToCharArray()) : w.Write(If(dataLength = UInteger.MaxValue, dataLength, dataLength + 36UI))
                w.Write("WAVEfmt ".ToCharArray()) : w.Write(16) : w.Write(CShort(If(s.Float, 3, 1))) : w.Write(CShort(s.Chans))
                w.Write(s.Freq) : w.Write(s.Freq * s.BlockAlign) : w.Write(CShort(s.BlockAlign)) : w.Write(CShort(If(s.Float, 32, 16)))
                w.Write("data".ToCharArray()) : w.Write(dataLength)
            End Using
            Return m.ToArray()
        End Function
    End Class

    ''' <summary>Writes the channel's PCM into a WAV file, with no program.</summary>
    Public Class EncoderWAV
        Inherits BaseEncoder
        Private file As FileStream
        Private length As UInteger

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "")
        End Sub

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides Function Start(ByVal proc As ENCODENOTIFYPROC, ByVal user As IntPtr, ByVal paused As Boolean) As Boolean
            If Not Bass.Streams.TryGetValue(ChannelHandle, Channel) Then Return False
            file = New FileStream(OutputFile, FileMode.Create)
            file.Write(WaveHeader(Channel, 0), 0, 44)
            length = 0
            Channel.Encoders.Add(Me)
            Return True
        End Function

        Friend Overrides Sub Feed(ByVal buffer As Byte(), ByVal count As Integer)
            file.Write(buffer, 0, count)
            length += CUInt(count)
        End Sub

        Public Overrides Function [Stop]() As Boolean
            If file Is Nothing Then Return False
            Channel.Encoders.Remove(Me)
            file.Position = 0
            file.Write(WaveHeader(Channel, length), 0, 44)
            file.Close()
            file = Nothing
            Return True
        End Function
    End Class

    ''' <summary>MP3 through lame.exe.</summary>
    Public Class EncoderLAME
        Inherits BaseEncoder

        Public Enum LAMEMode
            [Default]
            Stereo
            JointStereo
            ForcedJointStereo
            Mono
        End Enum

        Public Enum LAMEReplayGain
            [Default]
            None
            Fast
            Accurate
        End Enum

        Public LAME_Bitrate As Integer = 128
        Public LAME_Quality As Integer = -1
        Public LAME_UseVBR As Boolean
        Public LAME_VBRQuality As Integer = 4
        Public LAME_VBRMaxBitrate As Integer
        Public LAME_ABRBitrate As Integer
        Public LAME_Mode As LAMEMode
        Public LAME_EnforceISO, LAME_Protect, LAME_Copyright, LAME_NonOriginal, LAME_DisableBitReservoir As Boolean
        Public LAME_TargetSampleRate As Integer
        Public LAME_ReplayGain As LAMEReplayGain

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "lame.exe")
        End Sub

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Dim c As String
                If LAME_UseVBR Then
                    c = "-V " & LAME_VBRQuality & If(LAME_VBRMaxBitrate > 0, " -B " & LAME_VBRMaxBitrate, "")
                ElseIf LAME_ABRBitrate > 0 Then
                    c = "--abr " & LAME_ABRBitrate
                Else
                    c = "-b " & LAME_Bitrate
                End If
                If LAME_Quality >= 0 Then c &= " -q " & LAME_Quality
                If LAME_Mode <> LAMEMode.Default Then c &= " -m " & "sjfm"(LAME_Mode - 1)
                If LAME_EnforceISO Then c &= " --strictly-enforce-ISO"
                If LAME_Protect Then c &= " -p"
                If LAME_Copyright Then c &= " -c"
                If LAME_NonOriginal Then c &= " -o"
                If LAME_DisableBitReservoir Then c &= " --nores"
                If LAME_TargetSampleRate > 0 Then c &= " --resample " & Num(LAME_TargetSampleRate / 1000)
                If LAME_ReplayGain <> LAMEReplayGain.Default Then c &= {"", " --noreplaygain", " --replaygain-fast", " --replaygain-accurate"}(LAME_ReplayGain)
                Return c & " " & Input & " " & Output
            End Get
        End Property
    End Class

    ''' <summary>FLAC through flac.exe.</summary>
    Public Class EncoderFLAC
        Inherits BaseEncoder
        Public FLAC_CompressionLevel As Integer = 5
        Public FLAC_Verify As Boolean
        Public FLAC_ReplayGain As Boolean

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "flac.exe")
        End Sub

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Return "-f -" & FLAC_CompressionLevel & If(FLAC_Verify, " -V", "") & If(FLAC_ReplayGain, " --replay-gain", "") & " -o " & Output & " " & Input
            End Get
        End Property
    End Class

    ''' <summary>Ogg Vorbis through oggenc2.exe.</summary>
    Public Class EncoderOGG
        Inherits BaseEncoder
        Public OGG_Bitrate As Integer = 128
        Public OGG_UseQualityMode As Boolean
        Public OGG_Quality As Single = 3
        Public OGG_UseManagedBitrate As Boolean
        Public OGG_MinBitrate As Integer
        Public OGG_MaxBitrate As Integer

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "oggenc2.exe")
        End Sub

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Dim c = If(OGG_UseQualityMode, "-q " & Num(OGG_Quality), "-b " & OGG_Bitrate)
                If OGG_UseManagedBitrate Then c &= " --managed -m " & OGG_MinBitrate & " -M " & OGG_MaxBitrate
                Return c & " -o " & Output & " " & Input
            End Get
        End Property
    End Class

    ''' <summary>AAC through faac.exe.</summary>
    Public Class EncoderFAAC
        Inherits BaseEncoder
        Public FAAC_UseQualityMode As Boolean
        Public FAAC_Quality As Integer = 100
        Public FAAC_Bitrate As Integer = 128
        Public FAAC_NoMidSide As Boolean
        Public FAAC_EnableTNS As Boolean
        Public FAAC_ObjectType As String = ""
        Public FAAC_RawBitstream As Boolean
        Public FAAC_MpegVersion As Integer

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "faac.exe")
        End Sub

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Dim c = If(FAAC_UseQualityMode, "-q " & FAAC_Quality, "-b " & FAAC_Bitrate)
                If FAAC_NoMidSide Then c &= " --no-midside"
                If FAAC_EnableTNS Then c &= " --tns"
                If FAAC_ObjectType <> "" Then c &= " --obj-type " & FAAC_ObjectType
                If FAAC_MpegVersion > 0 Then c &= " --mpeg-vers " & FAAC_MpegVersion
                If FAAC_RawBitstream Then c &= " -r"
                Return c & " -o " & Output & " " & Input
            End Get
        End Property
    End Class

    ''' <summary>HE-AAC (AAC+) through Winamp's enc_aacPlus.exe.</summary>
    Public Class EncoderWinampAACplus
        Inherits BaseEncoder
        Public AACPlus_Bitrate As Integer = 64
        Public AACPlus_High As Boolean
        Public AACPlus_NoPS, AACPlus_DualChannel, AACPlus_IndependentStereo, AACPlus_Mpeg2 As Boolean

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "enc_aacPlus.exe")
        End Sub

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Return Input & " " & Output & " --br " & AACPlus_Bitrate * 1000 & If(AACPlus_High, " --high", "") & If(AACPlus_NoPS, " --nops", "") &
                    If(AACPlus_DualChannel, " --dc", "") & If(AACPlus_IndependentStereo, " --is", "") & If(AACPlus_Mpeg2, " --mpeg2aac", "")
            End Get
        End Property
    End Class

    ''' <summary>MPEG-1 Layer 2 through twolame.exe, which takes headless PCM.</summary>
    Public Class EncoderTwoLAME
        Inherits BaseEncoder

        Public Enum TWOLAMEMode
            Auto
            Stereo
            JointStereo
            DualChannel
            Mono
        End Enum

        Public TWOLAME_Mode As TWOLAMEMode
        Public TWOLAME_Bitrate As Integer = 192
        Public TWOLAME_UseVBR As Boolean
        Public TWOLAME_VBRLevel As Integer = 5

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "twolame.exe")
        End Sub

        Protected Overrides ReadOnly Property RawInput As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Dim c = If(InputFile Is Nothing, "-r -s " & Channel?.Freq & " -N " & Channel?.Chans & " ", "")
                c &= "-m " & "asjdm"(TWOLAME_Mode) & If(TWOLAME_Mode = TWOLAMEMode.Mono, " -a", "")
                c &= If(TWOLAME_UseVBR, " -V " & TWOLAME_VBRLevel, " -b " & TWOLAME_Bitrate)
                Return c & " " & Input & " " & Output
            End Get
        End Property
    End Class

    ''' <summary>WavPack through wavpack.exe.</summary>
    Public Class EncoderWavPack
        Inherits BaseEncoder
        Public WV_UseHybrid As Boolean
        Public WV_HybridBitrate As Integer = 320
        Public WV_NoiseShapingOff, WV_CalculatePeak, WV_CreateCorrectionFile, WV_MaximumHybrid, WV_FastMode, WV_LowPriority As Boolean

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "wavpack.exe")
        End Sub

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Dim c = "-y -i"
                If WV_UseHybrid Then c &= " -b" & WV_HybridBitrate & If(WV_CreateCorrectionFile, " -c", "") & If(WV_MaximumHybrid, " -cc", "") & If(WV_CalculatePeak, " -n", "")
                If WV_NoiseShapingOff Then c &= " -s0"
                If WV_FastMode Then c &= " -f"
                If WV_LowPriority Then c &= " -l"
                Return c & " " & Input & " -o " & Output
            End Get
        End Property
    End Class

    ''' <summary>AAC through neroAacEnc.exe.</summary>
    Public Class EncoderNeroAAC
        Inherits BaseEncoder

        Public Enum NEROAACProfile
            Auto
            LC
            HE
            HEv2
        End Enum

        Public NERO_Profile As NEROAACProfile
        Public NERO_UseCBR As Boolean
        Public NERO_Bitrate As Integer = 128
        Public NERO_Quality As Single = 0.4
        Public NERO_2Pass As Boolean

        Public Sub New(ByVal channel As Integer)
            MyBase.New(channel, "neroAacEnc.exe")
        End Sub

        Public Overrides ReadOnly Property EncoderCommandLine As String
            Get
                Dim c = "-ignorelength " & If(NERO_UseCBR, "-cbr " & NERO_Bitrate * 1000, "-q " & Num(NERO_Quality))
                If NERO_Profile <> NEROAACProfile.Auto Then c &= " -" & NERO_Profile.ToString().ToLower()
                If NERO_2Pass Then c &= " -2pass"
                Return c & " -if " & Input & " -of " & Output
            End Get
        End Property
    End Class

End Namespace
