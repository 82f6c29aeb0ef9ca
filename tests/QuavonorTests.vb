Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering

''' <summary>
''' The quavonor host (main window: the default instance of frmMain), run in this process from bin/.
''' </summary>
Public Class QuavonorTests

    Private Shared Function MainWindow() As quavonor.frmMain
        ' The test uses the default instance of frmMain, so every test in this class shares one
        ' main window. DoEvents after Show lets the queued load messages run before the asserts.
        Dim f = quavonor.My.MyProject.Forms.frmMain
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub WindowOpensWithTabsAndAButtonPerPluginThatOpensItsForm()
        Dim f = MainWindow()
        ' The ribbon must have exactly these two tabs, in this order.
        Assert.Equal({"Functions", "Other"}, f.RibbonControl1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        Assert.Equal(f.lstPlugins.Items.Count & " plugins were loaded!", f.lblStatus.Text)
        ' Each loaded plugin gets exactly one button on the Functions tab.
        Assert.Equal(f.lstPlugins.Items.Count, f.rtbFunction.Items.Count)
        ' The Video Transcoder asks for ffmpeg at its first start.
        gxVideoTranscoder.My.MySettings.Default.ffmpegPath = "/usr/bin/ffmpeg"
        For Each b As ToolStripItem In f.rtbFunction.Items
            b.PerformClick()
            ' The newest Form in winFrame must be of the type named by the plugin's "Form" value
            ' for the button's Tag. Last relies on each click adding its form at the end of the
            ' controls.
            Assert.Equal(f.GetPluginValue("Form", b.Tag), f.winFrame.Controls.OfType(Of Form).Last().GetType().Name)
        Next
    End Sub

    <Fact>
    Public Sub OtherTabAndFileMenuOpenAboutAndSettings()
        Dim f = MainWindow()
        ' The Tag values, not the visible texts, identify the Other tab's buttons, in this order.
        Assert.Equal({"About", "Settings", "Web", "Exit"}, f.rtbOther.Items.Cast(Of ToolStripItem).Select(Function(i) CStr(i.Tag)))
        f.rtbOther.Items(0).PerformClick()
        f.rtbOther.Items(1).PerformClick()
        f.ButtonItem12.PerformClick()
        ' The expected names hold one About and two settings windows, so the File menu's
        ' ButtonItem12 has to open a second settings window. The names are sorted so the click
        ' order does not matter.
        Dim opened = Application.OpenForms.Cast(Of Form).Where(Function(o) TypeOf o Is gallera.host.About OrElse TypeOf o Is quavonor.settings).ToList()
        Assert.Equal({"About", "settings", "settings"}, opened.Select(Function(o) o.GetType().Name).OrderBy(Function(n) n))
        ' The opened windows are closed so later tests do not find them in OpenForms.
        opened.ForEach(Sub(o) o.Close())
    End Sub

    <Fact>
    Public Sub SettingsSaveAndApplySkinAndButtonStyleAndListWhatLoaded()
        Dim f = MainWindow()
        ' A new settings instance is used here, not the default one.
        Using s As New quavonor.settings
            s.Show()
            ' The settings lists must show the same plugins and add-ins as the main window loaded.
            Assert.Equal(f.lstPlugins.Items.Count, s.lvPlugins.Items.Count)
            Assert.Equal(f.lstAddins.Items.Count, s.lvAddins.Items.Count)
            ' SelectedIndex 0 is stored as Style 1, and the ribbon turns Silver. Button style
            ' index 1 switches the Other tab's buttons to text only.
            s.cmbStyle.SelectedIndex = 0
            s.cmbButtonStyle.SelectedIndex = 1
            s.btnSave.PerformClick()
        End Using
        ' Reload makes the asserts check the saved settings and not just the in-memory values.
        quavonor.My.Settings.Reload()
        Assert.Equal(1, quavonor.My.Settings.Style)
        Assert.Equal(eOffice2007ColorScheme.Silver, f.RibbonControl1.Office2007ColorTable)
        Assert.All(f.rtbOther.Items.Cast(Of ButtonItem), Sub(b) Assert.Equal(ToolStripItemDisplayStyle.Text, b.DisplayStyle))
        ' The Black style button switches the color table directly, without going through
        ' settings.
        f.btnBlackStyle.PerformClick()
        Assert.Equal(eOffice2007ColorScheme.Black, f.RibbonControl1.Office2007ColorTable)
    End Sub

    <Fact>
    Public Sub WindowSizeAndPlaceAreKeptForTheNextRun()
        Dim f = MainWindow()
        f.SetBounds(40, 30, 900, 600)
        ' A SetBounds call made from code does not raise ResizeEnd, so OnResizeEnd is invoked by
        ' reflection to run the code that stores the bounds.
        f.GetType().GetMethod("OnResizeEnd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        quavonor.My.Settings.Reload()
        ' A new frmMain instance, not the default one, opens from the reloaded settings as a later
        ' start would.
        Using nextRun As New quavonor.frmMain
            nextRun.Show()
            Assert.Equal(New Rectangle(40, 30, 900, 600), nextRun.Bounds)
        End Using
    End Sub

End Class
