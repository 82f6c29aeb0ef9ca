''' <summary>
''' The Player plug-in (brameTor), opened by gallera's Player button in gallera's window
''' (quavonor loads only gx*.dll plug-ins).
''' </summary>
Public Class PlayerTests

    ''' <summary>The Player the button opened (once for all tests of this class).</summary>
    Private Shared Function OpenPlayer() As brameTor.Player
        ' Each call reuses the host's default form instance, so every test in this class shares
        ' one window and, after the first call, the same Player control found in winFrame.
        Dim f = gallera.My.MyProject.Forms.gxATB
        If Not f.Visible Then f.Show()
        Dim p = f.winFrame.Controls.OfType(Of brameTor.Player)().FirstOrDefault()
        If p Is Nothing Then
            ' Both values are put to 0 before the toolbar click, so the click starts from fixed
            ' values rather than from whatever an earlier run stored in settings or left on the
            ' form.
            gallera.My.Settings.FrameType = 0
            f.openWindow = 0
            f.mToolbar.Items("Player").PerformClick()
            ' DoEvents lets the queued messages of the click run, so the new control is already in
            ' winFrame. Single then fails the test if the click added no Player or more than one.
            Application.DoEvents()
            p = f.winFrame.Controls.OfType(Of brameTor.Player)().Single()
        End If
        Return p
    End Function

    <Fact>
    Public Sub PlayerButtonOpensThePlayerAndItsLoadRunsToTheEnd()
        Dim p = OpenPlayer()
        Assert.True(p.Visible)
        Assert.NotEmpty(p.advTree1.Nodes)
        ' The language list is filled during load, and english has to be among its entries.
        Assert.Contains("english", p.lvLan.Nodes.Cast(Of DevComponents.AdvTree.Node).Select(Function(n) n.Text))
        Assert.NotEmpty(p.cmbDevice.Items)
        ' Assert.Equal on sequences compares in order, so the database tree must hold exactly
        ' these nodes in this order.
        Assert.Equal({"mArtist", "mAlbum", "mGenre", "mYear", "mMood", "mRating", "mCPlaylist", "mPlaylists"},
                     p.tvDB.Nodes.Cast(Of DevComponents.AdvTree.Node).Select(Function(n) n.Name))
        Assert.Contains("Rock", p.txtIDGenre.Items.Cast(Of Object).Select(Function(i) i.ToString))
        ' The volume slider must take its position from the stored Volume setting.
        Assert.Equal(brameTor.My.Settings.Volume, p.trackerVolume.Value)
        Assert.Equal("on", p.btnSoundOff.Tag)
        ' The load has to close any transInfo window it opened.
        Assert.Empty(Application.OpenForms.OfType(Of brameTor.transInfo))
    End Sub

    <Fact>
    Public Sub SettingsPagesSwitchAreKeptAndALanguageRelabels()
        Dim p = OpenPlayer()
        p.tabForm.SelectedTab = p.tabSetting
        For Each page In {"mDirectory", "mSorting", "mLastFm", "mLanguage"}
            ' The NodeClick handler is private, so it is invoked by reflection with Nothing for
            ' sender and arguments. It must work from SelectedNode alone.
            p.AdvTree2.SelectedNode = p.AdvTree2.Nodes.Cast(Of DevComponents.AdvTree.Node).Single(Function(n) n.Name = page)
            p.GetType().GetMethod("AdvTree2_NodeClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p, {Nothing, Nothing})
            ' The page name without its leading "m" must match the tab name without "tab",
            ' ignoring case. For example, "mSorting" gives "Sorting", which matches a tab named
            ' tabSorting.
            Assert.Equal(page.Substring(1), p.tabSettings.SelectedTab.Name.Replace("tab", ""), StringComparer.OrdinalIgnoreCase)
        Next
        ' The old values are kept here and saved back at the end, so the user's real settings are
        ' not left changed by the test.
        Dim oldUser = brameTor.My.Settings.lastfm_user, oldSort = brameTor.My.Settings.Sort1
        p.txtLastFmUser.Text = "tester"
        p.btnApply.PerformClick()
        Assert.Equal("tester", brameTor.My.Settings.lastfm_user)
        p.cmbSort1.Text = "Title"
        p.btnSave.PerformClick()
        ' Reload drops the in-memory values and rereads the saved ones, so the new Player below
        ' can only see what btnSave wrote.
        brameTor.My.Settings.Reload()
        Using nextStart As New brameTor.Player
            nextStart.Show()
            Assert.Equal("tester", nextStart.txtLastFmUser.Text)
            Assert.Equal("Title", nextStart.cmbSort1.Text)
        End Using
        ' These lines restore the old user and sort values and save them again.
        p.txtLastFmUser.Text = oldUser
        p.cmbSort1.Text = oldSort
        p.btnSave.PerformClick()

        ' The texts are overwritten first, so the asserts prove that the double-click relabels
        ' them and did not just leave them as they were.
        p.mBtnRateGood.Text = "?"
        p.btnApply.Text = "?"
        p.lvLan.SelectedNode = p.lvLan.Nodes.Cast(Of DevComponents.AdvTree.Node).Single(Function(n) n.Text = "english")
        p.GetType().GetMethod("lvLan_NodeDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p, {Nothing, Nothing})
        Assert.Equal("Rate Good", p.mBtnRateGood.Text)
        Assert.Equal("Apply", p.btnApply.Text)
    End Sub

End Class
