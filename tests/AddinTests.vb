Imports System.Configuration
Imports gallera.interface2

''' <summary>
''' The encoder add-ins, loaded as the hosts load them (dalreNo.addinEngine, from bin/), on a WAV
''' made with ffmpeg.
''' </summary>
Public Class AddinTests

    ''' <summary>
    ''' Scratch folder shared by every test in the class. It holds the input WAV, each add-in's
    ''' output ("out" plus its suffix) and the logs of wrapped programs. It is declared before Wav
    ''' because shared field initializers run in text order, and MakeWav needs Dir already set.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "addintests")
    ''' <summary>
    ''' Built once, the first time the class is used, so ffmpeg runs once per test run and every
    ''' encode reads the same 2-second file.
    ''' </summary>
    Private Shared ReadOnly Wav As String = MakeWav()

    ' Each add-in's file and the format/codec ffprobe reads from its output (ALS and TAK: the FLAC their stand-ins write).
    Private Shared ReadOnly Formats As New Dictionary(Of String, String) From {
        {"renvenia_als.dll", "flac/flac"}, {"renvenia_m4a.dll", "mov,mp4,m4a,3gp,3g2,mj2/aac"}, {"dorbera.dll", "flac/flac"},
        {"renvenia_wav.dll", "wav/pcm_s16le"}, {"renvenia_mp3.dll", "mp3/mp3"}, {"renvenia_tta.dll", "tta/tta"},
        {"renvenia_flac.dll", "flac/flac"}, {"pelretec.dll", "ogg/vorbis"}, {"renvenia_aacplus.dll", "aac/aac"},
        {"renvenia_mp2.dll", "mp3/mp2"}, {"renvenia_wv.dll", "wv/wavpack"}, {"renvenia_neroaac.dll", "mov,mp4,m4a,3gp,3g2,mj2/aac"},
        {"renvenia_wma.dll", "asf/wmav2"}}

    ''' <summary>
    ''' Makes a 2-second 440 Hz stereo tone at 44.1 kHz. The space in "in put.wav" means each add-in
    ''' has to pass the path quoted to its encoder.
    ''' </summary>
    Private Shared Function MakeWav() As String
        Directory.CreateDirectory(Dir)
        Dim w = Path.Combine(Dir, "in put.wav")
        ' -y overwrites a WAV left by an earlier run, and -v error keeps ffmpeg quiet. The path is
        ' quoted because of the space in its name.
        Run("ffmpeg", "-v error -y -f lavfi -i sine=frequency=440:duration=2 -ac 2 -ar 44100 """ & w & """")
        Return w
    End Function

    ''' <summary>
    ''' Only standard output is redirected. It is read to the end before WaitForExit, so a child
    ''' that fills the pipe cannot block both processes. Trim drops the trailing newline, so Probe's
    ''' Split leaves no empty last entry.
    ''' </summary>
    Friend Shared Function Run(ByVal program As String, ByVal args As String) As String
        Using p = Process.Start(New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim o = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return o.Trim()
        End Using
    End Function

    ''' <summary>
    ''' With nw=1:nk=1, ffprobe prints one bare value per line, stream entries before format
    ''' entries. For "stream=codec_name:format=format_name,duration" on an MP3, the output
    ''' "mp3\nmp3\n2.04" gives p(0) = codec, p(1) = format and p(2) = duration. This order holds
    ''' only for a single-stream file like the test WAV.
    ''' </summary>
    Private Shared Function Probe(ByVal file As String, ByVal entries As String) As String()
        Return Run("ffprobe", "-v error -show_entries " & entries & " -of default=nw=1:nk=1 """ & file & """").Split(ChrW(10))
    End Function

    ''' <summary>
    ''' Loads the add-ins through a new engine on each call, and asserts that loadPlugins returns
    ''' True. Cast throws if a loaded plug-in is not an IPlugin2, and ToDictionary throws if two
    ''' add-ins report the same dll.
    ''' </summary>
    Private Shared Function Addins() As Dictionary(Of String, IPlugin2)
        Dim engine As New dalreNo.addinEngine
        Assert.True(engine.loadPlugins())
        Return engine.plugins.Cast(Of IPlugin2).ToDictionary(Function(a) a.dll)
    End Function

    ''' <summary>
    ''' Deletes any earlier output first, so an add-in that fails cannot pass on a file left by a
    ''' previous encode. Add-ins with the same suffix share one output path.
    ''' </summary>
    Private Shared Function Encode(ByVal addin As IPlugin2, ByVal source As String) As Boolean
        addin.strSourceFile = source
        addin.strDestinationFile = Path.Combine(Dir, "out" & addin.GetSuffix())
        File.Delete(addin.strDestinationFile)
        Return addin.processFile()
    End Function

    ''' <summary>Runs action with bin/Encoder/exe wrapped by a script that logs its arguments; returns them.</summary>
    Private Shared Function CommandLine(ByVal exe As String, ByVal action As Action) As String
        ' Assumes the encoder sits in bin/Encoder.
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Encoder", exe)
        Dim log = Path.Combine(Dir, exe & ".log")
        File.Delete(log)
        ' The real program is renamed to ".real" and a shell script takes its name. The finally
        ' block restores it even when action throws. If action never starts the program, no log is
        ' written and ReadAllText throws FileNotFoundException.
        File.Move(program, program & ".real")
        Try
            ' The script appends its arguments as one line to the log, then execs the real program
            ' with the same arguments, so the encode still produces output.
            File.WriteAllText(program, "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & log & """" & vbLf & "exec """ & program & ".real"" ""$@""" & vbLf)
            ' WriteAllText creates a file without the execute bit, so the script must be made
            ' executable before the add-in can start it.
            Run("chmod", "+x """ & program & """")
            action()
        Finally
            ' The script is deleted before the move back, because File.Move fails when the target
            ' exists.
            File.Delete(program)
            File.Move(program & ".real", program)
        End Try
        Return File.ReadAllText(log)
    End Function

    ''' <summary>Runs action and closes the message box it shows; returns the box's title.</summary>
    Friend Shared Function MessageBoxTitle(ByVal action As Action) As String
        ' Stays Nothing if no modal form ever appears, so callers can tell "no box" from a box
        ' with an empty title ("").
        Dim title As String = Nothing
        ' A Forms timer ticks on the UI thread, so it only runs while a message loop pumps, such
        ' as the loop of the modal box that action opens. Every 300 ms it closes the newest modal
        ' form and records its title.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               ' LastOrDefault picks the most recently opened modal form, so a box
                               ' shown over another dialog is the one that is closed.
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                               If box Is Nothing Then Return
                               title = box.Text
                               box.Close()
                           End Sub
        t.Start()
        action()
        t.Dispose()
        Return title
    End Function

    <Fact>
    Public Sub BothHostsListTheAddins()
        ' The shared default window of gallera; it is shown only if hidden, so the tests reuse one
        ' instance.
        Dim host = gallera.My.MyProject.Forms.gxATB
        If Not host.Visible Then host.Show()
        Dim names = Addins().Values.Select(Function(a) a.Name).ToList()
        ' Sorting both key lists makes the comparison ignore load order. It also requires the
        ' Formats table to name exactly the add-ins in bin/, no more and no fewer.
        Assert.Equal(Formats.Keys.OrderBy(Function(k) k), Addins().Keys.OrderBy(Function(k) k))
        ' Superset: the main window may list fewer add-ins, but none that failed to load.
        Assert.Superset(names.ToHashSet(), host.lstAddIns.Items.Cast(Of String).ToHashSet())
        Using s As New gallera.host.settings
            s.Show()
            ' Lets pending window messages run before the settings list is read.
            Application.DoEvents()
            ' Keys the rows by name, with the second column as the value. The MP3 add-in's row
            ' must carry the full MP3 format description, and a duplicate name would throw.
            Dim rows = s.lvAddins.Items.Cast(Of ListViewItem).ToDictionary(Function(i) i.Text, Function(i) i.SubItems(1).Text)
            Assert.Equal("MPEG-1 Audio Layer 3 (MP3)", rows("PelraVex Transcoder MP3 AddIn"))
            Assert.Superset(names.ToHashSet(), rows.Keys.ToHashSet())
        End Using
    End Sub

    <Fact>
    Public Sub ProcessFileWritesItsFormat()
        ' The Where clause skips any loaded add-in missing from Formats. The dll name is the
        ' assertion message, so a failure names the add-in.
        For Each a In Addins().Values.Where(Function(x) Formats.ContainsKey(x.dll))
            Assert.True(Encode(a, Wav), a.dll)
            Dim p = Probe(a.strDestinationFile, "stream=codec_name:format=format_name,duration")
            ' Compares as "format/codec". For example, ffprobe's "flac" then "flac" gives
            ' "flac/flac".
            Assert.Equal(Formats(a.dll), p(1) & "/" & p(0))
            ' ffprobe prints a dot decimal, so the value is parsed with the invariant culture. The
            ' range allows for encoder padding around the 2 s input; for example, 2.04 passes and
            ' 1.9 fails.
            Assert.InRange(Double.Parse(p(2), Globalization.CultureInfo.InvariantCulture), 1.95, 2.1)
        Next
    End Sub

    <Fact>
    Public Sub ProcessFileFailsOnAFileThatIsNotAudio()
        ' A .wav name with text content. Every loaded add-in, including any not in Formats, must
        ' report failure.
        Dim text = Path.Combine(Dir, "text.wav")
        File.WriteAllText(text, "not audio")
        For Each a In Addins().Values
            Assert.False(Encode(a, text), a.dll)
        Next
    End Sub

    ''' <summary>
    ''' T is the add-in's config form, and change must set options and close it. ShowConfig has to
    ''' show the form modelessly, or the call would not return to find it.
    ''' </summary>
    Private Shared Sub Configure(Of T As Form)(ByVal settings As ApplicationSettingsBase, ByVal dll As String, ByVal exe As String, ByVal change As Action(Of T), ByVal expected As String)
        Dim addin = Addins()(dll)
        Try
            addin.ShowConfig()
            ' Single throws unless exactly one form of type T is open, so a form left open by an
            ' earlier failure makes this fail too.
            Dim form = Application.OpenForms.OfType(Of T).Single()
            change(form)
            Assert.False(form.Visible, dll)
            ' Reload discards unsaved in-memory values. The expected option can then reach the
            ' encoder only if the form saved it.
            settings.Reload()
            ' This is a substring match on the logged command line. Spaces around short flags such
            ' as " -c " keep them from matching inside another argument, for example "-cbr
            ' 128000".
            Assert.Contains(expected, CommandLine(exe, Sub() Encode(addin, Wav)))
        Finally
            ' Reset returns the add-in's settings to their defaults even when an assertion fails,
            ' so later encodes start clean.
            settings.Reset()
        End Try
        ' After Reset, the option must be gone. This proves it came from the saved setting and not
        ' from the add-in's default command line.
        Assert.DoesNotContain(expected, CommandLine(exe, Sub() Encode(addin, Wav)))
        Assert.Equal("About", MessageBoxTitle(AddressOf addin.About))
    End Sub

    <Fact>
    Public Sub ConfigFormsSaveOptionsForTheNextEncode()
        Configure(Of renvenia_mp3.Config)(renvenia_mp3.My.MySettings.Default, "renvenia_mp3.dll", "lame.exe", Sub(f)
                                                                                                                  f.cmbChannels.SelectedIndex = 0
                                                                                                                  f.btnOK.PerformClick()
                                                                                                              End Sub, "-m m")
        Configure(Of renvenia_flac.Config)(renvenia_flac.My.MySettings.Default, "renvenia_flac.dll", "flac.exe", Sub(f)
                                                                                                                     f.chkFLAC_ReplayGain.Checked = True
                                                                                                                     f.btnOK.PerformClick()
                                                                                                                 End Sub, "--replay-gain")
        ' An unusable bitrate text ("fast") must make OK show a box with an empty title and keep
        ' the form open. Only the valid "256" then closes it and yields "-b 256".
        Configure(Of pelretec.config)(pelretec.My.MySettings.Default, "pelretec.dll", "oggenc2.exe", Sub(f)
                                                                                                         f.optC.Checked = True
                                                                                                         f.cmbBitrate.Text = "fast"
                                                                                                         Assert.Equal("", MessageBoxTitle(AddressOf f.btnOK.PerformClick))
                                                                                                         Assert.True(f.Visible)
                                                                                                         f.cmbBitrate.Text = "256"
                                                                                                         f.btnOK.PerformClick()
                                                                                                     End Sub, "-b 256")
        Configure(Of renvenia_m4a.config)(renvenia_m4a.My.MySettings.Default, "renvenia_m4a.dll", "faac.exe", Sub(f)
                                                                                                                  f.chkFAAC_TNS.Checked = True
                                                                                                                  f.btnOK.PerformClick()
                                                                                                              End Sub, "--tns")
        Configure(Of dorbera.config)(dorbera.My.MySettings.Default, "dorbera.dll", "takc.exe", Sub(f)
                                                                                                  f.chkTAK_Verify.Checked = True
                                                                                                  f.btnOK.PerformClick()
                                                                                              End Sub, " -v ")
        Configure(Of renvenia_mp3.Config)(renvenia_mp3.My.MySettings.Default, "renvenia_mp3.dll", "lame.exe", Sub(f)
                                                                                                                  f.btnMore.PerformClick()
                                                                                                                  Dim more = Application.OpenForms.OfType(Of renvenia_mp3.Config2).Single()
                                                                                                                  more.chkCopyright.Checked = True
                                                                                                                  more.btnOK.PerformClick()
                                                                                                                  f.btnCancel.PerformClick()
                                                                                                              End Sub, " -c ")
        ' The bitrate chosen in kbps reaches the encoder in bits per second: "160" gives 160 ×
        ' 1000 = "--br 160000".
        Configure(Of renvenia_aacplus.Config)(renvenia_aacplus.My.MySettings.Default, "renvenia_aacplus.dll", "enc_aacPlus.exe", Sub(f)
                                                                                                                                 f.optUseAACHigh.Checked = True
                                                                                                                                 f.cmbAACHigh.Text = "160"
                                                                                                                                 f.btnOK.PerformClick()
                                                                                                                             End Sub, "--br 160000 --high")
        Configure(Of renvenia_mp2.Config)(renvenia_mp2.My.MySettings.Default, "renvenia_mp2.dll", "twolame.exe", Sub(f)
                                                                                                                     f.cmbChannels.Text = "Mono"
                                                                                                                     f.btnOK.PerformClick()
                                                                                                                 End Sub, "-m m")
        Configure(Of renvenia_wv.config)(renvenia_wv.My.MySettings.Default, "renvenia_wv.dll", "wavpack.exe", Sub(f)
                                                                                                                  f.chkWVFastMode.Checked = True
                                                                                                                  f.btnOK.PerformClick()
                                                                                                              End Sub, " -f ")
        Configure(Of renvenia_neroaac.Config)(renvenia_neroaac.My.MySettings.Default, "renvenia_neroaac.dll", "neroAacEnc.exe", Sub(f)
                                                                                                                                f.optCBR.Checked = True
                                                                                                                                f.btnSave.PerformClick()
                                                                                                                            End Sub, "-cbr 128000")
        ' WMA is encoded through BassWma, with no program: its saved Mono option shows in the file.
        Dim wma = Addins()("renvenia_wma.dll")
        Try
            wma.ShowConfig()
            Dim form = Application.OpenForms.OfType(Of renvenia_wma.config).Single()
            ' The bitrate list must hold boxed Integers; Cast(Of Integer) throws on any other item
            ' type.
            Assert.Contains(128000, form.cmbCBR_Bitrates.Items.Cast(Of Integer))
            form.optMono.Checked = True
            form.btnOK.PerformClick()
            renvenia_wma.My.MySettings.Default.Reload()
            Encode(wma, Wav)
            Assert.Equal("1", Probe(wma.strDestinationFile, "stream=channels")(0))
        Finally
            renvenia_wma.My.MySettings.Default.Reset()
        End Try
        Assert.Equal("About", MessageBoxTitle(AddressOf wma.About))
        ' These add-ins have no config form; ShowConfig only shows a box titled "Info".
        ' Addins()(dll) is evaluated when the delegate is made, with a new engine for each dll.
        For Each dll In {"renvenia_als.dll", "renvenia_wav.dll", "renvenia_tta.dll"}
            Assert.Equal("Info", MessageBoxTitle(AddressOf Addins()(dll).ShowConfig))
        Next
    End Sub

End Class
