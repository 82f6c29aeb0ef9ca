Imports System.IO
Imports System.Security.Permissions
Imports System.Security.Cryptography
Imports System.Data.SQLite
Imports System.Net.NetworkInformation
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.AdvTree
Imports DevComponents.Editors

Partial Public Class Renamer
    Inherits System.Windows.Forms.Form

    Public Function RenameFile(ByVal strFilename As String, ByVal mRename As Boolean) As String
        Dim strname As String = ""
        Dim strnewfilename As String = ""
        Dim gt As GenericTag
        Dim iloop As Long
        Dim chr As String

        Dim i As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFilename)

        If Not i.Exists Then
            Return strnewfilename
        End If

        Dim strPath As String = i.DirectoryName
        Dim strFile As String = i.Name
        Dim strExt As String = i.Extension

        gt = New GenericTag(i.FullName)
        gt.ReadFromTag()

        For iloop = 1 To iCount
            chr = mDirec(CInt(iloop))
            If chr = "%a" Then
                strname &= gt.Album
            ElseIf chr = "%i" Then
                strname &= gt.FirstPerformer
            ElseIf chr = "%n" Then
                ' A non-numeric track adds nothing, and so does a TrackFormat that matches none of
                ' the three combo texts exactly. "00" pads 3 to "03" but leaves 123 as "123".
                If IsNumeric(gt.Track) Then
                    If My.Settings.TrackFormat = "# (1,2,3 .... 11,12)" Then
                        strname &= CStr(gt.Track)
                    End If
                    If My.Settings.TrackFormat = "## (01, 02, 03, ... 11, 12)" Then
                        strname &= Format(CLng(gt.Track), "00")
                    End If
                    If My.Settings.TrackFormat = "### (001, 002, 003, ... 011, 012)" Then
                        strname &= Format(CLng(gt.Track), "000")
                    End If
                End If
            ElseIf chr = "%y" Then
                strname &= CStr(gt.Year)
            ElseIf chr = "%t" Then
                strname &= gt.Title
            ElseIf chr = "%c" Then
                strname &= gt.Comment
            ElseIf chr = "%g" Then
                strname &= gt.FirstGenre
            End If

            ' "0" is the reset value from ParseDirective and means no separator for this slot.
            If Not mSep(CInt(iloop)) = "0" Then
                strname &= mSep(CInt(iloop))
            End If

        Next
        'change type of string
        Select Case My.Settings.TagCharacter
            Case CStr(1)
                strname = LCase(strname)
            Case CStr(2)
                strname = UCase(strname)
            Case CStr(3)
                ' Only a letter that follows a space is uppercased; the first character and the
                ' other letters keep their case.
                Dim i2 As Long
                For i2 = 1 To Len(strname)
                    If Mid(strname, CInt(i2), 1) = " " Then
                        strname = Mid(strname, 1, CInt(i2)) & UCase(Mid(strname, CInt(i2 + 1), 1)) & Mid(strname, CInt(i2 + 2), Len(strname) - 2)
                    End If
                Next
        End Select

        ' Invalid Windows filename characters become spaces before the user rules run, so a rule
        ' can still act on those spaces. Case changes happen before both steps, so the case of a
        ' replacement is kept.
        strname = RemoveUnChars(strname)
        strname = ReplaceUnChars(strname)

        ' A drive root such as "C:\" already ends in a backslash, so no separator is added.
        If Len(strPath) > 3 Then
            strname = strPath & "\" & strname & strExt
        Else
            strname = strPath & strname & strExt
        End If

        txtNewFilename.Text = strname

        ' In preview mode only the text box is updated and "" is returned.
        If mRename Then
            Dim filename As New FileInfo(txtNewFilename.Text)
            ' An existing target is never overwritten; the function then returns "" and the file
            ' is left as it was.
            If filename.Exists Then Return strnewfilename
            Rename(strFilename, txtNewFilename.Text)
            strnewfilename = txtNewFilename.Text
        End If
        RenameFile = strnewfilename
    End Function

    Public Function ParseDirective(ByVal strDirective As String, ByVal strFilename As String, ByVal bWrite As Boolean) As Boolean
        Dim i As Long
        Dim bCanConvert As Boolean
        Dim chr As String

        ' Clears the slots of the last parse before counting again; "0" is the value RenameFile
        ' reads as "no separator".
        For i = 1 To iCount
            mDeli(CInt(i)) = CInt(0)
            mSep(CInt(i)) = CStr(0)
            mDirec(CInt(i)) = CStr(0)
        Next
        iCount = 0

        ' The whole pattern is lowercased, so "%A" is accepted and separators are lowercased too.
        strDirective = LCase(strDirective)

        For i = 1 To Len(strDirective)
            chr = Mid(strDirective, CInt(i), 1)
            If chr = "%" Then
                Select Case Mid(strDirective, CInt(i + 1), 1)
                    Case "a"
                        bCanConvert = True
                    Case "i"
                        bCanConvert = True
                    Case "n"
                        bCanConvert = True
                    Case "y"
                        bCanConvert = True
                    Case "t"
                        bCanConvert = True
                    Case "c"
                        bCanConvert = True
                    Case "g"
                        bCanConvert = True
                    ' An unknown code such as "%x" is not recorded, so its text ends up inside the
                    ' previous separator.
                    Case Else
                        bCanConvert = False
                End Select

                If bCanConvert Then
                    iCount += 1
                    mDeli(CInt(iCount)) = CInt(i)
                    mDirec(CInt(iCount)) = Mid(strDirective, CInt(i), 2)
                    If iCount > 1 Then
                        ' The separator for a directive runs from just after its two characters up
                        ' to the next directive. For "%n - %t": mDeli(1)=1, mDeli(2)=6, so mSep(1)
                        ' = Mid(s, 3, 6-1-2) = " - ". Text after the last directive and before the
                        ' first one is never stored.
                        mSep(CInt(iCount - 1)) = Mid(strDirective, CInt(mDeli(CInt(iCount - 1)) + 2), mDeli(CInt(iCount)) - mDeli(CInt(iCount - 1)) - 2)
                    End If
                End If

            End If
        Next

    End Function

    Private Sub cmbTrackFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTrackFormat.SelectedIndexChanged
        ' Save the setting before the preview, because RenameFile reads My.Settings.TrackFormat.
        My.Settings.TrackFormat = cmbTrackFormat.Text
        My.Settings.Save()
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub
    Private Sub optOnlyLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyLow.CheckedChanged
        SaveTagCharacter()
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub
    Private Sub optOnlyUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyUp.CheckedChanged
        SaveTagCharacter()
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub
    Private Sub optOnlyFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyFirst.CheckedChanged
        SaveTagCharacter()
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub
    Private Sub btnHelp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp2.Click
        Dim strMsg As String = "Using Settings : " & vbLf & vbLf
        strMsg &= "--------------------------------------" & vbLf
        strMsg &= "%a = Album" & vbLf
        strMsg &= "%i = Artist" & vbLf
        strMsg &= "%n = Track" & vbLf
        strMsg &= "%y = Year" & vbLf
        strMsg &= "%t = Title" & vbLf
        strMsg &= "%c = Comment" & vbLf
        strMsg &= "%g = Genre" & vbLf
        strMsg &= "--------------------------------------" & vbLf & vbLf
        MsgBox(strMsg, MsgBoxStyle.Information, "Help")
    End Sub
    Private Sub txtSetting2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSettings2.LostFocus
        My.Settings.TagToFilename = txtSettings2.Text
        My.Settings.Save()
    End Sub

    Private Sub txtSetting2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSettings2.TextChanged
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub


    Public Function RemoveUnChars(ByVal strFilename As String) As String

        For i As Long = 1 To Len(strFilename)
            Dim strChar As String = Mid(strFilename, CInt(i), 1)
            If strChar = ":" Or strChar = "/" Or strChar = "\" Or strChar = "*" Or strChar = "?" Or strChar = Chr(34) Or strChar = "|" Then
                ' Each match is swapped for one space, so the length and the loop indexes stay the
                ' same.
                strFilename = Mid(strFilename, 1, CInt(i - 1)) & " " & Mid(strFilename, CInt(i + 1), Len(strFilename) - 1)
            End If
        Next

        Return strFilename
    End Function

    Public Function ReplaceUnChars(ByVal strFilename As String) As String
        Dim node As Node
        Dim strShould As String = ""
        Dim strNewShould As String = ""

        Dim strChar As String = ""

        ' Rules run in list order, so a later rule sees the output of an earlier one. Tag holds
        ' the character to find and cell 1 holds its replacement.
        For Each node In lvReplace.Nodes
            strShould = CStr(node.Tag)
            strNewShould = node.Cells(1).Text

            For i As Long = 1 To Len(strFilename)
                strChar = Mid(strFilename, CInt(i), 1)

                If strChar = strShould Then
                    strFilename = Mid(strFilename, 1, CInt(i - 1)) & strNewShould & Mid(strFilename, CInt(i + 1), Len(strFilename) - 1)
                End If
            Next
        Next
        Return strFilename
    End Function

    Private Sub btnAdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd2.Click
        Dim node2 As New Node
        Dim strBefore As String = ""
        Dim strAfter As String = ""

        ' A space, or a character already in lvReplace2, is not rejected here.
        strBefore = InputBox("Set char to replace: ", "Replace", strBefore)

        If strBefore = ":" Or strBefore = "/" Or strBefore = "\" Or strBefore = "*" Or strBefore = "?" Or strBefore = Chr(34) Or strBefore = "|" Then
            MsgBox("The " & strBefore & " char is not allowed in filenames in Windows.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        strAfter = InputBox("Set char to replace: ", "Replace", strAfter)

        If strAfter = ":" Or strAfter = "/" Or strAfter = "\" Or strAfter = "*" Or strAfter = "?" Or strAfter = Chr(34) Or strAfter = "|" Then
            MsgBox("The " & strAfter & " char is not allowed in filenames in Windows.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        ' The same pair in both boxes would do nothing, so it is rejected.
        If strBefore = strAfter Then
            MsgBox("Please select two different chars to replace.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        node2.Text = strBefore
        node2.Tag = strBefore
        node2.Cells.Add(New Cell(strAfter))
        ' New rules go to lvReplace2 only.
        lvReplace2.Nodes.Add(node2)

        saveReplace()
    End Sub

    Private Sub btnRemove2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove2.Click
        If lvReplace2.SelectedNodes.Count = 0 Then
            Exit Sub
        End If
        Dim node As New Node
        ' Selected nodes are gathered first, because removing from lvReplace2.Nodes while
        ' enumerating it would break the For Each.
        Dim nodelist As New NodeCollection

        For Each node In lvReplace2.Nodes
            If node.IsSelected Then nodelist.Add(node)
        Next

        For Each node In nodelist
            lvReplace2.Nodes.Remove(node)
        Next
        saveReplace()
    End Sub

    ''' <summary>
    ''' Each rule is stored as its before text followed by its after text, with no delimiter. For
    ''' example, "_" to " " and "&amp;" to "+" give "_ &amp;+". loadReplace reads the string back as
    ''' one-character pairs, so the format holds only while every before and after text is exactly
    ''' one character.
    ''' </summary>
    Public Sub saveReplace()
        Dim node As Node
        Dim strReplace As String = ""

        For Each node In lvReplace.Nodes
            strReplace &= node.Text
            strReplace &= node.Cells(1).Text
        Next

        My.Settings.TagToFilenameReplace = strReplace
        My.Settings.Save()
        strReplace = ""

        For Each node In lvReplace2.Nodes
            strReplace &= node.Text
            strReplace &= node.Cells(1).Text
        Next

        My.Settings.FilenameToTag_Replace = strReplace
        My.Settings.Save()
    End Sub

    Public Sub loadReplace()
        Dim strReplace As String = ""
        Dim i As Integer
        Dim strBef As String = ""
        Dim strAfter As String = ""

        strReplace = My.Settings.TagToFilenameReplace

        ' Step 2 walks the pairs written by saveReplace; an odd trailing character yields a rule
        ' with an empty replacement.
        For i = 1 To Len(strReplace) Step 2
            Dim node As New Node
            strBef = Mid(strReplace, CInt(i), 1)
            strAfter = Mid(strReplace, CInt(i + 1), 1)
            node.Text = strBef
            node.Tag = strBef
            node.Cells.Add(New Cell(strAfter))
            lvReplace.Nodes.Add(node)
        Next

        strBef = ""
        strAfter = ""

        strReplace = My.Settings.FilenameToTag_Replace

        For i = 1 To Len(strReplace) Step 2
            Dim node As New Node
            strBef = Mid(strReplace, CInt(i), 1)
            strAfter = Mid(strReplace, CInt(i + 1), 1)
            node.Text = strBef
            node.Tag = strBef
            node.Cells.Add(New Cell(strAfter))
            lvReplace2.Nodes.Add(node)
        Next

    End Sub


    Public Sub LoadRootTree()

        Dim drives As DriveInfo() = DriveInfo.GetDrives()
        Dim d As DriveInfo
        Dim NewDR As Node

        sysTree.BeginUpdate()

        For Each d In drives
            ' Fixed drives are always listed. Network and CD drives are listed only when their
            ' start-up settings are on.
            If d.DriveType = DriveType.Fixed Then
                NewDR = New Node
                NewDR.Tag = d
                ' "C:\" is shown as "C:".
                NewDR.Text = d.Name.Replace("\", "")
                NewDR.Image = My.Resources.HardDrive
                NewDR.Cells.Add(New Cell("Local Disk"))
                NewDR.Cells.Add(New Cell)
                sysTree.Nodes.Add(NewDR)
                ' The expander is shown before any children are loaded, so BeforeExpand can fill
                ' the node on demand.
                NewDR.ExpandVisibility = eNodeExpandVisibility.Visible
            End If

            If d.DriveType = DriveType.Network And My.Settings.LoadNASAtStart Then
                NewDR = New Node
                NewDR.Tag = d
                NewDR.Text = d.Name.Replace("\", "")
                NewDR.Image = My.Resources.harddisk_network
                NewDR.Cells.Add(New Cell("Local Disk"))
                NewDR.Cells.Add(New Cell)
                sysTree.Nodes.Add(NewDR)
                NewDR.ExpandVisibility = eNodeExpandVisibility.Visible
            End If

            If d.DriveType = DriveType.CDRom And My.Settings.LoadCDAtStart Then
                NewDR = New Node
                NewDR.Tag = d
                NewDR.Text = d.Name.Replace("\", "")
                NewDR.Image = My.Resources.cd_gold
                NewDR.Cells.Add(New Cell("Local Disk"))
                NewDR.Cells.Add(New Cell)
                sysTree.Nodes.Add(NewDR)
                NewDR.ExpandVisibility = eNodeExpandVisibility.Visible
            End If
        Next d
        sysTree.EndUpdate()

        _RightAlignFileSizeStyle = New ElementStyle
        _RightAlignFileSizeStyle.TextAlignment = eStyleTextAlignment.Far

    End Sub


    Private Sub systree_BeforeExpand(ByVal sender As System.Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeCancelEventArgs) Handles sysTree.BeforeExpand
        Dim node As Node = e.Node
        Dim bGetFile As Boolean
        ' Subfolders are loaded only for a node that has no children yet, so expanding again does
        ' not add duplicates. The file list is still rebuilt every time.
        If node.Nodes.Count > 0 Then
            bGetFile = False
        Else
            bGetFile = True
        End If

        If TypeOf node.Tag Is DriveInfo Then
            sysTree.BeginUpdate()
            Dim drive As DriveInfo = CType(node.Tag, DriveInfo)
            LoadDirectories(node, drive.RootDirectory, bGetFile)
            node.ExpandVisibility = eNodeExpandVisibility.Auto
            ' EndUpdate(True) redraws after the new children are added.
            sysTree.EndUpdate(True)

        ElseIf TypeOf node.Tag Is DirectoryInfo Then
            LoadDirectories(node, CType(node.Tag, DirectoryInfo), bGetFile)
        End If
    End Sub

    Private Sub systree_NodeDblClick(ByVal sender As System.Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles sysTree.NodeDoubleClick
        Dim node As Node = e.Node
        Dim bGetFile As Boolean
        If node.Nodes.Count > 0 Then
            bGetFile = False
        Else
            bGetFile = True
        End If

        If TypeOf node.Tag Is DriveInfo Then
            sysTree.BeginUpdate()
            Dim drive As DriveInfo = CType(node.Tag, DriveInfo)
            LoadDirectories(node, drive.RootDirectory, bGetFile)
            node.ExpandVisibility = eNodeExpandVisibility.Auto
            sysTree.EndUpdate(True)

        ElseIf TypeOf node.Tag Is DirectoryInfo Then
            LoadDirectories(node, CType(node.Tag, DirectoryInfo), bGetFile)
        End If
    End Sub

    Private Sub LoadDirectories(ByVal parent As Node, ByVal directoryInfo As DirectoryInfo, ByVal aType As Boolean)
        Dim directories As DirectoryInfo()
        Dim d As DirectoryInfo
        Dim files As FileInfo()
        Dim fi As FileInfo
        Dim nd As Node

        If aType = True Then
            directories = directoryInfo.GetDirectories()
            For Each d In directories

                Dim x As Double = CStr(d.Attributes) & CStr(2)

                If Not x = 2 Then

                    nd = New Node
                    nd.Tag = d
                    nd.Text = d.Name
                    nd.Image = My.Resources.FolderClosed
                    nd.ImageExpanded = My.Resources.FolderOpen
                    nd.Cells.Add(New Cell("Local Folder"))
                    nd.Cells.Add(New Cell(CStr(d.CreationTime)))
                    nd.ExpandVisibility = eNodeExpandVisibility.Visible
                    parent.Nodes.Add(nd)

                End If
            Next
        End If

        ' The file list shows only the folder just opened, so it is cleared first.
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        files = directoryInfo.GetFiles()
        For Each fi In files
            ' The extension is lowercased so that ".MP3" and ".mp3" are handled alike.
            If ProofExtension(LCase(fi.Extension)) Then
                LoadFileToList(fi.FullName)
            End If
        Next
        ' The first file is selected when the folder has any, and SelectNode then runs even for an
        ' empty list.
        If lView.Nodes.Count > 0 Then
            lView.SelectedNodes.Add(lView.Nodes(0))
        End If
        SelectNode()
    End Sub

    ''' <summary>
    ''' Files that fail the extension check are not added.
    ''' </summary>
    Public Function LoadFileToList(ByVal strFileName As String) As Boolean
        Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFileName)
        If Not ProofExtension(LCase(fi.Extension)) Then Exit Function
        Dim gt As New GenericTag(fi.FullName)
        gt.ReadFromTag()
        Dim nNode As New Node
        ' Tag and Text both hold the full path of the file.
        nNode.Tag = CStr(fi.FullName)
        nNode.Text = CStr(fi.FullName)
        nNode.Image = My.Resources.document
        lView.Nodes.Add(nNode)
        lView.Refresh()
    End Function


End Class
