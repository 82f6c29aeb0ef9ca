' Converts one audio file into an uncompressed output file, using InputFileName and OutputFileName
' as the shared state every method reads. initDecoder registers the BASS library, stores both
' paths and runs Decode, so a caller that calls Decode directly must set the two fields first.
' Decode picks a route by extension. Formats that BASS or one of its add-ons can open are read as
' float samples through a decode-only stream and written by a WaveWriter. The other handled
' formats go to a Decoder* method, which runs a native DLL or a command-line tool from the
' application's Encoder folder.
Imports System.IO
Imports Un4seen.Bass

Public Class cDecoder

    ''' <summary>
    ''' Source path read by Decode and by every Decoder* method; it must be set before Decode runs.
    ''' </summary>
    Public InputFileName As String
    ''' <summary>
    ''' Destination path; each Decoder* method writes here whatever argument it is given, and the
    ''' WaveWriter in Decode writes here too.
    ''' </summary>
    Public OutputFileName As String


    Public Event Progress(ByVal intProgress As Integer)
    'lpac
    Public Function initDecoder(ByVal strsFile As String, ByVal strdFile As String) As Boolean
        ' Registers the BASS.NET wrapper before any BASS call is made; it runs again on every
        ' initDecoder call.
        BassNet.Registration("licensee@mail.example", "YOUR-BASS-REGISTRATION-KEY")

        Dim fi As FileInfo
        fi = My.Computer.FileSystem.GetFileInfo(strsFile)

        ' Decode takes no arguments and reads these two fields, so they must be assigned before
        ' the call below.
        InputFileName = strsFile
        OutputFileName = strdFile


        Return Decode()
    End Function
    Public Function DecoderLPAC(ByVal strTempFile As String) As Boolean
        ' Returns True only when the DLL call completes and reports success.
        On Error Resume Next
        ' The parameter is overwritten with OutputFileName, so the caller's value is ignored; the
        ' same holds in every Decoder* method below.
        strTempFile = OutputFileName

        Dim stat As lpacDecoderReturn
        stat = DecodePacFile_dll(InputFileName, strTempFile)
        ' The cases only name each status and take no action; the outcome is decided by the return
        ' test alone.
        Select Case stat
            Case lpacDecoderReturn.deCRCFaild
            Case lpacDecoderReturn.deDecoderConstructionFaild
            Case lpacDecoderReturn.deDecodingFailed
            Case lpacDecoderReturn.deSuccessfull
            Case lpacDecoderReturn.deFileOpenFailed
        End Select

        Return Err.Number = 0 AndAlso stat = lpacDecoderReturn.deSuccessfull
    End Function
    Public Function DecoderSHN(ByVal strTempFile As String) As Boolean

        On Error GoTo 0
        Dim sPath As String
        ' The tool lives in the Encoder folder under the application directory, and its -x switch
        ' is already appended.
        sPath = My.Application.Info.DirectoryPath & "\Encoder\" & "Shortn32.exe -x "
        strTempFile = OutputFileName
        Dim sDecoderCommandLine As String
        ' With input C:\in.shn and output C:\out.wav this builds <appdir>\Encoder\Shortn32.exe -x
        ' "C:\in.shn" "C:\out.wav"; quoting each path keeps names with spaces as single arguments.
        sDecoderCommandLine = sPath & """" & InputFileName & """" & " " & """" & strTempFile & """"
        ' Wait True with timeout -1 blocks until the process exits, so Decode continues only after
        ' the tool has finished writing.
        Call Shell(sDecoderCommandLine, AppWinStyle.Hide, True, -1)
        Return True

    End Function
    Public Function DecoderOFR(ByVal strTempFile As String) As Boolean
        On Error GoTo 0
        Dim sPath As String
        sPath = My.Application.Info.DirectoryPath & "\Encoder\" & "ofr.exe --decode --silent "
        strTempFile = OutputFileName

        Dim sDecoderCommandLine As String
        ' The output path follows an explicit --output switch, giving for example ofr.exe --decode
        ' --silent "in.ofr" --output "out.wav".
        sDecoderCommandLine = sPath & """" & InputFileName & """" & " " & "--output" & " " & """" & strTempFile & """"
        Call Shell(sDecoderCommandLine, AppWinStyle.Hide, True, -1)
        Return True

    End Function
    Public Function DecoderTAK(ByVal strTempFile As String) As Boolean
        Dim sPath As String = My.Application.Info.DirectoryPath & "\Encoder\" & "takc.exe "
        strTempFile = OutputFileName
        ' The options come before the quoted input and output paths, which are separated by one
        ' space.
        Dim sDecoderCommandLine As String = sPath & "-d -wm0 -overwrite " & """" & InputFileName & """ """ & strTempFile & """"
        ' Leaving out the timeout argument keeps Shell's default of -1, so this call also waits
        ' without limit.
        Call Shell(sDecoderCommandLine, AppWinStyle.Hide, True)
        Return True
    End Function

    Public Function DecoderALS(ByVal strTempFile As String) As Boolean
        Dim sPath As String = My.Application.Info.DirectoryPath & "\Encoder\" & "mp4als.exe "
        strTempFile = OutputFileName
        Dim sDecoderCommandLine As String = sPath & "-x " & """" & InputFileName & """ """ & strTempFile & """"
        Call Shell(sDecoderCommandLine, AppWinStyle.Hide, True)
        Return True
    End Function

    Public Function DecoderRKA(ByVal strTempFile As String) As Boolean
        Dim sPath As String = My.Application.Info.DirectoryPath & "\Encoder\" & "rkau.exe "
        strTempFile = OutputFileName
        ' sPath already ends in a space, so the extra one puts two spaces before the input path;
        ' the tool still receives the same two arguments.
        Dim sDecoderCommandLine As String = sPath & " " & """" & InputFileName & """ """ & strTempFile & """"
        Call Shell(sDecoderCommandLine, AppWinStyle.Hide, True)
        Return True
    End Function

    Public Function DecoderTTA(ByVal strTempFile As String) As Boolean
        Dim sPath As String = My.Application.Info.DirectoryPath & "\Encoder\" & "ttaenc.exe "
        strTempFile = OutputFileName
        ' The input path follows -d and the output path follows -o.
        Dim sDecoderCommandLine As String = sPath & " -d " & """" & InputFileName & """ -o """ & strTempFile & """"
        Call Shell(sDecoderCommandLine, AppWinStyle.Hide, True)
        Return True
    End Function
    Public Function DecoderM4A(ByVal strTempFile As String) As Boolean
        Dim sPath As String = My.Application.Info.DirectoryPath & "\Encoder\" & "faad.exe "
        strTempFile = OutputFileName
        ' Here the output path comes first, after -o, and the input path comes last.
        Dim sDecoderCommandLine As String = sPath & " -o """ & strTempFile & """ " & """" & InputFileName & """"
        Call Shell(sDecoderCommandLine, AppWinStyle.Hide, True)
        Return True

    End Function

    ''' <summary>
    ''' The decode path is chosen by the lower-cased input extension. BASS_Init must succeed first,
    ''' even for formats that use an external decoder. Returns False when init fails, no stream is
    ''' created or the LPAC decoder fails. An extension with no case leaves stream at 0 and also returns False.
    ''' </summary>
    Public Function Decode() As Boolean
        Dim stream As Integer
        Dim ext = ""
        Dim strOriginalFile As String = ""

        Dim FI As FileInfo
        FI = My.Computer.FileSystem.GetFileInfo(InputFileName)
        ' LCase makes the match case-insensitive, so "Song.FLAC" takes the .flac case; Extension
        ' includes the leading dot.
        ext = LCase(FI.Extension)

        ' FileInfo.Length throws FileNotFoundException for a missing input, which ends Decode
        ' before BASS is initialized.
        Dim flen = FI.Length
        Dim sampleRate As Integer = 44100
        Dim midiFontHandle As Integer

        ' initialize default output device
        If Not Bass.BASS_Init(0, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Nothing) Then
            Return False
        End If
        ' Saved here so the field can be reset to it at the end; the same path is passed to each
        ' external decoder.
        strOriginalFile = OutputFileName

        Select Case ext
            Case ".mp3", ".mp2", ".mp1", ".wav", ".aiff", ".ogg", ".aif"   'How To Open Audio File
                ' BASS_STREAM_DECODE creates a channel that is only read through
                ' BASS_ChannelGetData, and BASS_SAMPLE_FLOAT makes it return 32-bit floats that
                ' match the Single buffer below.
                stream = Bass.BASS_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".flac"
                stream = Un4seen.Bass.AddOn.Flac.BassFlac.BASS_FLAC_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".mpc", ".mpp", ".mp+"
                stream = Un4seen.Bass.AddOn.Mpc.BassMpc.BASS_MPC_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".wv"
                stream = Un4seen.Bass.AddOn.Wv.BassWv.BASS_WV_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".ape", ".apl"
                stream = Un4seen.Bass.AddOn.Ape.BassApe.BASS_APE_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".wma", ".wmv"
                stream = Un4seen.Bass.AddOn.Wma.BassWma.BASS_WMA_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".ac3"
                stream = Un4seen.Bass.AddOn.Ac3.BassAc3.BASS_AC3_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".ofr", ".ofs"
                stream = Un4seen.Bass.AddOn.Ofr.BassOfr.BASS_OFR_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".tta"
                stream = Un4seen.Bass.AddOn.Tta.BassTta.BASS_TTA_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".spx"
                stream = Un4seen.Bass.AddOn.Spx.BassSpx.BASS_SPX_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
            Case ".mid", ".midi"
                'http://www.un4seen.com/forum/?topic=4678.msg29260#msg29260
                'midi support - using chorium.sf2
                stream = Un4seen.Bass.AddOn.Midi.BassMidi.BASS_MIDI_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE, 0)
                ' The SoundFont is opened by a relative name, so it is looked up from the
                ' process's current directory; a failed load leaves handle 0, which the frees
                ' below skip.
                midiFontHandle = Un4seen.Bass.AddOn.Midi.BassMidi.BASS_MIDI_FontInit("Chorium.SF2")
                ' Preset -1 applies every preset in the font to bank 0; the array has one element,
                ' so the count passed is 1.
                Dim midifont() As Un4seen.Bass.AddOn.Midi.BASS_MIDI_FONT = {New Un4seen.Bass.AddOn.Midi.BASS_MIDI_FONT(midiFontHandle, -1, 0)}
                Call Un4seen.Bass.AddOn.Midi.BassMidi.BASS_MIDI_StreamSetFonts(stream, midifont, midifont.Length)

            Case ".pac"
                ' Only the LPAC route can fail here; it frees BASS itself because returning early
                ' skips the FreeStream block.
                If Not DecoderLPAC(strOriginalFile) Then
                    Bass.BASS_Free()
                    Return False
                End If
                ' External routes never create a stream, so they jump past the zero-stream check
                ' and the write loop and end by returning True.
                GoTo FreeStream
            Case ".shn"
                DecoderSHN(strOriginalFile)
                GoTo FreeStream
            Case ".m4a", ".aac"
                DecoderM4A(strOriginalFile)
                GoTo FreeStream
            Case ".als"
                DecoderALS(strOriginalFile)
                GoTo FreeStream
            Case ".rka"
                DecoderRKA(strOriginalFile)
                GoTo FreeStream
            Case ".tak"
                DecoderTAK(strOriginalFile)
                GoTo FreeStream

        End Select

        ' Reached with 0 when a create call failed or the extension matched no case; the MIDI font
        ' is freed here as well because FontInit runs even when the stream was not created.
        If (stream = 0) Then
            Bass.BASS_StreamFree(stream)
            If midiFontHandle <> 0 Then Un4seen.Bass.AddOn.Midi.BassMidi.BASS_MIDI_FontFree(midiFontHandle)
            Bass.BASS_Free()
            Return False
        End If

        ' Samples are written at 16 bits, so the float data is converted as it is written.
        Dim writer As New Un4seen.Bass.Misc.WaveWriter(OutputFileName, stream, 16, True)

        ' VB's upper bound gives 32769 floats; the 32768 passed to BASS_ChannelGetData is a byte
        ' count, so each call fills at most 8192 floats, for example 4096 stereo frames.
        Dim tmp As Single() = New Single(32768) {}
        ' A decode channel stays in the playing state until its end is reached, so this loop reads
        ' the whole file.
        While Bass.BASS_ChannelIsActive(stream) = BASSActive.BASS_ACTIVE_PLAYING
            Dim cnt As Integer = Bass.BASS_ChannelGetData(stream, tmp, 32768)
            ' cnt is the number of bytes returned; a read of 0 or -1 writes nothing, and the loop
            ' keeps going while the channel is active.
            If (cnt > 0) Then writer.Write(tmp, cnt)
        End While
        ' Closing completes the WAV file before the stream is released.
        writer.Close()

        Bass.BASS_StreamFree(stream)
        Bass.BASS_Free()

' Common exit: external routes jump here with stream still 0, and the BASS route falls through
' after its own frees.
FreeStream:
        ' Any exception from these frees is swallowed, so Decode still returns True.
        Try
            Bass.BASS_StreamFree(stream)
            If midiFontHandle <> 0 Then Un4seen.Bass.AddOn.Midi.BassMidi.BASS_MIDI_FontFree(midiFontHandle)
            Bass.BASS_Free()
        Catch eD As Exception

        End Try

        ' Puts back the value saved before the Select Case.
        OutputFileName = strOriginalFile

        Return True
    End Function
    Public Function GetDecoderSupportedFormats() As String
        Dim strFilesupported As String
        ' This list is kept apart from Decode's Select Case, so adding a format means editing both
        ' places.
        strFilesupported = ".mp3,.mp2,.mp1,.wav,.aiff,.ogg,.flac,.mpc,.mpp,.mp+,.wv,.mp4,.acc,.m4a,.mov"
        strFilesupported = strFilesupported & ",.ape,.apl,.spx,.cda,.shn,.pac,.als,.ofr,.ofs"
        ' Returns a single comma-separated string that begins ".mp3,.mp2".
        Return strFilesupported
    End Function


End Class
