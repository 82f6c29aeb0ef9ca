Imports System.Reflection
Imports DevComponents.AdvTree

''' <summary>
''' The Player's media library (022 brameTor) on its SQLite database, in a gallera window of its own,
''' on files ffmpeg makes in a temp folder; each test deletes its rows.
''' </summary>
Public Class LibraryTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "library" & Guid.NewGuid().ToString("N"))
    Private ReadOnly key As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly hosts As New List(Of Form)

    Public Sub New()
        Directory.CreateDirectory(dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In hosts.Concat(Application.OpenForms.OfType(Of brameTor.DynamicPlaylist).ToList())
            f.Dispose()
        Next
        RenamerTests.Sql("Delete from files where Path like ?", dir & "%")
        RenamerTests.Sql("Delete from Playlist where FullName like ?", dir & "%")
        RenamerTests.Sql("Delete from CustomPlaylist where Name like ?", "%" & key)
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>An mp3 of one second with the given tags ("artist=A", ...).</summary>
    Private Function Make(ByVal name As String, ByVal ParamArray tags() As String) As String
        Dim file = Path.Combine(dir, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        AddinTests.Run("ffmpeg", "-v quiet -f lavfi -i sine=duration=1 " & String.Join(" ", tags.Select(Function(t) "-metadata """ & t & """")) & " """ & file & """")
        Return file
    End Function

    ''' <summary>The Player as gallera's toolbar button opens it, in a gallera window of its own.</summary>
    Private Function Open() As brameTor.Player
        Dim host As New gallera.host.gxATB
        hosts.Add(host)
        host.Show()
        host.mToolbar.Items("Player").PerformClick()
        Return host.winFrame.Controls.OfType(Of brameTor.Player).Single
    End Function

    ''' <summary>Files with their rows in the Player's database (the rows the library's add would make).</summary>
    Private Function InDB(ByVal p As brameTor.Player, ByVal ParamArray files() As String) As String()
        For Each f In files
            Call New brameTor.cAddFileToDB With {.dbPath = p.dbPath}.AddFileToDB(New FileInfo(f))
        Next
        Return files
    End Function

    Private Function Rows(ByVal column As String) As Dictionary(Of String, Object)
        Return RenamerTests.Sql("Select FullName, " & column & " from files where Path like ?", dir & "%").Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r(0)), Function(r) r(1))
    End Function

    ''' <summary>Runs action; each window it opens modally gets the next answer: the button of that text is
    ''' clicked, after a file dialog's name box took the text before "|". Returns the messages shown.</summary>
    Private Shared Function Answering(ByVal action As Action, ByVal ParamArray answers() As String) As List(Of String)
        Dim queue As New Queue(Of String)(answers)
        Dim texts As New List(Of String)
        Dim done As New HashSet(Of Form)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal And Not done.Contains(f))
                                   If box Is Nothing OrElse queue.Count = 0 Then Return
                                   done.Add(box)
                                   Dim answer = queue.Dequeue().Split("|"c)
                                   texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(box)))
                                   If answer.Length = 2 Then box.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer(0)
                                   box.Controls.OfType(Of Button).First(Function(b) b.Text = answer.Last).PerformClick()
                               End Sub
            t.Start()
            action()
        End Using
        Assert.Empty(queue)
        Return texts
    End Function

    Private Shared Sub Raise(ByVal tree As AdvTree, ByVal handler As String, ByVal node As Node)
        tree.SelectedNode = node
        GetType(TreeView).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
    End Sub

    ''' <summary>A double-click on the node of the database tree under root whose text is text.</summary>
    Private Shared Sub Open(ByVal p As brameTor.Player, ByVal root As String, ByVal text As String)
        Dim parent = p.tvDB.Nodes.Cast(Of Node).First(Function(n) n.Name = root)
        Raise(p.tvDB, "OnNodeMouseDoubleClick", parent)
        Raise(p.tvDB, "OnNodeMouseDoubleClick", parent.Nodes.Cast(Of Node).First(Function(n) n.Text = text))
    End Sub

    Private Shared Function Grid(ByVal p As brameTor.Player) As List(Of String)
        Return p.lView.Nodes.Cast(Of Node).Where(Function(n) n.Visible).Select(Function(n) CStr(n.Tag)).ToList()
    End Function

    Private Shared Sub SelectRows(ByVal p As brameTor.Player, ByVal ParamArray files() As String)
        p.lView.SelectedNodes.Clear()
        For Each n In p.lView.Nodes.Cast(Of Node).Where(Function(x) files.Contains(CStr(x.Tag)))
            p.lView.SelectedNodes.Add(n)
        Next
    End Sub

    <Fact>
    Public Sub AddFilesFolderAndGridFileThenDeleteCleanInfoAndDeleteAll()
        Dim p = Open()
        Dim a = Make("a.mp3", "title=A" & key, "artist=Band"), b = Make("b.mp3"), c = Make("sub/c.mp3"), e = Make("sub/deeper/e.mp3"), d = Make("grid/d.mp3")
        File.WriteAllText(Path.Combine(dir, "sub", "notes.txt"), "")
        p.oFile.InitialDirectory = dir
        Answering(AddressOf p.btnAddFiles.PerformClick, """a.mp3"" ""b.mp3""|Open")
        p.oFolder.SelectedPath = Path.Combine(dir, "sub")
        Answering(AddressOf p.tbtnAddDirtoDB.PerformClick, "OK", "Yes")
        p.LoadFileToList(d)
        SelectRows(p, d)
        p.AddFileToDBToolStripMenuItem.PerformClick()
        For i = 1 To 50
            If Rows("Title").Count = 5 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal({a, b, d, c, e}, Rows("Title").Keys.OrderBy(Function(f) f))
        Assert.Equal({"A" & key, "Band", "1"}, RenamerTests.Sql("Select Title, Artist, Duration from files where FullName = ?", a).Rows(0).ItemArray.Select(Function(v) CStr(v)))

        Answering(AddressOf p.tbtnDeleteDB.PerformClick, "Yes")
        File.Delete(b)
        p.tbtnCleanDB.PerformClick()
        Assert.Equal({a, c, e}, Rows("Title").Keys.OrderBy(Function(f) f))

        ' Database info and delete all on a database of its own: one hour of play and 2050 MB.
        p.dbPath = Path.Combine(dir, "db")
        InDB(p, a)
        priviRa.modSQL.ExecuteNonQuery("Update files set Duration = 3600, Size = 2050 * 1024 * 1024", p.dbPath)
        Dim info = Answering(AddressOf p.DBInfo, "OK").Single
        Assert.Contains("Files : 1" & vbLf, info)
        Assert.Contains("Playing time : 01:00 hours", info)
        Assert.Contains(vbLf & "  : 1" & vbLf, info)
        Assert.EndsWith(Format(2050, "#,##0") & " MB", info)
        Answering(AddressOf p.tbtnDeleteWholeDB.PerformClick, "Yes", "OK")
        Assert.Equal("0", priviRa.modSQL.ExecuteScalar("Select count(*) from files", p.dbPath))
    End Sub

End Class
