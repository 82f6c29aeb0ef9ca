' Stand-in for Un4seen's Bass.Net (not to be had here): the engine's calls with no sound device.
' A stream decodes its file through ffmpeg into PCM (16-bit, or 32-bit float with
' BASS_SAMPLE_FLOAT); reading it hands the same data to the encoders started on it.
Imports System.IO
Imports System.Globalization

Namespace Un4seen.Bass

    Public Enum BASSInit
        BASS_DEFAULT = 0
        BASS_DEVICE_8BITS = 1
        BASS_DEVICE_MONO = 2
        BASS_DEVICE_DEFAULT = 2
        BASS_DEVICE_3D = 4
        BASS_DEVICE_LATENCY = 256
    End Enum

    <Flags>
    Public Enum BASSFlag
        BASS_DEFAULT = 0
        BASS_SAMPLE_8BITS = 1
        BASS_SAMPLE_MONO = 2
        BASS_SAMPLE_LOOP = 4
        BASS_SAMPLE_FLOAT = 256
        BASS_STREAM_PRESCAN = &H20000
        BASS_STREAM_AUTOFREE = &H40000
        BASS_STREAM_DECODE = &H200000
        BASS_SPEAKER_FRONT = &H1000000
    End Enum

    Public Enum BASSActive
        BASS_ACTIVE_STOPPED = 0
        BASS_ACTIVE_PLAYING = 1
        BASS_ACTIVE_STALLED = 2
        BASS_ACTIVE_PAUSED = 3
    End Enum

    Partial Public NotInheritable Class BASS_CHANNELINFO
        ''' <summary>
        ''' This stub's BASS_CHANNELINFO has only four fields. The BASS class also has others, such
        ''' as ctype, origres, plugin and sample, which are absent here.
        ''' </summary>
        Public freq As Integer
        Public chans As Integer
        Public flags As BASSFlag
        Public filename As String
    End Class

    Partial Public NotInheritable Class Bass

        Friend Shared ReadOnly Streams As New Dictionary(Of Integer, BassStream)
        Private Shared nextHandle As Integer = &H10000

        ''' <summary>There is no device to open: any device starts and stays silent.</summary>
        Public Shared Function BASS_Init(ByVal device As Integer, ByVal freq As Integer, ByVal flags As BASSInit, ByVal win As IntPtr, ByVal clsid As Guid) As Boolean
            ' This stub always returns True and opens no device, unlike BASS, which returns False
            ' when the device can't be initialized.
            Return True
        End Function

        Public Shared Function BASS_Free() As Boolean
            For Each h In Streams.Keys.ToArray()
                BASS_StreamFree(h)
            Next
            Return True
        End Function

        ''' <summary>0 when ffprobe finds no audio stream in the file.</summary>
        Public Shared Function BASS_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            ' This stub ignores offset and length and always decodes the whole file from its
            ' start, unlike BASS, which streams only the part they give.
            Dim s = BassStream.Open(file, flags)
            If s Is Nothing Then Return 0
            SyncLock Streams
                nextHandle += 1
                Streams(nextHandle) = s
                Return nextHandle
            End SyncLock
        End Function

        Public Shared Function BASS_StreamFree(ByVal handle As Integer) As Boolean
            Dim s As BassStream = Nothing
            If Not Streams.TryGetValue(handle, s) Then Return False
            s.Close()
            Streams.Remove(handle)
            Return True
        End Function

        Public Shared Function BASS_ChannelIsActive(ByVal handle As Integer) As BASSActive
            Dim s As BassStream = Nothing
            If Not Streams.TryGetValue(handle, s) Then Return BASSActive.BASS_ACTIVE_STOPPED
            If (s.Flags And BASSFlag.BASS_STREAM_DECODE) = 0 Then Return s.PlayState(handle)
            If s.Ended Then Return BASSActive.BASS_ACTIVE_STOPPED
            Return BASSActive.BASS_ACTIVE_PLAYING
        End Function

        ''' <summary>The stream's sample format, or Nothing for an unknown handle.</summary>
        Public Shared Function BASS_ChannelGetInfo(ByVal handle As Integer) As BASS_CHANNELINFO
            Dim s As BassStream = Nothing
            If Not Streams.TryGetValue(handle, s) Then Return Nothing
            Return New BASS_CHANNELINFO With {.freq = s.Freq, .chans = s.Chans, .flags = s.Flags, .filename = s.File}
        End Function

        ''' <summary>Reads decoded bytes (-1 at the end or for an unknown handle); a playing channel gives what was last heard.</summary>
        Public Shared Function BASS_ChannelGetData(ByVal handle As Integer, ByVal buffer As Byte(), ByVal length As Integer) As Integer
            Dim s As BassStream = Nothing
            If Not Streams.TryGetValue(handle, s) Then Return -1
            ' The mask drops the flag bits that BASS reads from length, such as FFT or float
            ' requests. This stub therefore always returns plain sample bytes.
            If (s.Flags And BASSFlag.BASS_STREAM_DECODE) = 0 Then Return s.GetHeard(handle, buffer, Math.Min(length And &HFFFFFFF, buffer.Length))
            Dim n = s.Read(buffer, Math.Min(length And &HFFFFFFF, buffer.Length))
            Return If(n > 0, n, -1)
        End Function

    End Class

    ''' <summary>One decoded file: ffmpeg writes its PCM to a pipe the stream reads from.</summary>
    Partial Friend Class BassStream
        Public File As String
        Public Flags As BASSFlag
        Public Freq As Integer
        Public Chans As Integer
        Public Duration As Double
        Public Position As Long
        Public Ended As Boolean
        Public ReadOnly Encoders As New List(Of Misc.BaseEncoder)
        Private decoder As Process

        Public ReadOnly Property Float As Boolean
            Get
                Return (Flags And BASSFlag.BASS_SAMPLE_FLOAT) <> 0
            End Get
        End Property

        Public ReadOnly Property BlockAlign As Integer
            Get
                Return Chans * If(Float, 4, 2)
            End Get
        End Property

        Public Shared Function Open(ByVal file As String, ByVal flags As BASSFlag) As BassStream
            If Not IO.File.Exists(file) Then Return Nothing
            Dim probe = Run("ffprobe", "-v error -select_streams a:0 -show_entries stream=sample_rate,channels:format=duration -of default=nw=1 " & Quote(file))
            Dim s As New BassStream With {.File = file, .Flags = flags}
            For Each line In probe.Split(ChrW(10))
                Dim kv = line.Trim().Split("="c)
                If kv.Length <> 2 Then Continue For
                Select Case kv(0)
                    Case "sample_rate" : s.Freq = CInt(kv(1))
                    Case "channels" : s.Chans = CInt(kv(1))
                    Case "duration" : Double.TryParse(kv(1), NumberStyles.Float, CultureInfo.InvariantCulture, s.Duration)
                End Select
            Next
            If s.Freq = 0 OrElse s.Chans = 0 Then Return Nothing
            If (flags And BASSFlag.BASS_SAMPLE_MONO) <> 0 Then s.Chans = 1
            Return s
        End Function

        ''' <summary>Starts (or restarts) decoding at the given time in seconds.</summary>
        Public Sub Decode(ByVal fromSecond As Double)
            Close()
            Dim args = String.Format(CultureInfo.InvariantCulture, "-v error -nostdin -ss {0} -i {1} -vn -f {2} -ac {3} -ar {4} -", fromSecond, Quote(File), If(Float, "f32le", "s16le"), Chans, Freq)
            decoder = Process.Start(New ProcessStartInfo("ffmpeg", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Position = CLng(fromSecond * Freq) * BlockAlign
            Ended = False
        End Sub

        ''' <summary>Fills buffer with up to count bytes and hands them to the started encoders.</summary>
        Public Function Read(ByVal buffer As Byte(), ByVal count As Integer) As Integer
            If Ended Then Return 0
            If decoder Is Nothing Then Decode(0)
            Dim n = 0
            Do While n < count
                Dim r = decoder.StandardOutput.BaseStream.Read(buffer, n, count - n)
                If r <= 0 Then Ended = True : Exit Do
                n += r
            Loop
            Position += n
            For Each e In Encoders.ToArray()
                e.Feed(buffer, n)
            Next
            Return n
        End Function

        Public Sub Close()
            If decoder Is Nothing Then Return
            Try
                decoder.Kill()
            Catch ex As Exception ' it ended by itself
            End Try
            decoder.Dispose()
            decoder = Nothing
        End Sub

        Friend Shared Function Quote(ByVal s As String) As String
            Return """" & s.Replace("""", "\""") & """"
        End Function

        Friend Shared Function Run(ByVal program As String, ByVal args As String) As String
            Using p = Process.Start(New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim out = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                Return out
            End Using
        End Function
    End Class

End Namespace
