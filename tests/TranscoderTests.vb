Imports gallera.interface2

''' <summary>
''' The Transcoder plug-in (dalreNo) and its window, on files ffmpeg makes; results read by ffprobe.
''' </summary>
Public Class TranscoderTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "transcodertests" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' outDir lies inside dir, so creating it in the constructor also creates dir, and Dispose
    ''' removes both with one recursive delete.
    ''' </summary>
    Private ReadOnly outDir As String = Path.Combine(dir, "out")

    Public Sub New()
        Directory.CreateDirectory(outDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>Two seconds of stereo tone with the given ffmpeg options (tags).</summary>
    Private Function Make(ByVal name As String, Optional ByVal options As String = "") As String
        Dim f = Path.Combine(dir, name)
        ' -ac 2 makes the tone stereo. The options go before the quoted output path, so they apply
        ' to the output.
        AddinTests.Run("ffmpeg", "-v error -f lavfi -i sine=duration=2 -ac 2 " & options & " """ & f & """")
        Return f
    End Function

    ''' <summary>Format name, duration and tags (keys in lower case) as ffprobe reads them.</summary>
    Private Shared Function Probe(ByVal file As String) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        ' nw=1 prints bare key=value lines with tags written as "TAG:key". For example,
        ' "TAG:ALBUM_ARTIST=A" becomes "album_artist" → "A". Splitting in at most two parts keeps
        ' values that contain "=" whole. Trim strips any carriage return, and stream tags that
        ' come later replace format tags with the same key.
        For Each line In AddinTests.Run("ffprobe", "-v error -show_entries format=format_name,duration:format_tags:stream_tags -of default=nw=1 """ & file & """").Split(ChrW(10))
            Dim kv = line.Split({"="c}, 2)
            If kv.Length = 2 Then d(kv(0).Replace("TAG:", "").ToLower) = kv(1).Trim
        Next
        Return d
    End Function

    ''' <summary>The window with these files and the format of the add-in writing suffix chosen.</summary>
    Private Function Window(ByVal suffix As String, ByVal ParamArray files() As String) As dalreNo.Transcoder
        Dim engine As New dalreNo.addinEngine
        engine.loadPlugins()
        Dim w As New dalreNo.Transcoder
        w.Show()
        For Each f In files
            w.AddFile(f)
        Next
        w.txtDest.Text = outDir
        ' The combo is set to the long name of the first loaded plug-in whose suffix matches;
        ' First throws if none does. txtDest is assigned after the files are added, so it holds
        ' outDir whatever adding the files left there.
        w.cmbFormat.SelectedItem = engine.plugins.Cast(Of IPlugin2).First(Function(a) a.GetSuffix = suffix).GetFormatLong
        Return w
    End Function

    <Fact>
    Public Sub GalleraButtonAndCreateWinInstanceOpenTheWindow()
        ' A host of its own: no other plug-in's window is open in it.
        Using host As New gallera.host.gxATB
            host.Show()
            host.mToolbar.Items("Transcoder").PerformClick()
            Assert.Single(host.winFrame.Controls.OfType(Of dalreNo.Transcoder))
        End Using
        Dim files As New List(Of String) From {Make("a.wav"), Make("b.mp3")}
        Call New dalreNo.myPlugin().CreateWinInstance(files)
        ' The last open Transcoder is taken to be the one CreateWinInstance just opened. Its
        ' destination is expected to be the files' folder.
        Using w = Application.OpenForms.OfType(Of dalreNo.Transcoder).Last
            Assert.Equal(files, w.lvFiles.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Assert.Equal(dir, w.txtDest.Text)
            Assert.NotEmpty(w.cmbFormat.Items)
        End Using
    End Sub

    <Fact>
    Public Sub TranscodesWavMp3AndFlacToEachFormatWithLengthAndTags()
        Dim tags = "-metadata title=T -metadata artist=A -metadata album=Al"
        ' The wav source has no tags, while the mp3 and flac carry title T, artist A and album Al.
        Dim sources = {Make("w.wav"), Make("m.mp3", tags), Make("f.flac", tags)}
        For Each suffix In {".mp3", ".ogg", ".flac", ".wav"}
            Using w = Window(suffix, sources)
                w.btnStart.PerformClick()
                For Each source In sources
                    ' Each output is named after its source with the target suffix, for example
                    ' m.mp3 to outDir/m.ogg. A new window is made for every format.
                    Dim t As New dalreNo.cTagger With {.mFile = Path.Combine(outDir, Path.GetFileNameWithoutExtension(source) & suffix)}
                    Dim result = Probe(t.mFile)
                    ' Substring(1) drops the dot, so ".flac" is compared with ffprobe's format
                    ' name "flac".
                    Assert.Equal(suffix.Substring(1), result("format_name"))
                    ' The two seconds of input may come out slightly longer or shorter after
                    ' encoding, hence the 1.95–2.1 second range.
                    Assert.InRange(Double.Parse(result("duration"), Globalization.CultureInfo.InvariantCulture), 1.95, 2.1)
                    t.readTag()
                    Assert.Equal(If(source = sources(0), {"", "", ""}, {"T", "A", "Al"}), {t.mTitle, t.mArtist, t.mAlbum})
                Next
            End Using
        Next
    End Sub

    <Fact>
    Public Sub FormatOptionsAndAboutOpenFromTheWindow()
        Using w = Window(".mp3")
            w.btnOptions.PerformClick()
            ' Single fails the test unless btnOptions left exactly one Config form of the mp3
            ' add-in open.
            Application.OpenForms.OfType(Of renvenia_mp3.Config).Single.Close()
            Assert.Equal("About", AddinTests.MessageBoxTitle(AddressOf w.btnAbout.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub SourceThatIsNotAudioIsReportedAndTheRestGoesOn()
        ' One through the engine, one through a command-line decoder.
        Dim texts = {Path.Combine(dir, "n.mp3"), Path.Combine(dir, "n.m4a")}
        For Each t In texts
            File.WriteAllText(t, "not audio")
        Next
        Using w = Window(".wav", texts(0), texts(1), Make("w.wav"))
            w.btnStart.PerformClick()
            ' SubItems(1) is the status column. Both text files report an error, and the real wav
            ' after them is still converted.
            Assert.Equal({"Not an audio file", "Not an audio file", "Done"}, w.lvFiles.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
            Assert.Equal("wav", Probe(Path.Combine(outDir, "w.wav"))("format_name"))
        End Using
    End Sub

    <Fact>
    Public Sub DecoderHandsAddOnAndCommandLineFormatsOn()
        For Each name In {"a.ac3", "a.m4a"}
            Dim wav = Path.Combine(dir, name & ".wav")
            ' Both names go through initDecoder, which must return True and write a wav of about
            ' the source's two seconds.
            Assert.True(New dalreNo.cDecoder().initDecoder(Make(name), wav))
            Dim result = Probe(wav)
            Assert.Equal("wav", result("format_name"))
            Assert.InRange(Double.Parse(result("duration"), Globalization.CultureInfo.InvariantCulture), 1.95, 2.1)
        Next
    End Sub

    <Fact>
    Public Sub TaggerWritesUpperCaseExtensionsAndEmptyTrackAndYear()
        For Each name In {"u.MP3", "l.mp3"}
            Dim t As New dalreNo.cTagger With {.mFile = Make(name), .mTitle = "T", .mArtist = "A", .mAlbum = "Al", .mGenre = "", .mComment = "", .mTrack = "", .mYear = ""}
            Assert.True(t.writeTag())
            Dim result = Probe(t.mFile)
            ' Empty track and year fields are passed too. The artist written by writeTag is read
            ' back by ffprobe under the key album_artist.
            Assert.Equal({"T", "A"}, {result("title"), result("album_artist")})
        Next
        ' A file that is gone by the time its tags are written.
        Dim tagger As New dalreNo.cTagger With {.mFile = Path.Combine(dir, "gone.mp3")}
        Assert.False(tagger.writeTag())
        ' The Transcoder reads every file of a batch with one tagger; a file read through
        ' AudioGenie has no track count of its own.
        tagger.mFile = Make("c.flac", "-metadata TRACKTOTAL=12")
        tagger.readTag()
        ' TRACKTOTAL=12 from the flac is read into mTrackCount. The ac3 read after it must give 0
        ' rather than keep the 12 left by the previous file.
        Assert.Equal(12, tagger.mTrackCount)
        tagger.mFile = Make("c.ac3")
        tagger.readTag()
        Assert.Equal(0, tagger.mTrackCount)
    End Sub

End Class
