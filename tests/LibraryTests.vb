Imports System.Reflection
Imports DevComponents.AdvTree

''' <summary>
''' The Player's media library (brameTor) on its SQLite database, in a gallera window of its own,
''' on files ffmpeg makes in a temp folder; each test deletes its rows.
''' </summary>
Public Class LibraryTests
    Implements IDisposable

    ''' <summary>
    ''' Every file the tests make lies under this unique folder, so Dispose can remove all their
    ''' database rows with one "Path like dir%" pattern and then delete the folder.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "library" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Eight hex characters appended to tag values and playlist names, so each test finds its own
    ''' nodes and rows among others in the shared database, and Dispose deletes the playlists by
    ''' this suffix.
    ''' </summary>
    Private ReadOnly key As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly hosts As New List(Of Form)

    Public Sub New()
        Directory.CreateDirectory(dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a snapshot of the open DynamicPlaylist windows before any is disposed,
        ' since disposing a form changes Application.OpenForms during the loop; the windows go
        ' before the rows and the folder are deleted.
        For Each f In hosts.Concat(Application.OpenForms.OfType(Of brameTor.DynamicPlaylist).ToList())
            f.Dispose()
        Next
        RenamerTests.Sql("Delete from files where Path like ?", dir & "%")
        RenamerTests.Sql("Delete from Playlist where FullName like ?", dir & "%")
        ' The leading "%" matches any playlist name that ends with this test's key.
        RenamerTests.Sql("Delete from CustomPlaylist where Name like ?", "%" & key)
        ' A recursive delete, because Make creates nested folders such as sub/deeper.
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>An mp3 of one second with the given tags ("artist=A", ...).</summary>
    Private Function Make(ByVal name As String, ByVal ParamArray tags() As String) As String
        Dim file = Path.Combine(dir, name)
        ' Creates the subfolders in names like "sub/deeper/e.mp3" before ffmpeg writes there.
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' Each tag becomes its own quoted option, e.g. Make("a.mp3", "artist=Band") runs ffmpeg
        ' with -metadata "artist=Band" and "<dir>/a.mp3"; the file extension selects the output
        ' format.
        AddinTests.Run("ffmpeg", "-v quiet -f lavfi -i sine=duration=1 " & String.Join(" ", tags.Select(Function(t) "-metadata """ & t & """")) & " """ & file & """")
        Return file
    End Function

    ''' <summary>The Player as gallera's toolbar button opens it, in a gallera window of its own.</summary>
    Private Function Open() As brameTor.Player
        Dim host As New gallera.host.gxATB
        hosts.Add(host)
        host.Show()
        ' The click places a Player in the host's frame; Single fails if there is none or more
        ' than one.
        host.mToolbar.Items("Player").PerformClick()
        Return host.winFrame.Controls.OfType(Of brameTor.Player).Single
    End Function

    ''' <summary>Files with their rows in the Player's database (the rows the library's add would make).</summary>
    Private Function InDB(ByVal p As brameTor.Player, ByVal ParamArray files() As String) As String()
        For Each f In files
            ' The add uses the player's current dbPath, so once a test changes p.dbPath, rows go
            ' to that other database.
            Call New brameTor.cAddFileToDB With {.dbPath = p.dbPath}.AddFileToDB(New FileInfo(f))
        Next
        Return files
    End Function

    Private Function Rows(ByVal column As String) As Dictionary(Of String, Object)
        ' Maps FullName to one column for every row under dir; ToDictionary throws if a file has
        ' two rows, and the column name is pasted into the SQL.
        Return RenamerTests.Sql("Select FullName, " & column & " from files where Path like ?", dir & "%").Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r(0)), Function(r) r(1))
    End Function

    Private Shared Function Value(ByVal file As Object, ByVal column As String) As String
        ' Rows(0) throws when the file has no row, so a missing row fails the test at this call.
        Return RenamerTests.Sql("Select " & column & " from files where FullName = ?", file).Rows(0)(0).ToString
    End Function

    ''' <summary>Runs action; each window it opens modally gets the next answer: the button of that text is
    ''' clicked, after a file dialog's name box took the text before "|". Returns the messages shown.</summary>
    Private Shared Function Answering(ByVal action As Action, ByVal ParamArray answers() As String) As List(Of String)
        ' Answers are used in the order the windows open.
        Dim queue As New Queue(Of String)(answers)
        Dim texts As New List(Of String)
        Dim done As New HashSet(Of Form)
        ' The WinForms timer also ticks inside the message loop of a modal window, so it can
        ' answer windows that action is blocked on.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' The newest modal window not yet answered; done keeps a window
                                   ' that is still closing from taking a second answer.
                                   Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal And Not done.Contains(f))
                                   ' No window yet, or no answer left: the next tick tries again.
                                   If box Is Nothing OrElse queue.Count = 0 Then Return
                                   done.Add(box)
                                   Dim answer = queue.Dequeue().Split("|"c)
                                   ' Windows without the private msgbox_text field add Nothing, so
                                   ' the list keeps one entry per answered window.
                                   texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(box)))
                                   ' """a.mp3"" ""b.mp3""|Open" splits in two: the quoted names go
                                   ' into the dialog's editable name combo, then "Open" is
                                   ' clicked; an answer without "|" is only a button text.
                                   If answer.Length = 2 Then box.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer(0)
                                   box.Controls.OfType(Of Button).First(Function(b) b.Text = answer.Last).PerformClick()
                               End Sub
            t.Start()
            action()
        End Using
        ' Fails if fewer windows opened than answers were given.
        Assert.Empty(queue)
        Return texts
    End Function

    Private Shared Sub Raise(ByVal tree As AdvTree, ByVal handler As String, ByVal node As Node, Optional ByVal x As Integer = 0)
        ' Selected first, so the handler finds the node selected as after a real click.
        tree.SelectedNode = node
        ' The protected TreeView handler is called through reflection on the tree; x offsets the
        ' click horizontally within the row (the rating bar), and y is the row's own top.
        GetType(TreeView).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, x, node.Bounds.Y)})
    End Sub

    ''' <summary>A double-click on the node of the database tree under root whose text is text.</summary>
    Private Shared Sub Open(ByVal p As brameTor.Player, ByVal root As String, ByVal text As String)
        Dim parent = p.tvDB.Nodes.Cast(Of Node).First(Function(n) n.Name = root)
        ' The root is double-clicked before its children are searched; First throws if no child
        ' has the text.
        Raise(p.tvDB, "OnNodeMouseDoubleClick", parent)
        Raise(p.tvDB, "OnNodeMouseDoubleClick", parent.Nodes.Cast(Of Node).First(Function(n) n.Text = text))
    End Sub

    Private Shared Function Grid(ByVal p As brameTor.Player) As List(Of String)
        ' Each row's Tag holds the file's full path.
        Return CType(p.lView, TreeView).Nodes.Cast(Of TreeNode).Select(Function(n) CStr(n.Tag)).ToList()
    End Function

    Private Shared Sub SelectRows(ByVal p As brameTor.Player, ByVal ParamArray files() As String)
        ' Cleared first, so only the given files end selected; files that are not in the grid are
        ' skipped.
        p.lView.SelectedNodes.Clear()
        For Each n In p.lView.Nodes.Cast(Of Node).Where(Function(x) files.Contains(CStr(x.Tag)))
            p.lView.SelectedNodes.Add(n)
        Next
    End Sub

    <Fact>
    Public Sub AddFilesFolderAndGridFileThenDeleteCleanInfoAndDeleteAll()
        gallera.My.Settings.Hight = "0" ' the host's starting size: the bar's last buttons are in its chevron
        Dim p = Open()
        ' With the starting size, both buttons sit in the overflow, so the clicks below reach
        ' buttons that are not visible on the bar.
        Assert.Equal({ToolStripItemPlacement.Overflow, ToolStripItemPlacement.Overflow}, {p.tbtnCleanDB.Placement, p.btnDBInfo.Placement})
        ' c and e lie in nested subfolders to check that the folder add goes down the tree, and d
        ' is added from the grid's menu.
        Dim a = Make("a.mp3", "title=A" & key, "artist=Band"), b = Make("b.mp3"), c = Make("sub/c.mp3"), e = Make("sub/deeper/e.mp3"), d = Make("grid/d.mp3")
        ' A file that is not audio in the added folder; the count of five below shows it got no
        ' row.
        File.WriteAllText(Path.Combine(dir, "sub", "notes.txt"), "")
        p.oFile.InitialDirectory = dir
        ' The file dialog gets two quoted names at once.
        Answering(AddressOf p.btnAddFiles.PerformClick, """a.mp3"" ""b.mp3""|Open")
        p.oFolder.SelectedPath = Path.Combine(dir, "sub")
        ' The folder dialog takes OK, then a following question takes Yes.
        Answering(AddressOf p.tbtnAddDirtoDB.PerformClick, "OK", "Yes")
        p.LoadFileToList(d)
        SelectRows(p, d)
        p.AddFileToDBToolStripMenuItem.PerformClick()
        ' The rows may appear after the clicks return, so this polls for up to 50 × 100 ms = 5 s.
        For i = 1 To 50
            If Rows("Title").Count = 5 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Sorted by full path, "grid/d.mp3" comes before "sub/c.mp3", hence the order a, b, d, c,
        ' e.
        Assert.Equal({a, b, d, c, e}, Rows("Title").Keys.OrderBy(Function(f) f))
        ' Duration is 1 because Make writes a one-second tone.
        Assert.Equal({"A" & key, "Band", "1"}, RenamerTests.Sql("Select Title, Artist, Duration from files where FullName = ?", a).Rows(0).ItemArray.Select(Function(v) CStr(v)))

        ' Only d is still selected, so the delete removes d; b's row is then removed by the clean
        ' step because its file is gone, leaving a, c and e.
        Answering(AddressOf p.tbtnDeleteDB.PerformClick, "Yes")
        File.Delete(b)
        p.tbtnCleanDB.PerformClick()
        Assert.Equal({a, c, e}, Rows("Title").Keys.OrderBy(Function(f) f))

        ' Database info and delete all on a database of its own: one hour of play and 2050 MB.
        p.dbPath = Path.Combine(dir, "db")
        ' Adds the file to the new database file under dir.
        InDB(p, a)
        ' 3600 s is the one hour and 2050 × 1024 × 1024 bytes the 2050 MB the info should report.
        priviRa.modSQL.ExecuteNonQuery("Update files set Duration = 3600, Size = 2050 * 1024 * 1024", p.dbPath)
        Dim info = Answering(AddressOf p.DBInfo, "OK").Single
        Assert.Contains("Files : 1" & vbLf, info)
        Assert.Contains("Playing time : 01:00 hours", info)
        Assert.Contains(vbLf & "  : 1" & vbLf, info)
        ' Format uses the current culture's grouping, e.g. "2,050" with an English culture.
        Assert.EndsWith(Format(2050, "#,##0") & " MB", info)
        ' Yes confirms the delete and OK closes the message that follows.
        Answering(AddressOf p.tbtnDeleteWholeDB.PerformClick, "Yes", "OK")
        Assert.Equal("0", priviRa.modSQL.ExecuteScalar("Select count(*) from files", p.dbPath))
    End Sub

    <Fact>
    Public Sub TreeNodesAndPlaylistsFillTheGridAndTheFiltersNarrowThem()
        Dim p = Open()
        ' one and two share the keyed artist, album and genre, so each of those nodes should list
        ' exactly these two; their track numbers run opposite to their names.
        Dim one = Make("1.mp3", "title=One", "artist=A" & key, "album=L" & key, "genre=G" & key, "date=1971", "track=2")
        Dim two = Make("2.mp3", "title=Two", "artist=A" & key, "album=L" & key, "genre=G" & key, "date=1971", "track=1")
        Dim other = Make("3.mp3", "title=Other", "artist=B" & key)
        InDB(p, one, two, other)
        ' Only one gets a rating, a mood and a very high play count, so the rating, mood and
        ' most-played lists pick it and not two.
        RenamerTests.Sql("Update files set Rating = 5, Mood = 3, PlayCount = 999999 where FullName = ?", one)
        p.tabPlayGrid.SelectedTab = p.tabBrowser
        ' A click on the database tree switches from the browser tab to the grid.
        RenamerTests.Click(p.tvDB)
        Assert.Same(p.tabPlayerGrid, p.tabPlayGrid.SelectedTab)
        For Each node In {"mArtist|A", "mAlbum|L", "mGenre|G"}
            ' "mArtist|A" gives the root mArtist and the node text "A" & key.
            Open(p, node.Split("|"c)(0), node.Split("|"c)(1) & key)
            Assert.Equal({one, two}, Grid(p).OrderBy(Function(f) f))
        Next
        Open(p, "mYear", "1971")
        ' Contains, not Equal, since other rows in the shared database may share the year.
        Assert.Contains(one, Grid(p))
        Open(p, "mRating", "5 - Excellent")
        Assert.Contains(one, Grid(p))
        Assert.DoesNotContain(two, Grid(p))
        Open(p, "mMood", "Cheerful")
        Assert.Contains(one, Grid(p))
        Assert.DoesNotContain(two, Grid(p))

        ' The playlists: the count column shows the play count.
        Open(p, "mPlaylists", "Mosted played Tracks")
        ' With 999999 plays, one heads the list and cell 6 shows that count.
        Assert.Equal({one, "999999"}, {CStr(p.lView.Nodes(0).Tag), p.lView.Nodes(0).Cells(6).Text})
        For Each list In {"Random from not played tracks", "Last added Tracks", "Random Playlist from Database", "Random Playlist from Top Tracks"}
            Open(p, "mPlaylists", list)
            Assert.NotEmpty(Grid(p))
            ' The not-played list shows 0; every other list shows the row's PlayCount from the
            ' database.
            Assert.All(p.lView.Nodes.Cast(Of Node), Sub(n) Assert.Equal(If(list.Contains("not played"), "0", Value(n.Tag, "PlayCount")), n.Cells(6).Text))
        Next
        ' After the loop the grid holds the last list, the one from top tracks, so each row must
        ' be rated above 3.
        Assert.All(p.lView.Nodes.Cast(Of Node), Sub(n) Assert.True(CInt(Value(n.Tag, "Rating")) > 3))

        Open(p, "mArtist", "A" & key)
        p.txtTrackFilter.Text = "two"
        ' The filter text "two" is lower case and still keeps the row titled "Two".
        p.btnFileFilter.PerformClick()
        Assert.Equal({two}, Grid(p))
        p.txtDBFilter.Text = "b" & key
        p.btnDBFilter.PerformClick()
        ' The Where keeps only nodes ending in key, so artists from other rows do not count.
        Assert.Equal({"B" & key}, CType(p.tvDB.Nodes(0), TreeNode).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).Where(Function(t) t.EndsWith(key)))
    End Sub

    <Fact>
    Public Sub StaticPlaylistTakesAndGivesBackTracksOfTheGridAndOtherFiles()
        Dim p = Open()
        ' loose gets no database row; it only enters the grid through LoadFileToList.
        Dim one = Make("1.mp3", "artist=A" & key), two = Make("2.mp3", "artist=A" & key), loose = Make("loose.mp3", "title=Loose")
        InDB(p, one, two)
        Open(p, "mArtist", "A" & key)
        SelectRows(p, one)
        p.mnuAddToPlaylist.PerformClick()
        SelectRows(p, two)
        ' The button adds the selection just as the menu item does.
        p.btnAddPlaylist.PerformClick()
        p.LoadFileToList(loose)
        SelectRows(p, loose)
        p.mnuAddToPlaylist.PerformClick()
        Open(p, "mPlaylists", "my Playlist")
        ' Superset, because the playlist may also hold tracks that are not this test's.
        Assert.Superset(New HashSet(Of String)(Grid(p)), New HashSet(Of String)({one, two, loose}))
        ' Cell 3 shows the title read from the tags of a file that has no database row.
        Assert.Equal("Loose", p.lView.Nodes.Cast(Of Node).First(Function(n) CStr(n.Tag) = loose).Cells(3).Text)

        SelectRows(p, one)
        p.RemoveFromPlaylistToolStripMenuItem.PerformClick()
        SelectRows(p, loose)
        p.btnRemovePlaylist.PerformClick()
        Open(p, "mPlaylists", "my Playlist")
        ' one goes by the menu item and loose by the button; only two is left among this test's
        ' files.
        Assert.Equal({two}, Grid(p).Where(Function(f) f.StartsWith(dir)))
    End Sub

    <Fact>
    Public Sub DynamicPlaylistsOfRulesAndSqlAreSavedTestedLoadedPlayedAndDeleted()
        Dim p = Open()
        Dim one = Make("1.mp3", "title=One", "artist=A" & key), two = Make("2.mp3", "title=Two", "artist=A" & key)
        InDB(p, one, two, Make("3.mp3", "artist=B" & key))
        p.tbtnUserSQL.PerformClick()
        ' Single fails unless the click opened exactly one playlist window.
        Dim d = Application.OpenForms.OfType(Of brameTor.DynamicPlaylist).Single
        d.txtPLSName.Text = "rules" & key
        d.cmbField1.Text = "Artist" : d.cmbCon1.Text = "=" : d.cmbVal1.Text = "A" & key
        ' A second rule on the date a file was added, alongside the artist rule.
        d.cmbField2.Text = "Add to Database" : d.cmbCon2.Text = ">" : d.cmbVal2.Text = "2000-01-01"
        Assert.Equal({"Add dynamic playlist."}, Answering(AddressOf d.btnSave.PerformClick, "OK"))
        ' Index 1 is the SQL tab.
        d.TabControl1.SelectedIndex = 1
        d.txtPLSName.Text = "sql" & key
        ' The query can match only two.
        d.txtSQL.Text = "Select * from files where Title = 'Two' and Artist = 'A" & key & "'"
        ' Test reports the record count and Save confirms; each message takes one OK.
        Assert.Equal({"SQL get 1 records back.", "Add dynamic playlist."}, Answering(Sub()
                                                                                           d.btnTest.PerformClick()
                                                                                           d.btnSave.PerformClick()
                                                                                       End Sub, "OK", "OK"))
        d.Close()
        p.tbtnUserSQL.PerformClick()
        ' The window is opened again so the saved rules are read back.
        d = Application.OpenForms.OfType(Of brameTor.DynamicPlaylist).Single
        d.cmbExistingPLS.Text = "rules" & key
        d.btnLoadPLS.PerformClick()
        Assert.Equal({"Artist", "=", "A" & key, "Add to Database"}, {d.cmbField1.Text, d.cmbCon1.Text, d.cmbVal1.Text, d.cmbField2.Text})
        d.Close()

        ' Refreshes the tree so that its custom playlist node lists the new names.
        p.tbtnRefreshDB.PerformClick()
        Open(p, "mCPlaylist", "sql" & key)
        Assert.Equal({two}, Grid(p))
        Open(p, "mCPlaylist", "rules" & key)
        Assert.Equal({one, two}, Grid(p).OrderBy(Function(f) f))
        ' Played as a list: the second track follows the first.
        Raise(p.lView, "OnNodeMouseDoubleClick", p.lView.Nodes(0))
        ' The first line of the label is the title.
        Dim first = p.lblTrackInfo.Text
        p.PlayNext()
        ' Sorted, since either track may come first in the grid.
        Assert.Equal({"One", "Two"}, {first, p.lblTrackInfo.Text}.Select(Function(t) t.Split(ChrW(10))(0)).OrderBy(Function(t) t))
        p.StopPlayer()

        ' The selected playlist, the one played, is deleted.
        Answering(AddressOf p.tbtnUserSQLDelete.PerformClick, "Yes")
        ' Nodes(6) is the custom playlist root; the rules playlist, opened last, is the one
        ' deleted.
        Assert.Equal({"sql" & key}, p.tvDB.Nodes(6).Nodes.Cast(Of Node).Select(Function(n) n.Text).Where(Function(n) n.EndsWith(key)))
        Assert.Equal(1, RenamerTests.Sql("Select * from CustomPlaylist where Name like ?", "%" & key).Rows.Count)
    End Sub

    <Fact>
    Public Sub RatingBarAndRateMenuStoreTheRatingInDbAndFileMoodTheMoodAndSelectAllNone()
        Dim p = Open()
        Dim one = Make("1.mp3", "artist=A" & key), two = Make("2.mp3", "artist=A" & key), three = Make("3.mp3", "artist=B" & key)
        InDB(p, one, two, three)
        Dim style = brameTor.My.MySettings.Default.Rating
        ' The rating style is 4 only while the grid fills and builds the rows' rating bars, then
        ' the setting is restored.
        brameTor.My.MySettings.Default.Rating = 4
        Open(p, "mArtist", "A" & key)
        brameTor.My.MySettings.Default.Rating = style
        ' A click on the third image of the row's rating bar.
        Dim row = p.lView.Nodes.Cast(Of Node).First(Function(n) CStr(n.Tag) = one)
        ' 2.5 times the row height from the left lands in the middle of the third image, e.g. 40
        ' px for a height of 16, if the images are as wide as the bar is high.
        Raise(p.lView, "OnNodeMouseClick", row, row.Bounds.X + row.HostedControl.Height * 5 \ 2)
        ' The rating goes both to the database and to the file's Popularimeter frame.
        Assert.Equal({"3", "3"}, {Value(one, "Rating"), CStr(TaggerTests.Read(one).Popularimeter.Single.Rating)})

        ' Select All from the row's context menu: a right click on a selected row keeps the selection.
        CType(p.lView, TreeView).SelectedNode = row
        p.mnuSelectAll.PerformClick()
        GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p.lView, {New TreeNodeMouseClickEventArgs(row, MouseButtons.Right, 1, 0, 0)})
        ' one and two, all of artist A's rows, stay selected after the right click.
        Assert.Equal(2, p.lView.SelectedNodes.Count)
        ' The rows leave the selection when another artist's grid fills it; the one selected there is rated.
        Open(p, "mArtist", "B" & key)
        p.lView.SelectedNodes.Add(p.lView.Nodes(0))
        Dim rated As New List(Of String)
        For Each item In {p.mBtnRateBad, p.mBtnRatePoor, p.mBtnRateOK, p.mBtnRateGood, p.mBtnRateExcellent}
            item.PerformClick()
            ' Database value and tag value joined, so the first item gives "11" and the fifth
            ' "55".
            rated.Add(Value(three, "Rating") & TaggerTests.Read(three).Popularimeter.Single.Rating)
        Next
        Assert.Equal({"11", "22", "33", "44", "55"}, rated)
        ' The earlier rows were not changed by these items.
        Assert.Equal({"3", "0"}, {Value(one, "Rating"), Value(two, "Rating")})
        p.mnuCheerful.PerformClick()
        ' Only the selected row, three, gets Mood 3.
        Assert.Equal({"0", "0", "3"}, {Value(one, "Mood"), Value(two, "Mood"), Value(three, "Mood")})
        p.mnuSelectNone.PerformClick()
        Assert.Empty(p.lView.SelectedNodes)
    End Sub

    <Fact>
    Public Sub LyricsIdTagPageAndTagButtonsSaveToTheFilesAndTheDb()
        Dim p = Open()
        Dim one = Make("1.mp3", "title=One", "artist=A" & key, "track=1", "date=2001"), two = Make("2.mp3", "title=Two", "artist=A" & key)
        InDB(p, one, two)
        Open(p, "mArtist", "A" & key)
        Dim row = p.lView.Nodes.Cast(Of Node).First(Function(n) CStr(n.Tag) = one)

        ' Named "artist - title.txt", as the server serves lyrics from dir.
        File.WriteAllText(Path.Combine(dir, "A" & key & " - One.txt"), "la la")
        Dim server = WebServices.Start(New Uri(New gxLyricsWikiAPI.org.lyricwiki.LyricWiki().Url).Port, dir)
        Try
            Raise(p.lView, "OnNodeMouseClick", row)
            RenamerTests.Click(p.btnGetLyrics)
        Finally
            ' Closed in Finally so the port is released even if a click throws.
            server.Close()
        End Try
        Assert.Equal("la la", p.txtLyrics.Text)
        RenamerTests.Click(p.btnSaveLyrics)
        Assert.Equal("la la", TaggerTests.Read(one).Lyrics)

        ' The row's click read its tags into the page on a thread of its own.
        For i = 1 To 50
            ' The tag page sets this button's Tag to the path once it has read the file; DoEvents
            ' lets that result reach the UI thread, for up to 5 s.
            If CStr(p.btnIDSave.Tag) = one Then Exit For
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next
        p.txtIDTitle.Text = "Uno"
        RenamerTests.Click(p.btnIDSaveDB)
        ' Saving the title keeps the lyrics saved earlier in the file.
        Assert.Equal({"Uno", "la la", "Uno"}, {TaggerTests.Read(one).Title, TaggerTests.Read(one).Lyrics, Value(one, "Title")})

        ' Several files: artist and genre go to each of them, once.
        SelectRows(p, one, two)
        p.txtIDArtist.Text = "Z" & key
        p.txtIDGenre.Text = "Jazz"
        RenamerTests.Click(p.btnIDSave)
        ' An exact sequence, so a duplicate artist or genre would fail the test.
        Assert.Equal({"Z" & key, "Jazz"}, TaggerTests.Read(two).Performers.Concat(TaggerTests.Read(two).Genres))
        p.txtIDArtist.Text = "Y" & key
        RenamerTests.Click(p.btnIDSaveDB)
        ' The title stays "Two", since its box still holds one's title... only the fields shown
        ' change for several files.
        Assert.Equal({"Y" & key, "Jazz", "Y" & key, "Two"}, TaggerTests.Read(two).Performers.Concat(TaggerTests.Read(two).Genres).Concat({Value(two, "Artist"), Value(two, "Title")}))

        SelectRows(p, two)
        p.txtIDTitle.Text = "T"
        p.txtIDArtist.Text = "Ar"
        p.txtIDAlbum.Text = "Al"
        ' Each button writes one field to both the file and the database.
        For Each button In {p.btnTagTitle, p.btnTagArtist, p.btnTagAlbum}
            button.PerformClick()
        Next
        Dim t = TaggerTests.Read(two)
        Assert.Equal({"T", "Ar", "Al", "T", "Ar", "Al"}, {t.Title, t.FirstPerformer, t.Album, Value(two, "Title"), Value(two, "Artist"), Value(two, "Album")})
    End Sub

    <Fact>
    Public Sub TranscoderTaggerAndRenamerButtonsOpenThemWithTheSelectedFiles()
        Dim p = Open()
        Dim files = InDB(p, Make("1.mp3", "artist=A" & key), Make("2.mp3", "artist=A" & key))
        Open(p, "mArtist", "A" & key)
        SelectRows(p, files)
        p.btnIntTranscoder.PerformClick()
        ' Last is the newest window of that type; Using disposes it after the check.
        Using w = Application.OpenForms.OfType(Of dalreNo.Transcoder).Last
            ' Sorted, because the order within the window is not fixed.
            Assert.Equal(files, w.lvFiles.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(f) f))
        End Using
        p.btnIntTagger.PerformClick()
        Using w = Application.OpenForms.OfType(Of lanvaRex.Tagger).Last
            Assert.Equal(files, w.treeFile.Nodes.Cast(Of Node).Select(Function(n) CStr(n.Tag)).OrderBy(Function(f) f))
        End Using
        p.btnIntRenamer.PerformClick()
        Using w = Application.OpenForms.OfType(Of priviRa.Renamer).Last
            Assert.Equal(files, w.lView.Nodes.Cast(Of Node).Select(Function(n) CStr(n.Tag)).OrderBy(Function(f) f))
        End Using
    End Sub

End Class
