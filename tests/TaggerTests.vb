Imports DevComponents.AdvTree

''' <summary>
''' The Tagger plug-in (lanvaRex) on small files ffmpeg makes; the dialogs it opens are answered
''' with their default button. Artist and album are those of the last.fm data and cover catalogue
''' in the program folder.
''' </summary>
Public Class TaggerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own folder
    ''' under the temp path. The "N" format gives 32 hex digits with no hyphens, and Dispose deletes
    ''' the folder with everything in it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "taggertests" & Guid.NewGuid.ToString("N"))

    ''' <summary>
    ''' The 24×24 PNG is the cover that Make attaches to every mp3, which is why
    ''' SelectingAFileShowsItsTagAndSaveWritesTheFields expects a picture 24 pixels wide.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(dir)
        Using b As New Bitmap(24, 24)
            b.Save(Path.Combine(dir, "cover.png"), Imaging.ImageFormat.Png)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies OpenForms first because closing a form removes it from that collection,
        ' which would break the For Each. Taggers opened by the test are closed here, before their
        ' folder is deleted.
        For Each t In Application.OpenForms.OfType(Of lanvaRex.Tagger).ToList()
            t.Close()
        Next
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' One second of tone with a title, the demo artist and album and a year; an mp3 gets a cover.
    ''' </summary>
    Private Function Make(ByVal name As String, ByVal title As String) As String
        ' Only names ending in ".mp3" get the second input and its attached picture. The relative
        ' "cover.png" is found through WorkingDirectory, which is set to dir.
        Dim cover = If(name.EndsWith(".mp3"), "-i cover.png -map 0 -map 1 -c:v copy -disposition:v attached_pic ", "")
        ' The output name is relative as well, so ffmpeg writes it into dir, which is the path
        ' Make returns.
        Dim args = "-v error -f lavfi -i sine=duration=1 " & cover & "-metadata title=""" & title & """ -metadata artist=""Demo Artist"" " &
            "-metadata album=""Demo Album"" -metadata date=2001 " & name
        ' WaitForExit makes the caller wait until ffmpeg has finished writing the file before it
        ' reads or opens it.
        Process.Start(New ProcessStartInfo("ffmpeg", args) With {.WorkingDirectory = dir, .UseShellExecute = False}).WaitForExit()
        Return Path.Combine(dir, name)
    End Function

    ''' <summary>
    ''' A new GenericTag is built and ReadFromTag is run for each call, so assertions after a save
    ''' check a fresh read and not an earlier instance's values. The function is Friend Shared, so
    ''' other test classes can call it too.
    ''' </summary>
    Friend Shared Function Read(ByVal file As String) As GenericTag
        Dim t As New GenericTag(file)
        t.ReadFromTag()
        Return t
    End Function

    ''' <summary>
    ''' A Tagger as CreateWinInstance opens it: shown, then the files added.
    ''' </summary>
    Private Shared Function Open(ByVal ParamArray files() As String) As lanvaRex.Tagger
        Dim t As New lanvaRex.Tagger
        t.Show()
        For Each f In files
            t.AddOneFile(f)
        Next
        Return t
    End Function

    Private Shared Sub Raise(ByVal target As Object, ByVal handler As String, ByVal e As EventArgs)
        ' The named non-public instance method is called with the one EventArgs given, standing in
        ' for the user input that would raise it. It is found by name alone, so handler must name
        ' such a method on the target's type.
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Private Shared Sub Click(ByVal t As lanvaRex.Tagger, ByVal index As Integer)
        ' Nodes(index) is a top-level node of treeFile, in the order the files were added. The
        ' call is a single left click at (0, 0).
        Raise(t.treeFile, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(t.treeFile.Nodes(index), MouseButtons.Left, 1, 0, 0))
    End Sub

    ''' <summary>
    ''' Runs action while each dialog it opens is answered with its default button; gives the texts
    ''' the dialogs showed.
    ''' </summary>
    Private Shared Function Answering(ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        ' Tick runs on the UI thread. The timer still fires while action() is blocked in a
        ' dialog's ShowDialog, because the modal loop keeps pumping messages. Using disposes the
        ' timer, which stops it, once action returns.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       ' Only modal forms with an AcceptButton are answered, and
                                       ' they are answered every 200 ms. ToList takes a snapshot
                                       ' because PerformClick closes the form and changes
                                       ' OpenForms.
                                       For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.AcceptButton IsNot Nothing).ToList()
                                           Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           ' GetField gives Nothing on form types without a
                                           ' msgbox_text field, so those record their caption
                                           ' instead. For example, a box whose field holds "3
                                           ' files uptated." adds exactly that string.
                                           shown.Add(CStr(If(text Is Nothing, f.Text, text.GetValue(f))))
                                           f.AcceptButton.PerformClick()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' Application.DoEvents lets UI-thread events such as LoadCompleted run while the loop
        ' waits, checking every 20 ms. If done is still false after 10 seconds, the final
        ' Assert.True fails the test.
        Dim until = Date.Now.AddSeconds(10)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done())
    End Sub

    <Fact>
    Public Sub HostOpensTheTaggerWhoseFolderTreeListsTheSupportedFiles()
        Make("a.mp3", "A")
        Make("b.ogg", "B")
        ' c.txt and the empty "sub" folder are the non-audio entries. The asserts below expect sub
        ' in the folder tree and only the two audio files in treeFile.
        File.WriteAllText(Path.Combine(dir, "c.txt"), "")
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        ' This is the host's default form instance from My.Forms, so all tests in the run share it
        ' and it is shown only once.
        Dim host = gallera.My.MyProject.Forms.gxATB
        If Not host.Visible Then host.Show()
        Answering(Sub() host.mToolbar.Items("Tagger").PerformClick())
        Dim t = host.winFrame.Controls.OfType(Of lanvaRex.Tagger).Single()
        Dim root = Path.GetPathRoot(dir)
        ' On Windows a temp path rooted at "C:\" gives the node text "C:". On Unix the root "/"
        ' contains no backslash and stays "/".
        Dim node = t.sysTree.Nodes.Cast(Of Node).Single(Function(n) n.Text = root.Replace("\", ""))
        ' For example, "/tmp/taggertestsab12" gives {"tmp", "taggertestsab12"}. Each node is
        ' double-clicked to load its children before the next part is looked up among them.
        For Each part In dir.Substring(root.Length).Split(Path.DirectorySeparatorChar)
            Raise(t.sysTree, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0))
            node = node.Nodes.Cast(Of Node).Single(Function(n) n.Text = part)
        Next
        ' The last double-click, on the test folder itself, fills in its subfolders and lists its
        ' files in treeFile.
        Raise(t.sysTree, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0))
        Assert.Equal({"sub"}, node.Nodes.Cast(Of Node).Select(Function(n) n.Text))
        ' OrderBy is there because the test does not rely on the order in which the files are
        ' listed.
        Assert.Equal({"a.mp3", "b.ogg"}, t.treeFile.Nodes.Cast(Of Node).Select(Function(n) n.Text).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub SelectingAFileShowsItsTagAndSaveWritesTheFields()
        Dim file = Make("a.mp3", "Song")
        Dim g = Read(file)
        ' The lyrics are written through GenericTag because the ffmpeg command in Make sets no
        ' lyrics.
        g.Lyrics = "la la"
        g.SaveToTag()
        Dim t = Open(file)
        Click(t, 0)
        Assert.Equal({"Song", "Demo Artist", "Demo Album", "2001", "la la"}, {t.txtTagTitle.Text, t.txtArtist.Text, t.txtAlbum.Text, t.txtYear.Text, t.txtLyrics.Text})
        Assert.Equal(24, t.picTag.Image.Width)
        ' ffmpeg's sine source uses 44100 Hz by default, so this line is expected in the file
        ' properties.
        Assert.Contains("SampleRate: 44100 Hz", t.lblFileProperties.Text)
        t.txtTagTitle.Text = "New"
        t.txtGenre.Text = "Jazz"
        t.txtTrack.Text = "4"
        t.btnSave.PerformClick()
        g = Read(file)
        ' The artist and lyrics were not edited in the form, so equal values show that the save
        ' kept them.
        Assert.Equal({"New", "Demo Artist", "Jazz", "la la"}, {g.Title, g.FirstPerformer, g.JoinedGenres, g.Lyrics})
        Assert.Equal(4, g.Track)
    End Sub

    <Fact>
    Public Sub SelectedFilesGetFieldsCopiedTracksNumberedAndFieldsPasted()
        Dim files = {Make("1.mp3", "One"), Make("2.mp3", "Two"), Make("3.mp3", "Three")}
        Dim t = Open(files)
        Click(t, 0)
        t.btnSelectAll.PerformClick()
        Assert.Equal(3, t.treeFile.SelectedNodes.Count)
        t.txtArtist.Text = "Other"
        ' The artist typed before Button1, and the album and genre typed before Button7, are the
        ' values the loop below finds in all three files. Their titles stay their own.
        t.Button1.PerformClick()
        t.txtAlbum.Text = "Second"
        t.txtGenre.Text = "Pop"
        t.Button7.PerformClick()
        ' Track numbers follow list order: files(0) gets 1 and files(2) gets 3. The one dialog the
        ' button opens is the only text recorded.
        Assert.Equal({"3 files uptated."}, Answering(Sub() t.btnTrackAssist.PerformClick()))
        For i = 0 To 2
            Dim g = Read(files(i))
            Assert.Equal({{"One", "Two", "Three"}(i), "Other", "Second", "Pop"}, {g.Title, g.JoinedPerformers, g.Album, g.JoinedGenres})
            Assert.Equal(i + 1, g.Track)
        Next
        t.btnSelectNone.PerformClick()
        Assert.Equal(0, t.treeFile.SelectedNodes.Count)
        Click(t, 0)
        ' File 0's fields are copied, then pasted while file 2 is selected. The form then shows
        ' "One" and track "1", which are file 0's values.
        t.btnCopy.PerformClick()
        Click(t, 2)
        t.btnPaste.PerformClick()
        Assert.Equal({"One", "1"}, {t.txtTagTitle.Text, t.txtTrack.Text})
    End Sub

    <Fact>
    Public Sub SavingSeveralFilesGivesEachOneArtistAndOneGenre()
        Dim files = {Make("1.mp3", "One"), Make("2.flac", "Two")}
        Dim t = Open(files)
        Click(t, 0)
        t.btnSelectAll.PerformClick()
        t.txtGenre.Text = "Rock"
        t.btnSave.PerformClick()
        t.txtGenre.Text = "Ska"
        ' Genre Rock is saved first and Ska second over the same two files. Comparing the joined
        ' lists with one name each checks that neither save left a second artist or genre behind.
        t.Button4.PerformClick()
        For Each f In files
            Assert.Equal({"Demo Artist", "Ska"}, {Read(f).JoinedPerformers, Read(f).JoinedGenres})
        Next
    End Sub

    <Fact>
    Public Sub LastFmTagsTheAlbumInListOrderAndFillsTheBiography()
        Dim files = {Make("1.mp3", "x"), Make("2.mp3", "y"), Make("3.mp3", "z")}
        Dim t = Open(files)
        Click(t, 0)
        ' Answering clears any dialogs the button opens. The titles x, y and z are then replaced
        ' in list order by the catalogue's song titles, and each file gets a track number one
        ' above its index and the year 2001.
        Answering(Sub() t.btnTagScrobbler.PerformClick())
        For i = 0 To 2
            Dim g = Read(files(i))
            Assert.Equal({{"First Song", "Second Song", "Third Song"}(i), "Demo Album", "Demo Artist"}, {g.Title, g.Album, g.FirstPerformer})
            Assert.Equal({i + 1, 2001}, {g.Track, g.Year})
        Next
        t.btnLastFM.PerformClick()
        Assert.StartsWith("Demo Artist is", t.txtArtistInfo.Text)
    End Sub

    <Fact>
    Public Sub CoverOfTheChosenStoreOrADroppedImageIsSavedAsFrontCover()
        Dim files = {Make("1.mp3", "First Song"), Make("2.mp3", "Second Song")}
        Dim t = Open(files)
        ' The two options are applied one after the other, each with its own btnApply click,
        ' before the test returns to the first tab.
        t.TabControl1.SelectedTabIndex = 1
        t.optCover1.Checked = True
        t.btnApply.PerformClick()
        t.optWS2.Checked = True
        t.btnApply.PerformClick()
        t.TabControl1.SelectedTabIndex = 0
        t.TabControl2.SelectedTabIndex = 1
        Click(t, 0)
        t.btnCoverSearch.PerformClick()
        Assert.Equal({"4000000000022"}, t.picView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        ' The search both lists the result and leaves its image in the tmp folder under the
        ' program directory.
        Assert.True(File.Exists(Path.Combine(lanvaRex.My.MyProject.Application.Info.DirectoryPath, "tmp", "B00DEMO0DE.jpg")))
        Dim loaded = False
        ' The handler is attached before the item is selected, because selecting starts the
        ' preview load and LoadCompleted might otherwise be raised before the test listens for it.
        AddHandler t.imgPreview.LoadCompleted, Sub() loaded = True
        t.picView.Items(0).Selected = True
        WaitFor(Function() loaded)
        t.btnSelectAll.PerformClick()
        t.btnCoverSave.PerformClick()
        For Each f In files
            Dim cover = Read(f).Pictures.Single
            ' Single shows that the 24-pixel cover Make attached was replaced, not joined by a
            ' second picture, and the new cover is 64 pixels wide.
            Assert.Equal({PictureType.COVER_FRONT, 64}, {cover.Type, cover.Image.Width})
        Next
        Dim dropped = Path.Combine(dir, "dropped.png")
        Using b As New Bitmap(40, 20)
            b.Save(dropped, Imaging.ImageFormat.Png)
        End Using
        Dim data As New DataObject(DataFormats.FileDrop, {dropped})
        ' A 40×20 image dropped as a FileDrop becomes the preview. Both files are still selected,
        ' and files(1) is read back to check that it received the 40-pixel image.
        Raise(t.imgPreview, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        t.btnCoverSave.PerformClick()
        Assert.Equal(40, Read(files(1)).Pictures.Single.Image.Width)
    End Sub

    <Fact>
    Public Sub LastFmCoverButtonPreviewsTheImageTheSettingAsksFor()
        Dim t = Open(Make("1.mp3", "Second Song"))
        Click(t, 0)
        t.TabControl1.SelectedTabIndex = 1
        ' Each tuple holds the option, the expected end of ImageLocation and the expected image
        ' width: option 3 gives artist.png at 48, and options 1 and 2 give demo.png at 64.
        For Each c In {(t.optLastFMImage3, "LastFm/artist.png", 48), (t.optLastFMImage1, "LastFm/demo.png", 64), (t.optLastFMImage2, "LastFm/demo.png", 64)}
            c.Item1.Checked = True
            t.btnApply.PerformClick()
            t.btnGetLastFMCover.PerformClick()
            ' ImageLocation is set as soon as the button returns, while the image itself loads
            ' later, so the width is waited for rather than asserted at once.
            Assert.EndsWith(c.Item2, t.imgPreview.ImageLocation)
            WaitFor(Function() t.imgPreview.Image IsNot Nothing AndAlso t.imgPreview.Image.Width = c.Item3)
        Next
    End Sub

    <Fact>
    Public Sub LyricsAreFoundSavedFetchedForAllAndTranslated()
        ' The lyric files are named "artist - title", matching the tags of the files made below.
        File.WriteAllText(Path.Combine(dir, "Demo Artist - One.txt"), "I love you")
        File.WriteAllText(Path.Combine(dir, "Demo Artist - Two.txt"), "my friend")
        Dim files = {Make("1.mp3", "One"), Make("2.ogg", "Two")}
        ' The server is started on the port of the LyricWiki client's Url and given dir. Finally
        ' closes it even when an assert fails.
        Dim server = WebServices.Start(New Uri(New gxLyricsWikiAPI.org.lyricwiki.LyricWiki().Url).Port, dir)
        Try
            Dim t = Open(files)
            Click(t, 0)
            t.TabControl2.SelectedTabIndex = 2
            t.btnLyricsSearch.PerformClick()
            Assert.Equal("I love you", t.txtLyrics.Text)
            t.btnLyricsSave.PerformClick()
            Assert.Equal("I love you", Read(files(0)).Lyrics)
            Assert.Equal({"Ich liebe du"}, Answering(Sub() t.btnLyricsTranslate.PerformClick()))
            t.btnSelectAll.PerformClick()
            ' With both files selected, one button fills each file's lyrics, and the second file
            ' gets "my friend" from its own text file.
            Assert.Equal({"2 files lyrics updated."}, Answering(Sub() t.btnLyricsAll.PerformClick()))
            Assert.Equal("my friend", Read(files(1)).Lyrics)
        Finally
            server.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsAreKeptForTheNextStartAndTheTempFolderEmptiedOnClose()
        Dim settings = lanvaRex.My.MySettings.Default
        Dim t = Open()
        t.TabControl1.SelectedTabIndex = 1
        ' Each option is saved on its own. The later optWS6 click then replaces optWS1 while
        ' optCover3 remains.
        For Each o In {t.optWS1, t.optCover3}
            o.Checked = True
            t.btnSaveSettings.PerformClick()
        Next
        t.optWS6.Checked = True
        t.optLastFMImage3.Checked = True
        t.chkDeleteAfter.Checked = True
        t.chkLoadCD.Checked = True
        t.btnSaveSettings.PerformClick()
        t.Close()
        ' Reload drops the in-memory values and reads back what was saved. The new Tagger's check
        ' boxes therefore show the values saved to disk, not ones left in memory by the closed
        ' form.
        settings.Reload()
        t = Open()
        Assert.True(t.optWS6.Checked And t.optCover3.Checked And t.optLastFMImage3.Checked And t.chkDeleteAfter.Checked And t.chkLoadCD.Checked)
        Assert.Equal(3, settings.CoverSearch)
        t.TabControl1.SelectedTabIndex = 1
        t.optWS1.Checked = True
        ' Apply changes Webservice in memory to 1. The Reload after the assert shows it was not
        ' saved, since 6 comes back.
        t.btnApply.PerformClick()
        Assert.Equal(1, settings.Webservice)
        settings.Reload()
        Assert.Equal(6, settings.Webservice)
        Dim tmp = Path.Combine(lanvaRex.My.MyProject.Application.Info.DirectoryPath, "tmp")
        ' An empty file is put in tmp so that the assert after Close checks the folder was emptied
        ' when the form closed.
        File.WriteAllText(Path.Combine(tmp, "B00DEMO0US.jpg"), "")
        t.Close()
        Assert.Empty(Directory.GetFiles(tmp))
    End Sub

    <Fact>
    Public Sub CreateWinInstanceOpensATaggerListingTheFiles()
        Dim files = {Make("1.mp3", "One"), Make("2.flac", "Two")}
        ' The snapshot lets Except single out the one Tagger this call opens.
        Dim before = Application.OpenForms.OfType(Of lanvaRex.Tagger).ToList()
        Call New lanvaRex.myPlugin().CreateWinInstance(files.ToList())
        Dim t = Application.OpenForms.OfType(Of lanvaRex.Tagger).Except(before).Single()
        Assert.True(t.Visible)
        ' Each node's Tag holds the full path, in the order of the list passed in.
        Assert.Equal(files, t.treeFile.Nodes.Cast(Of Node).Select(Function(n) CStr(n.Tag)))
    End Sub

End Class
