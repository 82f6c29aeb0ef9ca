' Stand-in for Un4seen's Bass.Net (not to be had here): playing a channel, which only the Player
' (022 brameTor) does. There is no sound device: a playing stream is silent, and its position runs
' on with the clock as if it were heard, up to its length.
Namespace Un4seen.Bass

    Partial Friend Class BassStream
        ''' <summary>The byte position where the clock last started (or stopped).</summary>
        Public PlayedFrom As Long
        ''' <summary>Running while the stream plays.</summary>
        Public Clock As Stopwatch
        Public Volume As Single = 1
        Public ReadOnly FX As New Dictionary(Of Integer, Object)
        Public ReadOnly Syncs As New Dictionary(Of Integer, SYNCPROC)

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
    End Class

    Partial Public NotInheritable Class Bass

        Private Shared nextFX As Integer = &H20000

        Private Shared Function Stream(ByVal handle As Integer) As BassStream
            Dim s As BassStream = Nothing
            Streams.TryGetValue(handle, s)
            Return s
        End Function

        ''' <summary>Starts the clock of the stream (from the start with restart).</summary>
        Public Shared Function BASS_ChannelPlay(ByVal handle As Integer, ByVal restart As Boolean) As Boolean
            Dim s = Stream(handle)
            If s Is Nothing Then Return False
            s.PlayedFrom = If(restart, 0, s.PlayPosition)
            s.Clock = Stopwatch.StartNew()
            Return True
        End Function

        Public Shared Function BASS_ChannelStop(ByVal handle As Integer) As Boolean
            Dim s = Stream(handle)
            If s Is Nothing Then Return False
            s.PlayedFrom = s.PlayPosition
            s.Clock = Nothing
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
            Return If(s Is Nothing, -1, s.PlayPosition)
        End Function

        Public Shared Function BASS_ChannelGetLength(ByVal handle As Integer) As Long
            Dim s = Stream(handle)
            Return If(s Is Nothing, -1, s.Length)
        End Function

        Public Shared Function BASS_ChannelSetPosition(ByVal handle As Integer, ByVal pos As Long) As Boolean
            Dim s = Stream(handle)
            If s Is Nothing OrElse pos < 0 OrElse pos > s.Length Then Return False
            s.PlayedFrom = pos
            If s.Clock IsNot Nothing Then s.Clock = Stopwatch.StartNew()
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
            Return True
        End Function

        ''' <summary>An address of a file on this machine opens as that file; the stand-in reaches no server.</summary>
        Public Shared Function BASS_StreamCreateURL(ByVal url As String, ByVal offset As Integer, ByVal flags As BASSFlag, ByVal proc As Object, ByVal user As IntPtr) As Integer
            Dim u As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, u) OrElse Not u.IsFile Then Return 0
            Return BASS_StreamCreateFile(u.LocalPath, offset, 0, flags)
        End Function

        ''' <summary>Sets an effect on the channel; its parameters are kept with it.</summary>
        Public Shared Function BASS_ChannelSetFX(ByVal handle As Integer, ByVal type As BASSFXType, ByVal priority As Integer) As Integer
            Dim s = Stream(handle)
            If s Is Nothing Then Return 0
            nextFX += 1
            s.FX(nextFX) = Nothing
            Return nextFX
        End Function

        Public Shared Function BASS_ChannelRemoveFX(ByVal handle As Integer, ByVal fx As Integer) As Boolean
            Dim s = Stream(handle)
            Return s IsNot Nothing AndAlso s.FX.Remove(fx)
        End Function

        Public Shared Function BASS_FXSetParameters(ByVal fx As Integer, ByVal par As Object) As Boolean
            For Each s In Streams.Values
                If s.FX.ContainsKey(fx) Then s.FX(fx) = par : Return True
            Next
            Return False
        End Function

        Public Shared Function BASS_ChannelSetSync(ByVal handle As Integer, ByVal type As BASSSync, ByVal param As Long, ByVal proc As SYNCPROC, ByVal user As IntPtr) As Integer
            Dim s = Stream(handle)
            If s Is Nothing Then Return 0
            nextFX += 1
            s.Syncs(nextFX) = proc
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
