' Stand-in for Un4seen's Bass.Net (not to be had here): playing a channel, which only the Player
' (brameTor) does. There is no sound device: a playing stream is silent, and its position runs
' on with the clock as if it were heard, up to its length. The data of the time played is decoded
' as it passes, goes through the channel's DSPs and effects, then volume and pan, and is kept as
' what was last heard (the channel's data, spectrum and levels).
Namespace Un4seen.Bass

    Partial Friend Class BassStream
        ''' <summary>The byte position where the clock last started (or stopped).</summary>
        Public PlayedFrom As Long
        ''' <summary>Running while the stream plays.</summary>
        Public Clock As Stopwatch
        Public Paused As Boolean
        Public Volume As Single = 1
        Public Pan As Single
        ''' <summary>DSPs and effects on the channel, in the order they were set.</summary>
        Public ReadOnly DSPs As New List(Of Misc.BaseDSP)
        Public ReadOnly Syncs As New Dictionary(Of Integer, KeyValuePair(Of Long, SYNCPROC))
        ''' <summary>The last samples heard (interleaved floats, at most HeardFrames frames).</summary>
        Public Heard As Single() = New Single() {}
        Public Const HeardFrames As Integer = 4096
        Private pumping As Boolean

        Public ReadOnly Property BytesPerSecond As Long
            Get
                Return CLng(Freq) * BlockAlign
            End Get
        End Property

        Public ReadOnly Property Length As Long
            Get
                Return CLng(Duration * Freq) * BlockAlign
            End Get
        End Property

        Public ReadOnly Property PlayPosition As Long
            Get
                If Clock Is Nothing Then Return PlayedFrom
                Return Math.Min(Length, PlayedFrom + (CLng(Clock.Elapsed.TotalSeconds * BytesPerSecond) \ BlockAlign) * BlockAlign)
            End Get
        End Property

        ''' <summary>
        ''' Decodes what was played up to now since the last call, a tenth of a second at a time: DSPs
        ''' and effects (highest priority first), volume and pan; a position sync passed calls its
        ''' procedure (which may set the position).
        ''' </summary>
        Public Sub Pump(ByVal handle As Integer)
            If pumping OrElse Clock Is Nothing Then Return
            pumping = True
            Try
                Dim target As Long = PlayPosition
                Do While Math.Min(target, PlayPosition) - Position >= BlockAlign AndAlso Not Ended
                    Dim from As Long = Position
                    Dim buffer(CInt(Math.Min(target - Position, BytesPerSecond \ 10) \ BlockAlign) * BlockAlign - 1) As Byte
                    Dim n As Integer = Read(buffer, buffer.Length)
                    Dim data(n \ If(Float, 4, 2) - 1) As Single
                    For i As Integer = 0 To data.Length - 1
                        data(i) = If(Float, BitConverter.ToSingle(buffer, i * 4), BitConverter.ToInt16(buffer, i * 2) / 32768.0F)
                    Next
                    For Each d In DSPs.OrderByDescending(Function(x) x.DSPPriority).ToArray()
                        If Not d.IsBypassed Then d.Run(data, Chans, Freq)
                    Next
                    For i As Integer = 0 To data.Length - 1
                        Dim side As Single = If(Chans < 2, 0, If(i Mod Chans = 0, -Pan, If(i Mod Chans = 1, Pan, 0)))
                        data(i) *= Volume * Math.Min(1, 1 + side)
                    Next
                    Heard = Heard.Concat(data).Skip(Math.Max(0, Heard.Length + data.Length - HeardFrames * Chans)).ToArray()
                    For Each sync In Syncs.ToArray()
                        If from < sync.Value.Key AndAlso sync.Value.Key <= Position Then sync.Value.Value.Invoke(sync.Key, handle, 0, IntPtr.Zero)
                    Next
                Loop
            Finally
                pumping = False
            End Try
        End Sub

        ''' <summary>Playing while the clock runs short of the length, else paused or stopped.</summary>
        Public Function PlayState(ByVal handle As Integer) As BASSActive
            Pump(handle)
            If Clock IsNot Nothing AndAlso PlayPosition < Length Then Return BASSActive.BASS_ACTIVE_PLAYING
            Return If(Paused, BASSActive.BASS_ACTIVE_PAUSED, BASSActive.BASS_ACTIVE_STOPPED)
        End Function

        ''' <summary>The last bytes heard, in the stream's sample format.</summary>
        Public Function GetHeard(ByVal handle As Integer, ByVal buffer As Byte(), ByVal length As Integer) As Integer
            Pump(handle)
            Dim size As Integer = If(Float, 4, 2)
            Dim count As Integer = Math.Min(length \ size, Heard.Length)
            For i As Integer = 0 To count - 1
                Dim v As Single = Heard(Heard.Length - count + i)
                Dim b As Byte() = If(Float, BitConverter.GetBytes(v), BitConverter.GetBytes(CShort(Math.Max(-32768, Math.Min(32767, v * 32768)))))
                System.Buffer.BlockCopy(b, 0, buffer, i * size, size)
            Next
            Return count * size
        End Function
    End Class

    Partial Public NotInheritable Class Bass

        Private Shared nextFX As Integer = &H20000

        Friend Shared Function Stream(ByVal handle As Integer) As BassStream
            Dim s As BassStream = Nothing
            Streams.TryGetValue(handle, s)
            Return s
        End Function

        ''' <summary>Starts the clock of the stream (from the start with restart).</summary>
        Public Shared Function BASS_ChannelPlay(ByVal handle As Integer, ByVal restart As Boolean) As Boolean
            Dim s = Stream(handle)
            If s Is Nothing Then Return False
            s.PlayedFrom = If(restart, 0, s.PlayPosition)
            If restart Then s.Decode(0)
            s.Clock = Stopwatch.StartNew()
            s.Paused = False
            Return True
        End Function

        Public Shared Function BASS_ChannelStop(ByVal handle As Integer) As Boolean
            Dim s = Stream(handle)
            If s Is Nothing Then Return False
            s.PlayedFrom = s.PlayPosition
            s.Clock = Nothing
            s.Paused = False
            Return True
        End Function

        ''' <summary>Stops the clock where it is; BASS_ChannelPlay goes on from there.</summary>
        Public Shared Function BASS_ChannelPause(ByVal handle As Integer) As Boolean
            Dim s = Stream(handle)
            If s Is Nothing OrElse s.Clock Is Nothing Then Return False
            s.Pump(handle)
            BASS_ChannelStop(handle)
            s.Paused = True
            Return True
        End Function

        ''' <summary>Stops the output: every stream stops where it is.</summary>
        Public Shared Function BASS_Stop() As Boolean
            For Each h In Streams.Keys.ToArray()
                BASS_ChannelStop(h)
            Next
            Return True
        End Function

        Public Shared Function BASS_ChannelGetPosition(ByVal handle As Integer) As Long
            Dim s = Stream(handle)
            If s Is Nothing Then Return -1
            s.Pump(handle)
            Return s.PlayPosition
        End Function

        Public Shared Function BASS_ChannelGetLength(ByVal handle As Integer) As Long
            Dim s = Stream(handle)
            Return If(s Is Nothing, -1, s.Length)
        End Function

        Public Shared Function BASS_ChannelSetPosition(ByVal handle As Integer, ByVal pos As Long) As Boolean
            Dim s = Stream(handle)
            If s Is Nothing OrElse pos < 0 OrElse pos > s.Length Then Return False
            s.PlayedFrom = (pos \ s.BlockAlign) * s.BlockAlign
            s.Decode(s.PlayedFrom / s.BytesPerSecond)
            If s.Clock IsNot Nothing Then
                ' A seek takes no time: the clock goes on once the decoder gives its first frame.
                s.Read(New Byte(s.BlockAlign - 1) {}, s.BlockAlign)
                s.Clock = Stopwatch.StartNew()
            End If
            Return True
        End Function

        Public Shared Function BASS_ChannelBytes2Seconds(ByVal handle As Integer, ByVal pos As Long) As Double
            Dim s = Stream(handle)
            Return If(s Is Nothing OrElse s.BytesPerSecond = 0, -1, pos / s.BytesPerSecond)
        End Function

        Public Shared Function BASS_ChannelSeconds2Bytes(ByVal handle As Integer, ByVal pos As Double) As Long
            Dim s = Stream(handle)
            Return If(s Is Nothing, -1, CLng(pos * s.Freq) * s.BlockAlign)
        End Function

        Public Shared Function BASS_ChannelSetAttribute(ByVal handle As Integer, ByVal attrib As BASSAttribute, ByVal value As Single) As Boolean
            Dim s = Stream(handle)
            If s Is Nothing Then Return False
            If attrib = BASSAttribute.BASS_ATTRIB_VOL Then s.Volume = value
            If attrib = BASSAttribute.BASS_ATTRIB_PAN Then s.Pan = Math.Max(-1, Math.Min(1, value))
            Return True
        End Function

        ''' <summary>An address of a file on this machine opens as that file; the stand-in reaches no server.</summary>
        Public Shared Function BASS_StreamCreateURL(ByVal url As String, ByVal offset As Integer, ByVal flags As BASSFlag, ByVal proc As Object, ByVal user As IntPtr) As Integer
            Dim u As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, u) OrElse Not u.IsFile Then Return 0
            Return BASS_StreamCreateFile(u.LocalPath, offset, 0, flags)
        End Function

        ''' <summary>Sets an effect on the channel (compressor, dynamic amplification), at its priority among the DSPs.</summary>
        Public Shared Function BASS_ChannelSetFX(ByVal handle As Integer, ByVal type As BASSFXType, ByVal priority As Integer) As Integer
            Dim s = Stream(handle)
            If s Is Nothing Then Return 0
            nextFX += 1
            Dim fx As New Misc.FXEffect(type, nextFX) With {.ChannelHandle = handle, .DSPPriority = priority}
            fx.Start()
            Return nextFX
        End Function

        Private Shared Function Effect(ByVal fx As Integer) As Misc.FXEffect
            Return Streams.Values.SelectMany(Function(s) s.DSPs).OfType(Of Misc.FXEffect).FirstOrDefault(Function(f) f.Handle = fx)
        End Function

        Public Shared Function BASS_ChannelRemoveFX(ByVal handle As Integer, ByVal fx As Integer) As Boolean
            Dim f = Effect(fx)
            Return f IsNot Nothing AndAlso f.Stop()
        End Function

        ''' <summary>The effect takes the parameters of its kind (BASS_DX8_COMPRESSOR, BASS_BFX_DAMP).</summary>
        Public Shared Function BASS_FXSetParameters(ByVal fx As Integer, ByVal par As Object) As Boolean
            Dim f = Effect(fx)
            If f Is Nothing Then Return False
            f.Parameters = par
            Return True
        End Function

        ''' <summary>A position sync (BASS_SYNC_POS) calls proc each time the played data passes param.</summary>
        Public Shared Function BASS_ChannelSetSync(ByVal handle As Integer, ByVal type As BASSSync, ByVal param As Long, ByVal proc As SYNCPROC, ByVal user As IntPtr) As Integer
            Dim s = Stream(handle)
            If s Is Nothing Then Return 0
            nextFX += 1
            s.Syncs(nextFX) = New KeyValuePair(Of Long, SYNCPROC)(param, proc)
            Return nextFX
        End Function

        Public Shared Function BASS_ChannelRemoveSync(ByVal handle As Integer, ByVal sync As Integer) As Boolean
            Dim s = Stream(handle)
            Return s IsNot Nothing AndAlso s.Syncs.Remove(sync)
        End Function

    End Class

End Namespace

Namespace Un4seen.Bass.AddOn.Aac
    Public NotInheritable Class BassAac
        Public Shared Function BASS_AAC_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace
