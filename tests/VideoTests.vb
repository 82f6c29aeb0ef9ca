Imports System.Reflection
Imports gxVideoTranscoder
Imports MySettings = gxVideoTranscoder.My.MySettings

''' <summary>
''' The Video Transcoder plug-in, opened from gallera's toolbar, on two small videos made with
''' ffmpeg. The tests share the open form, as a user does.
''' </summary>
Public Class VideoTests

    ''' <summary>
    ''' Shared fields are initialised in the order they are declared, so Saved is set before
    ''' MakeVideos runs. Names is still Nothing while Folder is being set, which is why MakeVideos
    ''' repeats the two names.
    ''' </summary>
    Private Shared ReadOnly Saved As MySettings = MySettings.Default
    Private Shared ReadOnly Folder As String = MakeVideos()
    Private Shared ReadOnly Names As String() = {"a $clip.avi", "b.avi"}

    Private Shared Function MakeVideos() As String
        ' A random folder with an "out" subfolder is shared by every test in the class.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(dir, "out"))
        For Each name In {"a $clip.avi", "b.avi"}
            ' Each clip is two seconds of 160×120 test picture at 10 frames per second with a
            ' tone. The space and "$" in the first name go through the quoted path here and in
            ' AddFiles.
            Run("ffmpeg", "-v error -f lavfi -i testsrc=duration=2:size=160x120:rate=10 -f lavfi -i sine=duration=2 -shortest """ & Path.Combine(dir, name) & """")
        Next
        ' The form asks for ffmpeg at its first start.
        Saved.ffmpegPath = "/usr/bin/ffmpeg"
        Return dir
    End Function

    Private Shared Function Run(ByVal program As String, ByVal args As String) As String
        ' Standard output is read to the end before WaitForExit, so a child that fills the
        ' redirected pipe cannot block while the test waits for it.
        Using p = Process.Start(New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim out As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Trim()
        End Using
    End Function

    ''' <summary>Runs act and answers the modal dialog it opens with reply.</summary>
    Private Shared Sub Answer(ByVal act As Action, ByVal reply As Action(Of Form))
        ' Ticks run on the UI thread while act() sits in a modal loop. The timer is stopped before
        ' reply, so a dialog is answered once. The Stop after act covers actions that opened no
        ' dialog.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(x) x.Modal)
                               If d IsNot Nothing Then t.Stop() : reply(d)
                           End Sub
        t.Start()
        act()
        t.Stop()
    End Sub

    ''' <summary>Types names into Mono's file dialog and presses its Open button.</summary>
    Private Shared Sub Choose(ByVal dlg As FileDialog, ByVal names As String)
        ' The dialog's non-public fileNameComboBox and openSaveButton fields are read through
        ' reflection. Several files are typed as quoted paths separated by spaces.
        Dim field = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg)
        CType(field("fileNameComboBox"), ComboBox).Text = names
        CType(field("openSaveButton"), Button).PerformClick()
    End Sub

    ''' <summary>The plug-in's form in gallera, opened from its toolbar button the first time.</summary>
    Private Shared Function Transcoder() As VideoTranscoder
        Dim host = gallera.My.MyProject.Forms.gxATB
        If Not host.Visible Then host.Show()
        ' The toolbar button is clicked only when no VideoTranscoder is in winFrame yet. The
        ' dialog that first opening shows is answered Yes.
        If Not host.winFrame.Controls.OfType(Of VideoTranscoder).Any() Then
            Answer(Sub() host.mToolbar.Items("V-Transcoder").PerformClick(), Sub(d) d.DialogResult = DialogResult.Yes)
        End If
        ' DoEvents lets pending messages run before winFrame is searched.
        Application.DoEvents()
        Return host.winFrame.Controls.OfType(Of VideoTranscoder).Single()
    End Function

    ''' <summary>The plug-in's form in quavonor, opened from its ribbon button.</summary>
    Private Shared Function InQuavonor() As VideoTranscoder
        Dim host = quavonor.My.MyProject.Forms.frmMain
        If Not host.Visible Then host.Show()
        ' Unlike Transcoder, this clicks the ribbon button on every call.
        host.rtbFunction.Items("V-Transcoder").PerformClick()
        Application.DoEvents()
        Return host.winFrame.Controls.OfType(Of VideoTranscoder).Single()
    End Function

    Private Shared Sub AddFiles(ByVal f As VideoTranscoder)
        ' The list is cleared so that repeated calls leave just the two files.
        f.lvFiles.Nodes.Clear()
        ' The dialog opens in the files' folder, not in one another test has deleted since.
        Saved.LastUsedPath = ""
        Saved.InputPath = Folder
        ' The answer types both full paths, each in quotes, so the dialog returns the two videos.
        Answer(Sub() f.btnAddFiles.PerformClick(), Sub(d) Choose(f.oFile, String.Join(" ", Names.Select(Function(n) """" & Path.Combine(Folder, n) & """"))))
    End Sub

    <Fact>
    Public Sub OpensInBothHostsWithCategoriesAndPresetsAndRemembersTheChoice()
        Dim cats As String() = {"AVI", "MP4", "MPEG", "WebM", "Audio"}
        Assert.Equal(cats, InQuavonor().cmbCat.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Dim f = Transcoder()
        Assert.Equal(cats, f.cmbCat.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        f.cmbCat.SelectedIndex = 1
        Assert.Equal({"MP4 - H.264 video, AAC audio", "MP4 - MPEG-4 video, AAC audio"}, f.cmbPreset.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        f.cmbPreset.SelectedIndex = 1
        ' Reload reads the stored settings, so the new form showing MP4 and the second preset
        ' shows the choice was saved, not just held in memory.
        Saved.Reload()
        Using again As New VideoTranscoder
            again.Show()
            Assert.Equal("MP4", again.cmbCat.Text)
            Assert.Equal("MP4 - MPEG-4 video, AAC audio", again.cmbPreset.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddFilesListsNameFolderExtensionSizeAndDestination()
        Dim f = Transcoder()
        AddFiles(f)
        Assert.Equal(Names, f.lvFiles.Nodes.Cast(Of DevComponents.AdvTree.Node).Select(Function(n) n.Text))
        Dim row = f.lvFiles.Nodes(0)
        ' "#,##0" groups thousands, so a length of 12345 appears as "12,345" under a culture that
        ' uses commas.
        Dim size As String = Format(New FileInfo(Path.Combine(Folder, Names(0))).Length, "#,##0")
        Assert.Equal({Folder, ".avi", size, Saved.OutputPath}, Enumerable.Range(1, 4).Select(Function(i) row.Cells(i).Text))
        Saved.Reload()
        ' After Reload, LastUsedPath must hold the files' folder, showing that adding the files
        ' saved it.
        Assert.Equal(Folder, Saved.LastUsedPath)
    End Sub

    <Fact>
    Public Sub StartConvertsSelectedFilesIntoTheirRowsFolder()
        Dim f = Transcoder()
        ' The output path is validated as Folder/out before the files are added, so each row's
        ' destination cell takes that folder. It is then changed to Folder, yet the asserts below
        ' find the results in out, the rows' own destination.
        f.txtOutputPath.Text = Path.Combine(Folder, "out")
        f.ValidateChildren(ValidationConstraints.None)
        AddFiles(f)
        f.txtOutputPath.Text = Folder
        f.ValidateChildren(ValidationConstraints.None)
        ' With both boxes cleared, the run neither pauses nor opens the destination folder.
        f.chkPauseAfter.Checked = False
        f.chkShowDirAfter.Checked = False
        f.cmbCat.Text = "WebM"
        f.cmbPreset.SelectedIndex = 0
        For Each n As DevComponents.AdvTree.Node In f.lvFiles.Nodes
            f.lvFiles.SelectedNodes.Add(n)
        Next
        f.btnStart.PerformClick()
        ' pgAll reaching 2 shows that both selected files were processed.
        Assert.Equal(2, f.pgAll.Value)
        For Each name In Names
            Dim result As String = Path.Combine(Folder, "out", Path.ChangeExtension(name, "webm"))
            ' nk=1 prints the values alone, format name first and duration second.
            Dim probe = Run("ffprobe", "-v error -show_entries format=format_name,duration -of default=nw=1:nk=1 """ & result & """").Split(CChar(vbLf))
            Assert.Equal("matroska,webm", probe(0))
            Assert.InRange(Double.Parse(probe(1), Globalization.CultureInfo.InvariantCulture), 1.9, 2.2)
        Next
    End Sub

    <Fact>
    Public Sub PathChoicesAndOptionsAreSaved()
        Dim f = Transcoder()
        Saved.ffmpegPath = ""
        ' ffmpegPath is cleared before ButtonX1 is clicked, so the stored path can only come from
        ' the answer typed into the dialog.
        Answer(Sub() f.ButtonX1.PerformClick(), Sub(d) Choose(f.oFile, "/usr/bin/ffmpeg"))
        f.txtInputPath.Text = Folder
        f.txtOutputPath.Text = Path.Combine(Folder, "out")
        f.ValidateChildren(ValidationConstraints.None)
        ' The pause box is flipped from its current state, so the saved value changes whatever
        ' earlier tests left.
        Dim pause As Boolean = Not f.chkPauseAfter.Checked
        f.chkPauseAfter.Checked = pause
        f.chkShowDirAfter.Checked = True
        Saved.Reload()
        Assert.Equal({"/usr/bin/ffmpeg", Folder, Path.Combine(Folder, "out")}, {Saved.ffmpegPath, Saved.InputPath, Saved.OutputPath})
        Assert.Equal({pause, True}, {Saved.PauseAfter, Saved.OpenDestWindow})
        ' The check box is cleared again on the form the tests share.
        f.chkShowDirAfter.Checked = False
    End Sub

End Class
