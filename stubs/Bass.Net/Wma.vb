' Stand-in for Un4seen's BassWma add-on (Windows Media encoding, not to be had here): the
' encoder hands the PCM written to it on to ffmpeg's WMA (wmav2) encoder in an ASF file.
Imports System.IO

Namespace Un4seen.Bass.AddOn.Wma

    <Flags>
    Public Enum BASSWMAEncode
        BASS_WMA_ENCODE_DEFAULT = 0
        BASS_WMA_ENCODE_RATES_VBR = &H10000
    End Enum

    Partial Public NotInheritable Class BassWma

        Private Shared ReadOnly Encoders As New Dictionary(Of Integer, Process)
        Private Shared ReadOnly Candidates As Integer() = {24000, 32000, 40000, 48000, 64000, 80000, 96000, 128000, 160000, 192000, 256000, 320000}

        ''' <summary>
        ''' The constant bitrates ffmpeg's encoder takes for the format: at least 24 kbps and at most
        ''' 2 bits a sample. VBR qualities are none here (ffmpeg's WMA encoder has no VBR).
        ''' </summary>
        Public Shared Function BASS_WMA_EncodeGetRates(ByVal freq As Integer, ByVal chans As Integer, ByVal flags As BASSWMAEncode) As Integer()
            If (flags And BASSWMAEncode.BASS_WMA_ENCODE_RATES_VBR) <> 0 Then Return New Integer() {}
            Return Candidates.Where(Function(r) r <= freq * chans * 2).ToArray()
        End Function

        ''' <summary>
        ''' Starts encoding 16-bit PCM of the given format into file: bitrate in bits a second, or a
        ''' VBR quality of 100 or less, which ffmpeg's default bitrate stands for.
        ''' </summary>
        Public Shared Function BASS_WMA_EncodeOpenFile(ByVal freq As Integer, ByVal chans As Integer, ByVal flags As BASSWMAEncode, ByVal bitrate As Integer, ByVal file As String) As Integer
            Dim args = "-v error -y -f s16le -ar " & freq & " -ac " & chans & " -i - -c:a wmav2" & If(bitrate > 100, " -b:a " & bitrate, "") & " -f asf " & BassStream.Quote(file)
            Try
                Dim p = Process.Start(New ProcessStartInfo("ffmpeg", args) With {.UseShellExecute = False, .RedirectStandardInput = True})
                SyncLock Encoders
                    Encoders(p.Id) = p
                End SyncLock
                Return p.Id
            Catch ex As Exception
                Return 0
            End Try
        End Function

        Public Shared Function BASS_WMA_EncodeWrite(ByVal handle As Integer, ByVal buffer As Byte(), ByVal length As Integer) As Boolean
            Dim p As Process = Nothing
            If Not Encoders.TryGetValue(handle, p) Then Return False
            Try
                p.StandardInput.BaseStream.Write(buffer, 0, length)
                Return True
            Catch ex As IOException
                Return False
            End Try
        End Function

        ''' <summary>Finishes the file: True when the encoder ended without error.</summary>
        Public Shared Function BASS_WMA_EncodeClose(ByVal handle As Integer) As Boolean
            Dim p As Process = Nothing
            If Not Encoders.TryGetValue(handle, p) Then Return False
            Encoders.Remove(handle)
            Try
                p.StandardInput.Close()
            Catch ex As IOException
            End Try
            p.WaitForExit()
            Dim ok = p.ExitCode = 0
            p.Dispose()
            Return ok
        End Function

    End Class

End Namespace
