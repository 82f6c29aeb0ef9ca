''' <summary>
''' The gallera host, run in this process from the program folder bin/ (the tests' folder too).
''' </summary>
Public Class GalleraTests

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
        Assert.Matches("^\d+ plugins were loaded!$", f.lblStatus.Text)
        Assert.Equal(f.lstPlugins.Items.Count, f.mnuFunction.DropDownItems.Count)
    End Sub

End Class
