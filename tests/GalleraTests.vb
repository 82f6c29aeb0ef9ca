''' <summary>
''' The gallera host, run in this process from the program folder bin/ (the tests' folder too).
''' </summary>
Public Class GalleraTests

    ''' <summary>
    ''' The default instance from My.Forms, shared by every test in the process, so language,
    ''' toolbar and size changes carry from one test to the next. DoEvents lets pending messages
    ''' finish before the caller reads the window.
    ''' </summary>
    Private Shared Function MainWindow() As gallera.host.gxATB
        Dim f = gallera.My.MyProject.Forms.gxATB
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub MainWindowOpensWithMenusToolbarAndStatus()
        Dim f = MainWindow()
        For Each key In {"tbAbout", "tbSettings", "tbExit"}
            Assert.NotNull(f.mToolbar.Items(key))
        Next
        Assert.NotNull(f.mnuHelp.DropDownItems("mnuAbout"))
        Assert.NotNull(f.mnuExtra.DropDownItems("mnuSettings"))
        ' The status line must be exactly a count followed by the fixed text, for example "12
        ' plugins were loaded!".
        Assert.Matches("^\d+ plugins were loaded!$", f.lblStatus.Text)
        ' One Function menu entry per plug-in listed in the main window.
        Assert.Equal(f.lstPlugins.Items.Count, f.mnuFunction.DropDownItems.Count)
    End Sub


    ''' <summary>
    ''' Calls a protected On... method by reflection (for example OnDoubleClick), which raises the
    ''' event to its handlers as a user action would. GetMethod returns Nothing for a wrong name,
    ''' and the Invoke then throws.
    ''' </summary>
    Private Shared Sub Raise(target As Control, handler As String, e As EventArgs)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub SettingsListLanguagesAndApplyOneOnDoubleClick()
        Dim f = MainWindow()
        Dim dir = Path.Combine(gallera.My.MyProject.Application.Info.DirectoryPath, "Language")
        Dim english = File.ReadAllText(Path.Combine(dir, "English.lng"))
        ' Testish is the English file with only the File menu and Language tab texts changed. Any
        ' other text that changes would come from the wrong file.
        File.WriteAllText(Path.Combine(dir, "Testish.lng"), english.Replace("mnuFile=File", "mnuFile=Fichier").Replace("tabLan=Language", "tabLan=Langue"))
        ' The flag picture is copied too, as English has one, and it is deleted again in the
        ' finally block.
        File.Copy(Path.Combine(dir, "English.png"), Path.Combine(dir, "Testish.png"), True)
        Try
            Using s As New gallera.host.settings
                s.Show()
                Dim names = s.lvLan.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
                Assert.Contains("English", names)
                Assert.Contains("Testish", names)
                Assert.Equal("Language Natural", s.lvLan.Columns(1).Text)
                s.lvLan.Items(names.IndexOf("Testish")).Selected = True
                ' A double-click must apply the language at once: the main menu, the open settings
                ' tabs and the saved Language setting.
                Raise(s.lvLan, "OnDoubleClick", EventArgs.Empty)
                Assert.Equal("Fichier", f.mnuFile.Text)
                Assert.Equal("Langue", s.tabSettings.TabPages(0).Text)
                Assert.Equal("Testish", gallera.My.Settings.Language)
                s.lvLan.Items(names.IndexOf("Testish")).Selected = False
                s.lvLan.Items(names.IndexOf("English")).Selected = True
                Raise(s.lvLan, "OnDoubleClick", EventArgs.Empty)
                Assert.Equal("File", f.mnuFile.Text)
            End Using
            ' A file that ends early changes the texts it has; the others keep theirs.
            File.WriteAllLines(Path.Combine(dir, "Testish.lng"), english.Replace("mnuFile=File", "mnuFile=Fichier").Split({vbCrLf, vbLf}, StringSplitOptions.None).Take(14))
            f.LoadLan("Testish")
            Assert.Equal("Fichier", f.mnuFile.Text)
            Assert.Equal("Help", f.mnuHelp.Text)
            ' Switches back so later tests on the shared window see the English texts.
            f.LoadLan("English")
        Finally
            File.Delete(Path.Combine(dir, "Testish.lng"))
            File.Delete(Path.Combine(dir, "Testish.png"))
        End Try
    End Sub

    <Fact>
    Public Sub SettingsSaveToolbarAndFrameTypeAndListPlugins()
        Dim f = MainWindow()
        Using s As New gallera.host.settings
            s.Show()
            Assert.Equal(f.lstPlugins.Items.Count, s.lvPlugins.Items.Count)
            Assert.Equal(f.lstAddIns.Items.Count, s.lvAddins.Items.Count)
            ' The toolbar and frame options sit on this tab, which is selected before they are
            ' set.
            s.tabSettings.SelectedIndex = 3
            s.optToolbar1.Checked = True
            s.optTabbedFrame.Checked = True
            s.btnSave.PerformClick()
        End Using
        ' Re-reads the saved values, so the assertions check what Save wrote. Toolbar 1 shows
        ' images only, and FrameType 1 opens plug-ins in tabs.
        gallera.My.Settings.Reload()
        Assert.Equal(1, gallera.My.Settings.Toolbar)
        Assert.Equal(1, gallera.My.Settings.FrameType)
        Assert.Equal(ToolStripItemDisplayStyle.Image, f.mToolbar.Items("tbAbout").DisplayStyle)
        ' In tabs, a plug-in opens beside one whose caption holds its own.
        gxVideoTranscoder.My.MySettings.Default.ffmpegPath = "/usr/bin/ffmpeg"
        Using host As New gallera.host.gxATB
            host.Show()
            ' "Transcoder" is part of "V-Transcoder"'s caption, yet opening it must add a second
            ' tab rather than reuse the first.
            host.mToolbar.Items("V-Transcoder").PerformClick()
            host.mToolbar.Items("Transcoder").PerformClick()
            Assert.Equal({"V-Transcoder", "Transcoder"}, host.tabFrame.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
        End Using
        Using s As New gallera.host.settings
            s.Show()
            ' A new settings form must show the saved choices.
            Assert.True(s.optToolbar1.Checked And s.optTabbedFrame.Checked)
            s.tabSettings.SelectedIndex = 3
            ' Puts back toolbar 0 and the single frame for later tests. The shared window switches
            ' to image-and-text without a restart.
            s.optToolbar0.Checked = True
            s.optSingleFrame.Checked = True
            s.btnSave.PerformClick()
        End Using
        Assert.Equal(ToolStripItemDisplayStyle.ImageAndText, f.mToolbar.Items("tbAbout").DisplayStyle)
        Assert.Equal(0, gallera.My.Settings.FrameType)
    End Sub

    <Fact>
    Public Sub WindowSizeAndPlaceAreKeptForTheNextRun()
        Dim f = MainWindow()
        f.SetBounds(40, 30, 900, 600)
        ' The resize-end handler is what saves the bounds. A new window built after Reload must
        ' come up at exactly the saved place and size.
        Raise(f, "OnResizeEnd", EventArgs.Empty)
        gallera.My.Settings.Reload()
        Using nextRun As New gallera.host.gxATB
            nextRun.Show()
            Assert.Equal(New Rectangle(40, 30, 900, 600), nextRun.Bounds)
        End Using
    End Sub

    <Fact>
    Public Sub AnErrorNoHandlerCatchesShowsTheExceptionDialogAndGalleraGoesOn()
        ' gallera's start, as its My.Application runs it.
        Dim app = gallera.My.MyProject.Application
        ' Runs the application's startup, which adds its ShowThreadException handler to
        ' Application.ThreadException.
        app.GetType().GetMethod("OnStartup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, {New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))})
        ' A delegate to the same method on the same object compares equal to the one startup
        ' added, so it can be used to remove that handler in the finally block.
        Dim handler = CType([Delegate].CreateDelegate(GetType(Threading.ThreadExceptionEventHandler), app, "ShowThreadException"), Threading.ThreadExceptionEventHandler)
        Dim f = MainWindow()
        Dim language = gallera.My.Settings.Language
        ' Settings fails when the chosen language file is gone; its button is clicked on the screen.
        gallera.My.Settings.Language = "Gone"
        Try
            f.BringToFront()
            Dim button = f.mToolbar.Items("tbSettings").Bounds
            ' Screen point at the centre of the Settings button. For example, a button at X 50
            ' with Width 40 gives x = 50 + 40 \ 2 = 70.
            Dim at = f.mToolbar.PointToScreen(New Point(button.X + button.Width \ 2, button.Y + button.Height \ 2))
            ' The dialog is closed as soon as it shows: the program goes on.
            Dim shown = False
            Using t As New Timer With {.Interval = 200}
                AddHandler t.Tick, Sub()
                                       Dim dialog = Application.OpenForms.OfType(Of ThreadExceptionDialog).FirstOrDefault()
                                       If dialog Is Nothing Then Return
                                       shown = True
                                       dialog.Close()
                                   End Sub
                t.Start()
                ' A real mouse click via xdotool: the exception then arises in a handler run by
                ' the message loop, which routes it to ThreadException. A PerformClick would
                ' instead throw straight into the test.
                AddinTests.Run("xdotool", "mousemove " & at.X & " " & at.Y & " click 1")
                Dim watch = Stopwatch.StartNew()
                ' Pumps messages for up to 5 s, so the click, the failing handler and the timer
                ' all run on this thread.
                Do Until shown OrElse watch.Elapsed.TotalSeconds > 5
                    Application.DoEvents()
                Loop
            End Using
            Assert.True(shown)
            Assert.True(f.Visible)
        Finally
            RemoveHandler Application.ThreadException, handler
            gallera.My.Settings.Language = language
            ' Disposes any settings form the failed opening left behind, so later tests find none.
            For Each s In Application.OpenForms.OfType(Of gallera.host.settings).ToList()
                s.Dispose()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub AboutFillsEveryTabWithTheVersionsOfTheLibraries()
        Using a As New gallera.host.About
            a.Show()
            Assert.StartsWith("Version: ", a.lblVersion.Text)
            Assert.NotEmpty(a.ListBox1.Items)
            Assert.StartsWith("CPU's: ", a.lblProcessorCount.Text)
            ' Requires a nonzero first digit and allows commas, dots or spaces as digit groups,
            ' for example "RAM Usage : 12,345,678 Bytes".
            Assert.Matches("^RAM Usage : [1-9][\d,.\s]* Bytes$", a.lblWindowsVersion.Text)
            ' Fixed counts and positions: adding or reordering a library entry changes the
            ' expected indexes 6 and 11.
            Assert.Equal(17, a.lvCopyright.Items.Count)
            Dim libs = a.lstLibs.Items.Cast(Of String)().ToList()
            Assert.Equal(12, libs.Count)
            Assert.StartsWith("TagLib# Lib : 2.3.0", libs(11))
            Assert.StartsWith("SQLite Lib Version : ", libs(6))
        End Using
    End Sub

End Class
