Imports DevComponents.AdvTree

''' <summary>
''' The Player's last.fm jobs, in a Player that a gallera window of its own opens, as user "Demo User"
''' of the last.fm data in the program folder. What the Player sends is read back from the store of
''' the last.fm stand-in.
''' </summary>
Public Class LastFmTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own temp folder, deleted in
    ''' Dispose.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "lastfmtests" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The shared default settings. Values set here stay set for later tests in the process; they
    ''' are not reset.
    ''' </summary>
    Private ReadOnly settings As brameTor.My.MySettings = brameTor.My.MySettings.Default
    ''' <summary>
    ''' Each test gets its own gallera window, separate from the shared default one, and disposed
    ''' with the test.
    ''' </summary>
    Private ReadOnly host As New gallera.host.gxATB

    Public Sub New()
        Directory.CreateDirectory(dir)
        settings.lastfm_user = "Demo User"
        settings.lastfm_pw = "secret"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        Directory.Delete(dir, True)
    End Sub

    Private Function Open() As brameTor.Player
        host.Show()
        host.mToolbar.Items("Player").PerformClick()
        ' Single throws unless the frame holds exactly one Player.
        Return host.winFrame.Controls.OfType(Of brameTor.Player).Single
    End Function

    ''' <summary>What the stand-in keeps of this kind.</summary>
    Private Shared Function Kept(ByVal kind As String) As IEnumerable(Of XElement)
        Dim store = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "LastFmLibNet", "store.xml")
        Return If(File.Exists(store), XElement.Load(store).Elements(kind), Enumerable.Empty(Of XElement))
    End Function

    Private Shared Sub Raise(ByVal target As Object, ByVal handler As String, ByVal e As EventArgs)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub AllowAccessKeepsASessionAndTheUserPictureShows()
        Dim p = Open()
        Assert.NotNull(p.picLastFMUser.Image)
        ' The key is cleared first, so a non-empty key afterwards must come from this click.
        ' MessageBoxTitle closes the box the click shows.
        settings.lf_sessionKey = ""
        AddinTests.MessageBoxTitle(Sub() Raise(p.btnLastFMAllowAccess, "OnClick", EventArgs.Empty))
        Assert.NotEqual("", settings.lf_sessionKey)
        Assert.Contains(Kept("Session"), Function(e) e.@Key = settings.lf_sessionKey)
    End Sub

    <Fact>
    Public Sub TheTwelveViewsFillTheInfoListAndAnEntryOpensItsPage()
        Dim p = Open()
        p.txtIDArtist.Text = "Demo Artist"
        p.txtIDTitle.Text = "First Song"
        ' Runs the Player's private scrobblerHS with the ID boxes set to the demo track.
        p.GetType().GetMethod("scrobblerHS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p, Nothing)
        For Each view As Node In p.treeLastFM.Nodes
            ' Both lists are cleared before each view, so the count reflects this view alone. The
            ' mLastFM2 view fills the play list; every other view fills the info list.
            p.lfInfo.Nodes.Clear()
            p.lView.Nodes.Clear()
            p.treeLastFM.SelectedNode = view
            Raise(p.treeLastFM, "OnClick", EventArgs.Empty)
            Assert.True(If(view.Name = "mLastFM2", p.lView, p.lfInfo).Nodes.Count > 0, view.Text)
        Next
        p.treeLastFM.SelectedNode = p.treeLastFM.Nodes.Cast(Of Node).Single(Function(n) n.Name = "mLastFM5")
        Raise(p.treeLastFM, "OnClick", EventArgs.Empty)
        Dim entry = p.lfInfo.Nodes(0)
        Assert.Equal("Demo Artist", entry.Text)
        p.lfInfo.SelectedNode = entry
        Raise(p.lfInfo, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(entry, MouseButtons.Left, 2, 0, 0))
        Assert.Same(p.tabBrowser, p.tabPlayGrid.SelectedTab)
        ' The mLastFM5 entry's Tag holds a page address, and the downloaded page must name the
        ' artist.
        Assert.Contains("Demo Artist", New Net.WebClient().DownloadString(CStr(entry.Tag)))
    End Sub

    ''' <summary>Four seconds of tone by the demo artist, with this title.</summary>
    Private Function Make(ByVal title As String) As String
        Dim f = Path.Combine(dir, title & ".mp3")
        ' There is no -y, so the file must not exist yet. The per-test folder and the titles keep
        ' each name new within a test.
        AddinTests.Run("ffmpeg", "-v error -f lavfi -i sine=duration=4 -metadata title=""" & title & """ -metadata artist=""Demo Artist"" -metadata album=""Demo Album"" """ & f & """")
        Return f
    End Function

    ''' <summary>Lets the window work until done says so (at most 15 s).</summary>
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 15)
        ' Polls every 50 ms while pumping messages, and returns silently on timeout, so the next
        ' assertion reports the failure. WaitFor(False, 1) is a plain one-second pause.
        Dim clock = Stopwatch.StartNew()
        Do Until done() OrElse clock.Elapsed.TotalSeconds > seconds
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    <Fact>
    Public Sub PlayingSendsNowPlayingAndAScrobbleAndLoveAndPlaylistAddReachTheStore()
        ' A new title each run, because the store keeps records from earlier runs and an old one
        ' must not match.
        Dim title = "Song " & Guid.NewGuid.ToString("N")
        Dim file = Make(title)
        settings.Scrobble = True
        settings.ScrobblerPercent = 50
        Dim p = Open()
        AddinTests.MessageBoxTitle(Sub() Raise(p.btnLastFMAllowAccess, "OnClick", EventArgs.Empty))
        p.LoadFileToList(file)
        ' LoadFileToList appends, so the new track is the last node.
        Dim track = p.lView.Nodes(p.lView.Nodes.Count - 1)
        p.lView.SelectedNode = track
        Raise(p.lView, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(track, MouseButtons.Left, 2, 0, 0))
        WaitFor(Function() Kept("NowPlaying").Any(Function(e) e.@Title = title))
        Assert.Contains(Kept("NowPlaying"), Function(e) e.@User = "Demo User" AndAlso e.@Title = title)
        WaitFor(Function() Kept("Scrobble").Any(Function(e) e.@Title = title))
        p.StopPlayer()
        Assert.Contains(Kept("Scrobble"), Function(e) e.@User = "Demo User" AndAlso e.@Artist = "Demo Artist" AndAlso e.@Title = title)
        ' The info list must then show the scrobbled track first, as "artist//title".
        p.loadLastLastPlayed("")
        Assert.Equal("Demo Artist//" & title, p.lfInfo.Nodes(0).Text)
        p.btnLastFM_Love.PerformClick()
        p.btnLastFM_addToPlaylist.PerformClick()
        WaitFor(Function() Kept("Love").Any(Function(e) e.@Title = title) AndAlso Kept("Playlist").Any(Function(e) e.@Title = title))
        ' Love must carry the session key that Allow Access stored above.
        Assert.Contains(Kept("Love"), Function(e) e.@Artist = "Demo Artist" AndAlso e.@Title = title AndAlso e.@Session = settings.lf_sessionKey)
        Assert.Contains(Kept("Playlist"), Function(e) e.@Artist = "Demo Artist" AndAlso e.@File = file)
    End Sub

    <Fact>
    Public Sub CoverArtistInfoTagsSimilarArtistsAndDownloadOfARadioTrack()
        settings.ShowArtistInfo = True
        settings.NoOnlineContent = False
        settings.lf_getlfmtags = True
        Dim file = Make("First Song")
        Dim p = Open()
        p.LoadFileToList(file)
        Dim track = p.lView.Nodes(p.lView.Nodes.Count - 1)
        p.lView.SelectedNode = track
        ' The cover button must embed exactly one picture in the file's tag.
        p.btnLastFM_Cover.PerformClick()
        Assert.Single(TaggerTests.Read(file).Pictures)
        Raise(p.lView, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(track, MouseButtons.Left, 1, 0, 0))
        ' Waits for both the artist info and the ID title, so the info belongs to this track.
        WaitFor(Function() p.txtArtistInfo.Text <> "" AndAlso p.txtIDTitle.Text = "First Song")
        Assert.StartsWith("Demo Artist is", p.txtArtistInfo.Text)
        p.lfInfo.Nodes.Clear()
        Raise(p.lView, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(track, MouseButtons.Left, 2, 0, 0))
        WaitFor(Function() p.lfInfo.Nodes.Count > 0)
        p.StopPlayer()
        Assert.Equal({"rock", "demo"}, p.lfInfo.Nodes.Cast(Of Node).Select(Function(n) n.Text))
        Raise(p.btnSimular, "OnClick", EventArgs.Empty)
        Dim radio = p.lView.Nodes(0)
        ' Similar artists puts a web row first in the play list, with artist, title and album in
        ' cells 2 to 4.
        Assert.Equal({"Other Artist", "Other Song", "Other Album"}, {radio.Cells(2).Text, radio.Cells(3).Text, radio.Cells(4).Text})
        ' A click on the web row fills the ID boxes from its cells; the click's tag reader has its turn.
        p.lView.SelectedNode = radio
        Raise(p.lView, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(radio, MouseButtons.Left, 1, 0, 0))
        WaitFor(Function() False, 1)
        ' The download is saved as "title - artist - album.mp3" in Documents. It is deleted first,
        ' so a readable title proves a new download, and deleted again at the end.
        Dim saved = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "PelraVexTranscoder", "Downloads", "Other Song - Other Artist - Other Album.mp3")
        If IO.File.Exists(saved) Then IO.File.Delete(saved)
        Raise(p.btnDownload, "OnClick", EventArgs.Empty)
        WaitFor(Function() TaggerTests.Read(saved).Title <> "")
        Dim tag = TaggerTests.Read(saved)
        Assert.Equal({"Other Song", "Other Artist", "Other Album"}, {tag.Title, tag.FirstPerformer, tag.Album})
        IO.File.Delete(saved)
    End Sub

End Class
