Imports System.Reflection
Imports System.Data.SQLite
Imports DevComponents.AdvTree

''' <summary>
''' The Renamer plug-in (priviRa) on tagged files that ffmpeg makes in a temp folder.
''' </summary>
Public Class RenamerTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own unique temp folder, created in the constructor and deleted
    ''' in Dispose.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "renamer" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' This list collects every window a test opens, so Dispose can free them.
    ''' </summary>
    Private ReadOnly forms As New List(Of Form)
    ''' <summary>
    ''' The Player's database folder lies under My Documents. Sql and Dispose both use it.
    ''' </summary>
    Private Shared ReadOnly dbPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "PelraVexTranscoder")

    Public Sub New()
        Directory.CreateDirectory(dir)
    End Sub

    ''' <summary>
    ''' The windows are disposed first. Then the database rows that point into the temp folder are
    ''' deleted, with files matched by Path and Playlist by FullName prefix, and finally the folder
    ''' itself goes.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In forms
            f.Dispose()
        Next
        Sql("Delete from files where Path = ?", dir)
        Sql("Delete from Playlist where FullName like ?", dir & "%")
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>An mp3 of one second with the given tags ("artist=A", ...).</summary>
    Private Function MakeFile(ByVal name As String, ByVal ParamArray tags() As String) As String
        Dim file = Path.Combine(dir, name)
        ' ffmpeg gets a one-second sine from the lavfi source. Each tag becomes a quoted -metadata
        ' "key=value" argument, and the output format follows the file extension.
        Dim args = "-v quiet -f lavfi -i sine=duration=1 " & String.Join(" ", tags.Select(Function(t) "-metadata """ & t & """")) & " """ & file & """"
        ' WaitForExit makes sure the file is complete before its path is returned. ffmpeg must be
        ' on the PATH.
        Process.Start(New ProcessStartInfo("ffmpeg", args) With {.UseShellExecute = False}).WaitForExit()
        Return file
    End Function

    ''' <summary>Runs SQL with ? parameters on the Player's database, whose tables modSQL makes.</summary>
    Friend Shared Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As DataTable
        ' The scalar query goes through modSQL first, so its tables exist before the direct
        ' connection uses them.
        priviRa.modSQL.ExecuteScalar("Select count(*) from files", dbPath)
        Using c As New SQLiteConnection("Data Source=" & Path.Combine(dbPath, "mygxdb.s3db"))
            c.Open()
            Dim cmd As New SQLiteCommand(text, c)
            For Each v In values
                ' The ? placeholders are positional, so the values bind in the order they are
                ' given.
                cmd.Parameters.Add(New SQLiteParameter With {.Value = v})
            Next
            Dim dt As New DataTable
            ' Load reads every row. Insert and delete statements leave the table empty.
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Using
    End Function

    ''' <summary>The Renamer as gallera's LoadForm opens it: the plug-in's dll and form, inside a window.</summary>
    Private Function OpenInHost() As priviRa.Renamer
        Dim host = gallera.My.MyProject.Forms.gxATB
        host.Show()
        ' First throws if no loaded plugin has the button text Renamer.
        Dim i = Enumerable.Range(0, host.lstPlugins.Items.Count).First(Function(n) host.GetPluginValue("ButtonText", n) = "Renamer")
        Dim pDll = host.GetPluginValue("dll", i)
        Dim asm = Assembly.LoadFrom(Path.Combine(gallera.My.Application.Info.DirectoryPath, pDll))
        ' The dll name without ".dll" serves as the namespace: a dll "A.dll" with Form "F" gives
        ' type "A.F".
        Dim f = CType(Activator.CreateInstance(asm.GetModule(pDll).GetType(Replace(pDll, ".dll", "") & "." & host.GetPluginValue("Form", i))), Form)
        ' A form can only be added as a child control once TopLevel is False. WinForms rejects a
        ' top-level control.
        f.TopLevel = False
        f.Visible = True
        ' A plain 1000x700 form holds the plugin's form, and it is tracked in forms so Dispose
        ' frees it.
        Dim frame As New Form With {.Size = New Size(1000, 700)}
        frame.Controls.Add(f)
        frame.Show()
        forms.Add(frame)
        Application.DoEvents()
        Return CType(f, priviRa.Renamer)
    End Function

    Private Function Open(ByVal ParamArray files() As String) As priviRa.Renamer
        Dim f As New priviRa.Renamer
        f.Show()
        forms.Add(f)
        For Each file In files
            ' Each path is added to the file list through the form's own loading method.
            f.LoadFileToList(file)
        Next
        Return f
    End Function

    Private Shared Sub SelectFile(ByVal f As priviRa.Renamer, ByVal index As Integer)
        f.lView.SelectedNode = f.lView.Nodes(index)
        ' SelectNode is called after setting the node so the form fills its fields from that file
        ' before the tests read them.
        f.SelectNode()
    End Sub

    Private Shared Function Rules(ByVal list As AdvTree) As IEnumerable(Of String)
        ' Each rule reads as its before text joined to its after text: "_" with " " gives "_ ".
        Return list.Nodes.Cast(Of Node).Select(Function(n) n.Text & n.Cells(1).Text).ToList()
    End Function

    Private Shared Sub AddRule(ByVal list As AdvTree, ByVal before As String, ByVal after As String)
        ' The before text also goes into Tag, and the after text goes into the second cell.
        list.Nodes.Add(New Node With {.Text = before, .Tag = before})
        list.Nodes(list.Nodes.Count - 1).Cells.Add(New Cell(after))
    End Sub

    ''' <summary>A click on the control, also where it is on a tab page not shown.</summary>
    Friend Shared Sub Click(ByVal c As Control)
        ' Invoking OnClick raises Click directly. Button.PerformClick does nothing when the button
        ' cannot be selected, as on a hidden tab page.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks the button and answers each input box it opens with the next answer.</summary>
    Private Shared Sub ClickAnswering(ByVal button As Button, ByVal ParamArray answers() As String)
        ' The WinForms timer ticks on the UI thread while the input box's modal loop runs. Each
        ' tick fills the first TextBox of the newest form that has an AcceptButton and accepts it,
        ' until the answers run out. Using disposes the timer once the click returns.
        Dim queue As New Queue(Of String)(answers)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.AcceptButton IsNot Nothing)
                                   If box Is Nothing OrElse queue.Count = 0 Then Return
                                   box.Controls.OfType(Of TextBox).First().Text = queue.Dequeue()
                                   box.AcceptButton.PerformClick()
                               End Sub
            t.Start()
            Click(button)
        End Using
    End Sub

    <Fact>
    Public Sub BrowsingListsTheFilesAndShowsTagsAndTheNewName()
        ' ffmpeg writes no comment frame that the tag library reads, so the comment is set through it.
        Dim tag As New GenericTag(MakeFile("a.mp3", "artist=Band", "album=Disc", "title=Song: One", "track=7", "date=2001", "genre=Rock"))
        tag.ReadFromTag()
        tag.Comment = "c"
        tag.SaveToTag()
        File.WriteAllText(Path.Combine(dir, "notes.txt"), "")
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        Directory.CreateDirectory(Path.Combine(dir, ".hidden"))
        Dim f = OpenInHost()
        f.cmbTrackFormat.SelectedIndex = 2
        f.optOnlyUp.Checked = True
        f.lvReplace2.Nodes.Clear()
        ' With track format 2, upper case and no replace rules, this pattern traces to
        ' 007-BAND-DISC-2001-SONG  ONE-C-ROCK: track, artist, album, year, title, comment, genre.
        ' The colon of the title ends up as a space.
        f.txtSettings2.Text = "%n-%i-%a-%y-%t-%c-%g"

        ' Opening the drive and the folders down to the temp folder, then clicking it.
        Dim node As Node = f.sysTree.Nodes.Cast(Of Node).First(Function(n) n.Text = "/")
        ' Splitting the Unix path on "/" leaves an empty first part, which Skip drops. The tree is
        ' then walked from its "/" root one folder at a time.
        For Each part In dir.Split("/"c).Skip(1)
            node.Expand()
            node = node.Nodes.Cast(Of Node).First(Function(n) n.Text = part)
        Next
        ' Hidden folders are left out.
        node.Expand()
        ' Only "sub" may appear: the hidden folder is left out and files are not shown in the
        ' tree.
        Assert.Equal({"sub"}, node.Nodes.Cast(Of Node).Select(Function(n) n.Text))
        f.sysTree.SelectedNode = node
        Click(f.sysTree)

        ' notes.txt is in the folder but must not be listed, so only the mp3 shows.
        Assert.Equal({Path.Combine(dir, "a.mp3")}, f.lView.Nodes.Cast(Of Node).Select(Function(n) CStr(n.Tag)))
        Assert.Equal({"Band", "Disc", "Song: One", "7", "2001"}, {f.txtIDArtist.Text, f.txtIDAlbum.Text, f.txtIDTitle.Text, f.txtIDTrack.Text, f.txtIDYear.Text})
        Assert.Equal(Path.Combine(dir, "007-BAND-DISC-2001-SONG  ONE-C-ROCK.mp3"), f.txtNewFilename.Text)

        ' A replace rule of this tab, lower case and the one-digit track format.
        AddRule(f.lvReplace2, " ", "_")
        f.optOnlyLow.Checked = True
        f.cmbTrackFormat.SelectedIndex = 0
        f.txtSettings2.Text = "%n %t"
        ' Format 0 gives "7" and lower case gives "7 song  one". The rule " " to "_" then yields
        ' 7_song__one.
        Assert.Equal(Path.Combine(dir, "7_song__one.mp3"), f.txtNewFilename.Text)
        ' A rule that drops its character.
        AddRule(f.lvReplace2, "_", "")
        f.txtSettings2.Text = "%t %n"
        ' The rules apply in order: "song  one 7" becomes "song__one_7", and the second rule
        ' removes every "_", leaving songone7.
        Assert.Equal(Path.Combine(dir, "songone7.mp3"), f.txtNewFilename.Text)
    End Sub

    <Fact>
    Public Sub StartPreviewsInTestModeThenRenamesAndUpdatesThePlayerDb()
        Dim old = MakeFile("x.mp3", "artist=Band", "title=Song", "track=2")
        ' Track format 1 gives the two-digit "02".
        Dim renamed = Path.Combine(dir, "02 - Band - Song.mp3")
        ' The Player's row of the file and its playlist entry.
        Sql("Insert into files (FullName, ShortName, Path) values (?, 'x.mp3', ?)", old, dir)
        Sql("Insert into Playlist values (?)", old)
        Dim f = Open(old)
        f.cmbTrackFormat.SelectedIndex = 1
        f.optOnlyFirst.Checked = True
        f.lvReplace2.Nodes.Clear()
        f.txtSettings2.Text = "%n - %i - %t"
        SelectFile(f, 0)
        f.chkUpdateDatabase.Checked = True
        f.chkRename.Checked = True
        ' With chkRename checked, the click only previews: the new name is shown and the old file
        ' stays.
        Click(f.btnOK2)
        Assert.Equal(renamed, f.txtNewFilename.Text)
        Assert.True(File.Exists(old))

        f.chkRename.Checked = False
        ' Unchecked, the same click moves the file and updates the list node's Tag, the files row
        ' and the Playlist entry.
        Click(f.btnOK2)
        Assert.False(File.Exists(old))
        Assert.True(File.Exists(renamed))
        Assert.Equal(renamed, f.lView.Nodes(0).Tag)
        Assert.Equal({renamed, "02 - Band - Song.mp3", dir}, Sql("Select FullName, ShortName, Path from files where Path = ?", dir).Rows(0).ItemArray)
        Assert.Equal(renamed, Sql("Select FullName from Playlist where FullName like ?", dir & "%").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub FilenameToTagWritesTheNamePartsIntoTheTags()
        Dim file = MakeFile("04 - the_band - disc - my song - 1999.mp3", "title=Old")
        Dim f = Open(file)
        f.lvReplace.Nodes.Clear()
        ' "(Space)" as the after text writes a space, so "the_band" turns into "the band", and
        ' optFirst then capitalizes each word.
        AddRule(f.lvReplace, "_", "(Space)")
        Click(f.optFirst)
        f.txtSetting.Text = "%n - %i - %a - %t - %y"
        SelectFile(f, 0)
        ' The Sample box shows what will be written.
        Assert.Equal({"04", "The Band", "Disc", "My Song", "1999"}, {f.lblTrack.Text, f.lblArtist.Text, f.lblAlbum.Text, f.lblTitle.Text, f.lblYear.Text})

        Click(f.btnOK)
        Dim tag As New GenericTag(file)
        tag.ReadFromTag()
        Assert.Equal({"4", "The Band", "Disc", "My Song", "1999"}, {CStr(tag.Track), tag.FirstPerformer, tag.Album, tag.Title, CStr(tag.Year)})
    End Sub

    <Fact>
    Public Sub ReplaceRulesAndSettingsSurviveARestart()
        Dim f = Open()
        ' The default rules, stored as one-character pairs.
        Assert.Equal({"$-"}, Rules(f.lvReplace))
        f.lvReplace.Nodes.Clear()
        f.lvReplace2.Nodes.Clear()
        AddRule(f.lvReplace, "a", "b")
        AddRule(f.lvReplace2, "x", "y")
        ' Each add asks for the before text and then the after text. "(Empty)" is stored as typed.
        ClickAnswering(f.btnAdd, "_", " ")
        ClickAnswering(f.btnAdd, "-", "(Empty)")
        ClickAnswering(f.btnAdd2, " ", "_")
        ' Removing the first node of each list drops the hand-added "a" and "x" rules, so only the
        ' prompted rules remain.
        f.lvReplace.SelectedNode = f.lvReplace.Nodes(0)
        Click(f.btnRemove)
        f.lvReplace2.SelectedNode = f.lvReplace2.Nodes(0)
        Click(f.btnRemove2)
        Click(f.optUp)
        f.optOnlyLow.Checked = True
        f.cmbTrackFormat.SelectedIndex = 2
        f.txtSetting.Text = "%t - %n"
        f.txtSettings2.Text = "%n %t"
        ' No real focus change happens here, so LostFocus is raised directly. The box's pattern is
        ' expected to be stored at that point.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtSettings2, {EventArgs.Empty})

        ' Reload discards the in-memory values, so the second Renamer sees only what was saved.
        priviRa.My.MySettings.Default.Reload()
        Dim g = Open()
        Assert.Equal({"_ ", "-(Empty)"}, Rules(g.lvReplace))
        Assert.Equal({" _"}, Rules(g.lvReplace2))
        Assert.True(g.optUp.Checked)
        Assert.True(g.optOnlyLow.Checked)
        Assert.Equal("### (001, 002, 003, ... 011, 012)", g.cmbTrackFormat.Text)
        Assert.Equal("%t - %n", g.txtSetting.Text)
        Assert.Equal("%n %t", g.txtSettings2.Text)
    End Sub

    <Fact>
    Public Sub CreateWinInstanceOpensTheRenamerWithTheFiles()
        Dim files = {MakeFile("1.mp3"), MakeFile("2.ogg")}
        Dim plugin As New priviRa.myPlugin
        ' notes.txt is passed too, but only the two audio files are expected in the list.
        plugin.CreateWinInstance(files.Concat({Path.Combine(dir, "notes.txt")}).ToList())
        Dim f = Application.OpenForms.OfType(Of priviRa.Renamer).Last()
        forms.Add(f)
        Assert.True(f.Visible)
        Assert.Equal(files, f.lView.Nodes.Cast(Of Node).Select(Function(n) CStr(n.Tag)))
    End Sub

End Class
