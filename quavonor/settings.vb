' Settings dialog that converts the saved Style value (1 to 3) to and from the style combo's index
' (0 to 2) and stores the button style as the raw combo index. On save, it applies both settings
' straight away to the main form's ribbon color scheme and ribbon buttons. When it loads, it also
' fills two list views with version details read from each plugin and addin DLL the main form
' lists.
Imports DevComponents.Editors

Public Class settings
    Private WithEvents pPeeEngine As New pluginEngine
    Private WithEvents aPeeEngine As New addinEngine
    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Style values 1, 2 and 3 select index 0, 1 and 2. Any other stored value leaves the combo
        ' selection as it is.
        Select Case My.Settings.Style
            Case 1
                cmbStyle.SelectedIndex = 0
            Case 2
                cmbStyle.SelectedIndex = 1
            Case 3
                cmbStyle.SelectedIndex = 2
        End Select
        ' The stored number is used as the index, so the combo's item order must match the
        ' ButtonStyle values applied below.
        cmbButtonStyle.SelectedIndex = My.Settings.ButtonStyle
        LoadPluginInfo()
    End Sub
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Case Else covers an index of -1, when nothing is selected, so that case saves 3 (Black).
        Select Case cmbStyle.SelectedIndex
            Case 0
                My.Settings.Style = 1
            Case 1
                My.Settings.Style = 2
            Case 2
                My.Settings.Style = 3
            Case Else
                My.Settings.Style = 3
        End Select
        My.Settings.Save()
        ' The ribbon scheme follows the saved value: 1 gives Silver, 2 Blue and 3 Black.
        Select Case My.Settings.Style
            Case 1
                frmMain.RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Silver
            Case 2
                frmMain.RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Blue
            Case 3
                frmMain.RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
            Case Else
                frmMain.RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Silver
        End Select
        My.Settings.ButtonStyle = cmbButtonStyle.SelectedIndex
        My.Settings.Save()
        'BUTTONSTYLE
        For Each btn As DevComponents.DotNetBar.ButtonItem In frmMain.rtbFunction.Items
            btn.ButtonStyle = My.Settings.ButtonStyle
        Next
        For Each btn As DevComponents.DotNetBar.ButtonItem In frmMain.rtbOther.Items
            btn.ButtonStyle = My.Settings.ButtonStyle
        Next
    End Sub
    ''' <summary>
    ''' Each index k from 0 to the main form's list count minus 1 gives a DLL name, which is joined
    ''' to the application folder. GetVersionInfo throws FileNotFoundException if that file is
    ''' missing. Rows are appended without clearing, so each call adds another set.
    ''' </summary>
    Public Sub LoadPluginInfo()
        Dim k As Integer
        For k = 0 To frmMain.lstPlugins.Items.Count - 1
            Dim lvi As New ListViewItem
            Dim dll As String = My.Application.Info.DirectoryPath & "\" & frmMain.GetPluginValue("dll", k)
            Dim fvi2 As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(dll)
            lvi.Text = fvi2.FileDescription
            Dim dll_1 As String = My.Application.Info.DirectoryPath & "\" & frmMain.GetPluginValue("dll", k)
            Dim fvi_1 As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(dll_1)
            lvi.SubItems.Add(fvi_1.LegalCopyright)
            Dim dll_2 As String = My.Application.Info.DirectoryPath & "\" & frmMain.GetPluginValue("dll", k)
            Dim fvi_2 As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(dll_2)
            lvi.SubItems.Add(fvi_2.FileVersion)
            lvi.SubItems.Add(frmMain.GetPluginValue("dll", k))
            lvPlugins.Items.Add(lvi)
        Next
        For k = 0 To frmMain.lstAddins.Items.Count - 1
            Dim lvi As New ListViewItem
            Dim dll As String = My.Application.Info.DirectoryPath & "\" & frmMain.GetAddinValue("dll", k)
            Dim fvi2 As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(dll)
            lvi.Text = fvi2.FileDescription
            Dim dll_1 As String = My.Application.Info.DirectoryPath & "\" & frmMain.GetAddinValue("dll", k)
            Dim fvi_1 As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(dll_1)
            lvi.SubItems.Add(fvi2.Comments)
            Dim dll_2 As String = My.Application.Info.DirectoryPath & "\" & frmMain.GetAddinValue("dll", k)
            Dim fvi_2 As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(dll_2)
            lvi.SubItems.Add(fvi2.FileVersion)
            Dim dll_3 As String = My.Application.Info.DirectoryPath & "\" & frmMain.GetAddinValue("dll", k)
            Dim fvi_3 As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(dll_3)
            lvi.SubItems.Add(fvi2.LegalCopyright)
            lvAddins.Items.Add(lvi)
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

    End Sub
End Class
