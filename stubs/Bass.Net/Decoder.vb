' Stand-in for Un4seen's Bass.Net add-ons (not to be had here): the add-on stream calls of the
' Transcoder's decoder (FLAC, Musepack, WavPack, APE, WMA, AC-3, OptimFROG, TTA, Speex, MIDI) hand
' on to the engine's stream creation, which decodes through ffmpeg; WaveWriter writes 16-bit WAV.
Imports System.IO

Namespace Un4seen.Bass

    Partial Public NotInheritable Class Bass

        ''' <summary>The same bytes as the Byte() form, copied into a Single array as they are.</summary>
        Public Shared Function BASS_ChannelGetData(ByVal handle As Integer, ByVal buffer As Single(), ByVal length As Integer) As Integer
            Dim data(Math.Min(length And &HFFFFFFF, buffer.Length * 4) - 1) As Byte
            Dim n = BASS_ChannelGetData(handle, data, data.Length)
            If n > 0 Then System.Buffer.BlockCopy(data, 0, buffer, 0, n)
            Return n
        End Function

    End Class

End Namespace

Namespace Un4seen.Bass.AddOn.Flac
    Public NotInheritable Class BassFlac
        Public Shared Function BASS_FLAC_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Mpc
    Public NotInheritable Class BassMpc
        Public Shared Function BASS_MPC_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Wv
    Public NotInheritable Class BassWv
        Public Shared Function BASS_WV_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Ape
    Public NotInheritable Class BassApe
        Public Shared Function BASS_APE_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Wma
    Partial Public NotInheritable Class BassWma
        Public Shared Function BASS_WMA_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Ac3
    Public NotInheritable Class BassAc3
        Public Shared Function BASS_AC3_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Ofr
    Public NotInheritable Class BassOfr
        Public Shared Function BASS_OFR_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Tta
    Public NotInheritable Class BassTta
        Public Shared Function BASS_TTA_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Spx
    Public NotInheritable Class BassSpx
        Public Shared Function BASS_SPX_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Midi

    ''' <summary>A soundfont handle with the presets and bank it serves.</summary>
    Public Structure BASS_MIDI_FONT
        Public font As Integer
        Public preset As Integer
        Public bank As Integer

        Public Sub New(ByVal font As Integer, ByVal preset As Integer, ByVal bank As Integer)
            Me.font = font
            Me.preset = preset
            Me.bank = bank
        End Sub
    End Structure

    ''' <summary>
    ''' MIDI goes to ffmpeg like any file; where it has no MIDI synthesizer no stream is made (0).
    ''' Soundfonts are kept by name only.
    ''' </summary>
    Public NotInheritable Class BassMidi
        Private Shared ReadOnly Fonts As New List(Of String)

        Public Shared Function BASS_MIDI_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag, ByVal freq As Integer) As Integer
            Return Un4seen.Bass.Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function

        ''' <summary>0 when the soundfont file isn't there.</summary>
        Public Shared Function BASS_MIDI_FontInit(ByVal file As String) As Integer
            If Not IO.File.Exists(file) Then Return 0
            Fonts.Add(file)
            Return Fonts.Count
        End Function

        Public Shared Function BASS_MIDI_FontFree(ByVal handle As Integer) As Boolean
            If handle < 1 OrElse handle > Fonts.Count OrElse Fonts(handle - 1) Is Nothing Then Return False
            Fonts(handle - 1) = Nothing
            Return True
        End Function

        Public Shared Function BASS_MIDI_StreamSetFonts(ByVal handle As Integer, ByVal fonts As BASS_MIDI_FONT(), ByVal count As Integer) As Boolean
            Return handle <> 0 AndAlso fonts.Take(count).All(Function(f) f.font <> 0)
        End Function
    End Class

End Namespace

Namespace Un4seen.Bass.Misc

    ''' <summary>
    ''' Writes the data of a decoding channel to a WAV file as 16-bit PCM; the header's lengths are
    ''' set when the writer is closed. Float channels are converted, 16-bit channels written as they are.
    ''' </summary>
    Public Class WaveWriter
        Private ReadOnly out As FileStream
        Private ReadOnly format As BassStream
        Private ReadOnly floatData As Boolean

        Public Sub New(ByVal fileName As String, ByVal stream As Integer, ByVal bitsPerSample As Integer, ByVal rewrite As Boolean)
            Dim s = Bass.Streams(stream)
            format = New BassStream With {.Chans = s.Chans, .Freq = s.Freq}
            floatData = s.Float
            out = File.Create(fileName)
            out.Write(BaseEncoder.WaveHeader(format, 0), 0, 44)
        End Sub

        ''' <summary>length is in bytes of the channel's own data.</summary>
        Public Sub Write(ByVal buffer As Single(), ByVal length As Integer)
            Dim data(If(floatData, length \ 2, length) - 1) As Byte
            If floatData Then
                For i = 0 To length \ 4 - 1
                    BitConverter.GetBytes(CShort(Math.Max(-32768, Math.Min(32767, Math.Round(buffer(i) * 32768))))).CopyTo(data, i * 2)
                Next
            Else
                System.Buffer.BlockCopy(buffer, 0, data, 0, length)
            End If
            out.Write(data, 0, data.Length)
        End Sub

        Public Sub Close()
            Dim length = CUInt(out.Length - 44)
            out.Seek(0, SeekOrigin.Begin)
            out.Write(BaseEncoder.WaveHeader(format, length), 0, 44)
            out.Close()
        End Sub
    End Class

End Namespace
