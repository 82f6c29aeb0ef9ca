' Builds a settings form that lists the loaded plugins and add-ins with details read from each
' DLL's version resource. It also lists the language files found in the Language folder, and shows
' and saves the toolbar and frame choices held in My.Settings. On load, the lists and option
' buttons are filled before LoadLan relabels the form in the stored language. Both LoadLan and the
' language list read .lng files by fixed line position and take the text after "=", so the file
' layout and the order of captions must stay in step.
Imports System.IO

Namespace host
Public Class settings
    Private WithEvents pPeeEngine As New pluginEngine
    Private WithEvents aPeeEngine As New addinEngine

    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        For i As Integer = 0 To gxATB.lstPlugins.Items.Count - 1
            Dim x As New ListViewItem
            Dim strDLLn As String
            Dim strDLLc As String
            Dim strDLLv As String
            Dim infoDLLn As FileVersionInfo
            Dim infoDLLc As FileVersionInfo
            Dim infoDLLv As FileVersionInfo

            strDLLn = My.Application.Info.DirectoryPath & "/" & gxATB.GetPluginValue("dll", i)

            infoDLLn = FileVersionInfo.GetVersionInfo(strDLLn)
            x.Text = infoDLLn.FileDescription

            strDLLc = My.Application.Info.DirectoryPath & "/" & gxATB.GetPluginValue("dll", i)

            infoDLLc = FileVersionInfo.GetVersionInfo(strDLLc)
            x.SubItems.Add(infoDLLc.LegalCopyright)

            strDLLv = My.Application.Info.DirectoryPath & "/" & gxATB.GetPluginValue("dll", i)

            infoDLLv = FileVersionInfo.GetVersionInfo(strDLLv)
            x.SubItems.Add(infoDLLv.FileVersion)
            x.SubItems.Add(gxATB.GetPluginValue("dll", i))

            lvPlugins.Items.Add(x)
        Next

        For i As Integer = 0 To gxATB.lstAddIns.Items.Count - 1
            Dim x As New ListViewItem
            Dim strDLLn As String
            Dim strDLLc As String
            Dim strDLLv As String
            Dim infoDLLn As FileVersionInfo
            Dim infoDLLc As FileVersionInfo
            Dim infoDLLv As FileVersionInfo

            strDLLn = My.Application.Info.DirectoryPath & "/" & gxATB.GetAddinValue("dll", i)

            infoDLLn = FileVersionInfo.GetVersionInfo(strDLLn)
            x.Text = infoDLLn.FileDescription

            strDLLc = My.Application.Info.DirectoryPath & "/" & gxATB.GetAddinValue("dll", i)

            infoDLLc = FileVersionInfo.GetVersionInfo(strDLLc)
            x.SubItems.Add(infoDLLn.Comments)

            strDLLv = My.Application.Info.DirectoryPath & "/" & gxATB.GetAddinValue("dll", i)

            infoDLLv = FileVersionInfo.GetVersionInfo(strDLLv)
            x.SubItems.Add(infoDLLn.FileVersion)

            strDLLc = My.Application.Info.DirectoryPath & "/" & gxATB.GetAddinValue("dll", i)

            infoDLLc = FileVersionInfo.GetVersionInfo(strDLLc)
            x.SubItems.Add(infoDLLn.LegalCopyright)

            lvAddins.Items.Add(x)
        Next

        Dim di As New DirectoryInfo(My.Application.Info.DirectoryPath & "/" & "Language")
        ' Every .lng file needs a .png flag of the same base name beside it, since Image.FromFile
        ' throws when the flag is absent.
        For Each fiTemp As FileInfo In di.GetFiles("*.lng")
            Dim strLan As String = Replace(fiTemp.Name, ".lng", "")
            Using imgFlag As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/" + "Language" & "/" & strLan + ".png")
                ' The flag is copied into a new Bitmap so the Using block can dispose the original
                ' and release its file lock. The key is the current image count, so the first flag
                ' gets key "0" and the next gets "1".
                imgFlags.Images.Add(imgFlags.Images.Count, New Bitmap(imgFlag))
            End Using

            Dim strVersion As Object = ""
            Dim strAuthor As Object = ""
            Dim strLanguageNat As Object = ""

            Dim oReader As IO.StreamReader = New IO.StreamReader(fiTemp.FullName)
            Try

                Dim sR As String = oReader.ReadLine
                sR = oReader.ReadLine()
                strAuthor = sR.Split("=")
                sR = oReader.ReadLine()
                strVersion = sR.Split("=")
                sR = oReader.ReadLine
                sR = oReader.ReadLine
                sR = oReader.ReadLine
                sR = oReader.ReadLine
                sR = oReader.ReadLine
                strLanguageNat = sR.Split("=")

                Dim lstLang As New ListViewItem
                lstLang.Text = strLan
                ' Count - 1 matches the key just given to this file's flag: after the third flag
                ' is added, Count is 3 and the key is "2".
                lstLang.ImageKey = imgFlags.Images.Count - 1
                lstLang.SubItems.Add(strLanguageNat(1))
                lstLang.SubItems.Add(strAuthor(1))
                lstLang.SubItems.Add(strVersion(1))
                lstLang.SubItems.Add(fiTemp.Name)

                lvLan.Items.Add(lstLang)

            Finally
                oReader.Close()
            End Try
        Next

        ' Any stored Toolbar value other than 0 selects the second option. A FrameType outside 0
        ' and 1 leaves both frame options unchecked.
        If My.Settings.Toolbar = 0 Then
            Me.optToolbar0.Checked = True
        Else : Me.optToolbar1.Checked = True
        End If
        Select Case My.Settings.FrameType
            Case 0
                optSingleFrame.Checked = True
            Case 1
                optTabbedFrame.Checked = True
        End Select

        LoadLan(My.Settings.Language)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If optToolbar0.Checked Then
            My.Settings.Toolbar = 0
        Else
            My.Settings.Toolbar = 1
        End If

        ' If neither frame option is checked, the stored FrameType keeps its old value.
        If optSingleFrame.Checked = True Then
            My.Settings.FrameType = 0
        End If
        If optTabbedFrame.Checked = True Then
            My.Settings.FrameType = 1
        End If
        My.Settings.Save()

        ' The toolbar change is applied at once, while the frame type is only stored.
        gxATB.ChangeToolbar(My.Settings.Toolbar)
    End Sub

    ''' <summary>
    ''' Switches gxATB to the chosen language, stores the choice and then relabels this form. With
    ''' nothing selected, it only reloads the stored language.
    ''' </summary>
    Private Sub lvLan_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvLan.DoubleClick
        If lvLan.SelectedItems.Count > 0 Then
            gxATB.LoadLan(lvLan.SelectedItems.Item(0).Text)
            My.Settings.Language = lvLan.SelectedItems.Item(0).Text
            My.Settings.Save()
        End If

        LoadLan(My.Settings.Language)
    End Sub

    Public Sub LoadLan(ByVal strLan As String)
        Dim LanFile As String = My.Application.Info.DirectoryPath & "\Language\" & strLan & ".lng"

        Dim sR As IO.StreamReader = New IO.StreamReader(LanFile)
        Try
            Dim strTemp As String
            ' Lines before the "[Settings]" section are skipped. If the section is absent, the
            ' stream ends, ReadLine returns Nothing and the next Split throws.
            Do Until sR.EndOfStream
                strTemp = sR.ReadLine
                If strTemp = "[Settings]" Then Exit Do
            Loop
            Dim strSplit() As String
            ' The entries after the section header are read strictly in order, so a missing or
            ' extra line shifts every later caption.
            strSplit = sR.ReadLine.Split("=")
            tabSettings.TabPages(0).Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            tabSettings.TabPages(1).Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            tabSettings.TabPages(2).Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            tabSettings.TabPages(3).Text = strSplit(1)
            ' An error among the five column headers is swallowed, and reading continues from
            ' wherever the stream stopped.
            Try
                strSplit = sR.ReadLine.Split("=")
                lvLan.Columns(0).Text = strSplit(1)
                strSplit = sR.ReadLine.Split("=")
                lvLan.Columns(1).Text = strSplit(1)
                strSplit = sR.ReadLine.Split("=")
                lvLan.Columns(2).Text = strSplit(1)
                strSplit = sR.ReadLine.Split("=")
                lvLan.Columns(3).Text = strSplit(1)
                strSplit = sR.ReadLine.Split("=")
                lvLan.Columns(4).Text = strSplit(1)

            Catch ex As Exception
                'Wenn Fehler
            End Try
            ' Next come the toolbar group, its two options, the frame group, its two options and
            ' the save button, in that order.
            strSplit = sR.ReadLine.Split("=")
            grpToolbar.Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            optToolbar0.Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            optToolbar1.Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            grpFrameTypes.Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            optSingleFrame.Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            optTabbedFrame.Text = strSplit(1)
            strSplit = sR.ReadLine.Split("=")
            btnSave.Text = strSplit(1)
        Finally
            sR.Close()
        End Try
    End Sub
End Class
End Namespace
