Imports DevComponents.AdvTree
Imports Un4seen.Bass

''' <summary>
''' The Player's playing jobs (brameTor in a gallera window of its own) on short tones ffmpeg makes:
''' the engine plays them silently, its clock running as if they were heard.
''' </summary>
Public Class PlaybackTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "playbacktests" & Guid.NewGuid.ToString("N"))
    Private ReadOnly host As New gallera.host.gxATB
    Private ReadOnly p As brameTor.Player

    ''' <summary>Tones of 440, 1000, 2000 and 3000 Hz; the FLAC one longer and louder, its right channel at half.</summary>
    Public Sub New()
        Directory.CreateDirectory(dir)
        For Each t In {"a.wav 440:d=2", "b.mp3 1000:d=2", "c.flac 2000:d=8,volume=4,pan=stereo|c0=c0|c1=0.5*c0 -sample_fmt s16", "d.ogg 3000:d=2"}
            Dim a = t.Split({" "c}, 2)
            AddinTests.Run("ffmpeg", "-v error -f lavfi -i sine=f=" & a(1) & " -ac 2 -metadata title=Tone" & a(0)(0) & " """ & Path.Combine(dir, a(0)) & """")
        Next
        ' The hosts' starting size, as on a new machine: the seek bar has room there.
        gallera.My.Settings.Hight = "0"
        host.Show()
        host.mToolbar.Items("Player").PerformClick()
        p = host.winFrame.Controls.OfType(Of brameTor.Player).Single
        p.trackerVolume.Value = 100
        ' The display at 10 ticks a second, not 20: each tick ends in a full garbage collection,
        ' and on a slow machine ticks every 50 ms leave the test's own clicks and reads no time.
        CType(GetType(brameTor.Player).GetField("_updateTimer", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p), Timer).Interval = 100
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Wait(Function() False, 0.3) ' the threads that read tags hand their results over
        p.Close()
        host.Dispose()
        Directory.Delete(dir, True)
    End Sub

    Private Shared Function Wait(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 3) As Boolean
        Dim watch = Stopwatch.StartNew()
        Do Until done() OrElse watch.Elapsed.TotalSeconds > seconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    Private Shared Sub Raise(ByVal target As Object, ByVal handler As String, ByVal e As EventArgs)
        Dim t = target.GetType()
        Do Until t.GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly) IsNot Nothing
            t = t.BaseType
        Loop
        t.GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly).Invoke(target, {e})
    End Sub

    Private Shared Sub Click(ByVal tree As AdvTree, ByVal node As Node, Optional ByVal clicks As Integer = 1)
        Raise(tree, If(clicks = 1, "OnNodeMouseClick", "OnNodeMouseDoubleClick"), New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, clicks, 0, 0))
    End Sub

    Private Shared Sub MouseDown(ByVal c As Control, ByVal part As Double, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Raise(c, "OnMouseDown", New MouseEventArgs(button, 1, CInt(c.Width * part), 1, 0))
    End Sub

    ''' <summary>Opens the tab pages the control lies on, as the user does before using it.</summary>
    Private Shared Sub Reveal(ByVal c As Control)
        Do Until c Is Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, System.Windows.Forms.TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        Loop
    End Sub

    Private Function Box(ByVal name As String) As PictureBox
        Return CType(p.Controls.Find(name, True).Single, PictureBox)
    End Function

    ''' <summary>The folder of the files chosen in the drive tree, as a click on each folder does.</summary>
    Private Sub OpenFolder()
        Dim node = p.advTree1.Nodes.Cast(Of Node).Single(Function(n) n.Text = "/")
        For Each part In dir.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Click(p.advTree1, node)
            node = node.Nodes.Cast(Of Node).Single(Function(n) n.Text = part)
        Next
        Click(p.advTree1, node)
    End Sub

    ''' <summary>The titles in the order of the list (the folder's own order).</summary>
    Private Function Titles() As List(Of String)
        Return p.lView.Nodes.Cast(Of Node).Select(Function(n) n.Cells(3).Text).ToList()
    End Function

    ''' <summary>Double-clicks the track of the file and waits until it plays.</summary>
    Private Sub Play(ByVal file As String)
        Dim node = p.lView.Nodes.Cast(Of Node).Single(Function(n) Path.GetFileName(CStr(n.Tag)) = file)
        Click(p.lView, node)
        Click(p.lView, node, 2)
        Assert.True(Wait(Function() Seconds() > 0.1))
    End Sub

    Private ReadOnly Property Stream As Integer
        Get
            Return CInt(GetType(brameTor.Player).GetField("_stream", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p))
        End Get
    End Property

    Private Function Seconds() As Double
        Return Bass.BASS_ChannelBytes2Seconds(Stream, Bass.BASS_ChannelGetPosition(Stream))
    End Function

    Private Function Title() As String
        Return p.lblTrackInfo.Text.Split(ChrW(10))(0)
    End Function

    ''' <summary>The samples last heard (left, right, left ...).</summary>
    Private Function Heard() As Single()
        Dim data(2047) As Single
        Return data.Take(Math.Max(0, Bass.BASS_ChannelGetData(Stream, data, data.Length * 4)) \ 4).ToArray()
    End Function

    ''' <summary>Peak of each channel of what was last heard, as part of the level before volume and balance (1 = as loud).</summary>
    Private Function Loudness(ByVal before As Double) As Double()
        Dim h = Heard()
        Return {0, 1}.Select(Function(c) h.Where(Function(v, i) i Mod 2 = c).Select(Function(v) Math.Abs(v)).DefaultIfEmpty().Max() / before).ToArray()
    End Function

    <Fact>
    Public Sub FolderTreeListsTheFolderAndAClickShowsTheProperties()
        OpenFolder()
        Dim nodes = p.lView.Nodes.Cast(Of Node).OrderBy(Function(n) CStr(n.Tag)).ToList()
        Assert.Equal({"a.wav", "b.mp3", "c.flac", "d.ogg"}, nodes.Select(Function(n) Path.GetFileName(CStr(n.Tag))))
        Assert.Equal({"Tonea", "Toneb", "Tonec", "Toned"}, nodes.Select(Function(n) n.Cells(3).Text))
        Assert.Equal({"00:02", "00:08"}, {nodes(0).Cells(5).Text, nodes(2).Cells(5).Text})
        Click(p.lView, nodes(2))
        Dim props = p.tProperties.Nodes.Cast(Of Node).ToDictionary(Function(n) n.Text, Function(n) n.Cells(1).Text)
        Assert.Equal("2", props("Channels"))
        Assert.Equal("44100", props("Samplerate"))
        Assert.Contains("Flac", props("Type"), StringComparison.OrdinalIgnoreCase)
    End Sub

    <Fact>
    Public Sub DoubleClickPlaysAndTheControlsDoWhatTheySay()
        OpenFolder()
        Dim t = Titles()
        Play(Path.GetFileName(CStr(p.lView.Nodes(0).Tag)))
        Assert.Equal(t(0), Title())
        Assert.True(Wait(Function() p.lblTimer.Text.StartsWith("Elapsed: 00:00 Remain: ") AndAlso p.lblTimer.Text.EndsWith(" Total: " & p.lView.Nodes(0).Cells(5).Text)))
        ' pause holds the time, a second click goes on
        p.btnPause.PerformClick()
        Dim held = Seconds()
        Wait(Function() False, 0.2)
        Assert.Equal(held, Seconds())
        p.btnPause.PerformClick()
        Assert.True(Wait(Function() Seconds() > held + 0.1))
        ' a click on the seek bar, which has room beside the spectrum
        Assert.InRange(p.sldrSeek.Width, 1, Box("pictureBoxSpectrum").Left - p.sldrSeek.Left)
        MouseDown(p.sldrSeek, 0.5)
        Assert.InRange(Seconds(), 1.0, 1.2)
        ' volume, balance and sound off, on the data heard
        Dim full = Heard().Max()
        p.trackerVolume.Value = 50
        Assert.True(Wait(Function() Loudness(full).All(Function(v) Math.Abs(v - 0.5) < 0.02)))
        p.sldrBalance.Value = 0
        Assert.True(Wait(Function() Loudness(full)(1) = 0 AndAlso Math.Abs(Loudness(full)(0) - 0.5) < 0.02))
        p.btnSoundOff.PerformClick()
        Assert.True(Wait(Function() Loudness(full).All(Function(v) v = 0)))
        p.btnSoundOff.PerformClick()
        p.sldrBalance.Value = 50
        Assert.True(Wait(Function() Loudness(full).All(Function(v) Math.Abs(v - 0.5) < 0.02)))
        Assert.Equal({50, 50}, {brameTor.My.MySettings.Default.Volume, brameTor.My.MySettings.Default.Ballance})
        ' forward and back (the first goes back to the last)
        p.btnFWD.PerformClick()
        Assert.True(Wait(Function() Title() = t(1) AndAlso Seconds() > 0))
        p.btnBack.PerformClick()
        p.btnBack.PerformClick()
        Assert.True(Wait(Function() Title() = t(3) AndAlso Seconds() > 0))
        ' at the end the next one plays: in order (the first after the last), repeated, at random
        MouseDown(p.sldrSeek, 0.97)
        Assert.True(Wait(Function() Title() = t(0)))
        p.btnRepeat.PerformClick()
        MouseDown(p.sldrSeek, 0.97)
        Assert.True(Wait(Function() Seconds() < 0.5 AndAlso Seconds() > 0))
        Assert.Equal(t(0), Title())
        p.btnPlayMode.PerformClick()
        Assert.True(brameTor.My.MySettings.Default.playRandom)
        Assert.False(brameTor.My.MySettings.Default.playRepeat)
        Dim played As New HashSet(Of String)
        For i = 1 To 12
            MouseDown(p.sldrSeek, 0.97)
            Assert.True(Wait(Function() Seconds() < 0.5 AndAlso Seconds() > 0))
            played.Add(Title())
        Next
        Assert.True(played.Count > 1)
        p.btnPlayMode.PerformClick()
        Assert.False(brameTor.My.MySettings.Default.playRandom)
    End Sub

    <Fact>
    Public Sub SpectrumWaveAndPeaksComeFromThePlayingFileAndABRepeats()
        OpenFolder()
        Play("b.mp3")
        Dim spectrum = Box("pictureBoxSpectrum")
        ' the highest bar of the spectrum (16 kHz across; its peaks in dark orange) stands at 1 kHz
        Assert.True(Wait(Function()
                             Dim bm = CType(spectrum.Image, Bitmap)
                             If bm Is Nothing Then Return False
                             Dim tops = Enumerable.Range(0, bm.Width).Select(Function(x) Enumerable.Range(0, bm.Height).Concat({bm.Height}).First(Function(y) y = bm.Height OrElse bm.GetPixel(x, y).ToArgb <> Color.Black.ToArgb AndAlso bm.GetPixel(x, y).ToArgb <> Color.DarkOrange.ToArgb)).ToList()
                             Return Math.Abs(tops.IndexOf(tops.Min()) - bm.Width / 16) < bm.Width / 40
                         End Function))
        Assert.InRange(p.progressBarPeak1Left.Value, 2600, 2900)
        Assert.StartsWith("RMS: -2", p.labelLevel1.Text)
        ' a click shows the wave
        Raise(spectrum, "OnClick", EventArgs.Empty)
        Assert.True(Wait(Function() CType(spectrum.Image, Bitmap).GetPixel(0, 0).ToArgb = Color.Linen.ToArgb))
        ' A at a quarter, B at half the rendered wave: play loops between 0.5 and 1 s
        Dim wave = Box("PictureBox10")
        Assert.True(Wait(Function() wave.BackgroundImage IsNot Nothing))
        MouseDown(wave, 0.25)
        MouseDown(wave, 0.5, MouseButtons.Right)
        Dim times As New List(Of Double)
        Wait(Function()
                 times.Add(Seconds())
                 Return False
             End Function, 1.2)
        Assert.InRange(times.Min(), 0.45, 0.6)
        Assert.InRange(times.Max(), 0.9, 1.1)
        Assert.Contains(times.Zip(times.Skip(1), Function(a, b) b - a), Function(d) d < -0.3)
    End Sub

    <Fact>
    Public Sub DSPsAndEffectsWorkOnThePlayingStreamWithTheirSliderValues()
        OpenFolder()
        Play("c.flac")
        Reveal(p.buttonSetGain)
        Dim ratio = Function(bar As DevComponents.DotNetBar.Controls.ProgressBarX) bar.Value / Math.Max(1, p.progressBarPeak1Left.Value)
        Dim within = Function(bar As DevComponents.DotNetBar.Controls.ProgressBarX, low As Double, high As Double) Wait(Function() ratio(bar) >= low AndAlso ratio(bar) <= high)
        Assert.InRange(p.progressBarPeak1Left.Value, 16000, 16700)
        Assert.True(within(p.progressBarPeak2Left, 0.98, 1.02))
        ' gain 6 dB; dithering takes the samples off the 16-bit steps
        p.textBoxGainDBValue.Text = "6"
        p.buttonSetGain.PerformClick()
        Assert.True(within(p.progressBarPeak2Left, 1.95, 2.05))
        Dim offSteps = Function() Heard().Count(Function(v) Math.Abs(v * 32768 / Math.Pow(10, 0.3) - Math.Round(v * 32768 / Math.Pow(10, 0.3))) > 0.01)
        Assert.True(Wait(Function() offSteps() = 0))
        p.checkBoxGainDither.Checked = True
        Assert.True(Wait(Function() offSteps() > 1000))
        p.textBoxGainDBValue.Text = "0"
        p.buttonSetGain.PerformClick()
        ' dynamic amplification draws the level up, the compressor (threshold -25 dB) down
        p.checkBoxDAmp.Checked = True
        Assert.True(within(p.progressBarPeak2Left, 1.3, 2))
        p.checkBoxDAmp.Checked = False
        p.trackBarCompressor.Value = -250
        p.checkBoxCompressor.Checked = True
        Assert.True(within(p.progressBarPeak2Left, 0, 0.6))
        p.checkBoxCompressor.Checked = False
        ' stereo enhancer (left 1, right 0.5): wider with factor 3, as it was with 1
        p.checkBoxStereoEnhancer.Checked = True
        Assert.True(within(p.progressBarPeak2Left, 1.3, 1.4) AndAlso within(p.progressBarPeak2Right, 0.1, 0.2))
        p.trackBarStereoEnhancerWide.Value = 100
        Assert.True(within(p.progressBarPeak2Left, 0.98, 1.02) AndAlso within(p.progressBarPeak2Right, 0.48, 0.52))
        p.checkBoxStereoEnhancer.Checked = False
        ' mono
        p.checkBoxMono.Checked = True
        Assert.True(within(p.progressBarPeak2Left, 0.73, 0.77) AndAlso within(p.progressBarPeak2Right, 0.73, 0.77))
        p.checkBoxMono.Checked = False
        ' IIR delay: before the first echo only the dry part (50 %, then 80 %) is heard
        p.checkBoxIIRDelay.Checked = True
        Assert.True(within(p.progressBarPeak2Left, 0.48, 0.52))
        p.trackBarIIRDelayWet.Value = 20
        Assert.True(within(p.progressBarPeak2Left, 0.78, 0.82))
        p.checkBoxIIRDelay.Checked = False
        ' soft saturation bends the level of 0.5 from factor 0, not from factor 0.5
        p.checkBoxSoftSat.Checked = True
        p.trackBarSoftSatDepth.Value = 100
        Assert.True(within(p.progressBarPeak2Left, 0.98, 1.02))
        p.trackBarSoftSat.Value = 0
        Assert.True(within(p.progressBarPeak2Left, 0.78, 0.82))
    End Sub

End Class
