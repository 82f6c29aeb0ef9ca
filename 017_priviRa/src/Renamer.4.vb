Imports System.IO
Imports System.IO.FileInfo
Imports System.Collections.Generic

Partial Public Class Renamer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The match is exact and case-sensitive, including the leading dot, so ".MP3" is rejected.
    ''' </summary>
    Public Function ProofExtension(ByVal strExt As String) As Boolean
        Dim bCheck As Boolean = False
        If strExt = ".asf" Then bCheck = True
        If strExt = ".wma" Then bCheck = True
        If strExt = ".wmv" Then bCheck = True
        If strExt = ".avi" Then bCheck = True
        If strExt = ".flac" Then bCheck = True
        If strExt = ".mpc" Then bCheck = True
        If strExt = ".mp+" Then bCheck = True
        If strExt = ".mpp" Then bCheck = True
        If strExt = ".mpeg" Then bCheck = True
        If strExt = ".mpg" Then bCheck = True
        If strExt = ".mpe" Then bCheck = True
        If strExt = ".mpv3" Then bCheck = True
        If strExt = ".mp3" Then bCheck = True
        If strExt = ".ogg" Then bCheck = True
        If strExt = ".wav" Then bCheck = True
        If strExt = ".wv" Then bCheck = True
        If strExt = ".flac" Then bCheck = True
        If strExt = ".ape" Then bCheck = True
        If strExt = ".tta" Then bCheck = True
        If strExt = ".ofr" Then bCheck = True
        If strExt = ".ofs" Then bCheck = True
        If strExt = ".spx" Then bCheck = True
        If strExt = ".mid" Then bCheck = True
        If strExt = ".midi" Then bCheck = True
        Return bCheck
    End Function
    Public Sub ShowContext(ByVal strButton As String)
        ' e.Button.ToString gives "Right" for MouseButtons.Right. The menu opens at the cursor in
        ' screen coordinates.
        If strButton = "Right" Then
            Dim gp As Point
            gp = New Point(MousePosition.X, MousePosition.Y)
            mnuContext.Show(gp)
        End If
    End Sub
    Private Sub lView_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lView.MouseUp
        ShowContext(e.Button.ToString)
    End Sub
    Public Sub SelectNode()
        Dim oNode As New DevComponents.AdvTree.Node
        Dim strFileName As String
        Dim oInformation As GenericTag
        Dim fInfo As FileInfo

        If lView.SelectedNodes.Count = 0 Then Exit Sub
        oNode = lView.SelectedNodes(0)
        ' Node tags hold the full file path.
        strFileName = oNode.Tag

        'Read File Information


        fInfo = New FileInfo(strFileName)
        oInformation = New GenericTag(strFileName)

        oInformation.ReadFromTag()
        lblFile.Text = strFileName
        txtOldFilename.Text = fInfo.FullName

        txtIDAlbum.Text = oInformation.Album
        txtIDArtist.Text = oInformation.FirstPerformer
        ' An empty performer falls back to the first album artist.
        If txtIDArtist.Text = "" Then txtIDArtist.Text = oInformation.FirstAlbumArtist
        txtIDYear.Text = oInformation.Year
        txtIDTrack.Text = oInformation.Track
        txtIDTitle.Text = oInformation.Title
        lblFile.Text = strFileName

        TestRenaming()
    End Sub
    Private Sub lView_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lView.NodeClick
        SelectNode()

    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        Dim oNode As DevComponents.AdvTree.Node = New DevComponents.AdvTree.Node
        ' Only top-level nodes are selected.
        For Each oNode In lView.Nodes
            lView.SelectedNodes.Add(oNode)
        Next
    End Sub
    Private Sub UnselectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnselectAllToolStripMenuItem.Click
        lView.SelectedNodes.Clear()
    End Sub
    Public Sub RenameFromFile(ByVal strFileName As String, ByVal strFile As String)
        Dim bExit As Boolean
        Dim ListPerformer As List(Of String)
        Dim st As GenericTag
        Dim oInformation As GenericTag
        Dim i As Integer
        Dim strAlbum As String
        Dim strArtist As String
        Dim strTitle As String
        Dim strYear As String
        Dim strTrack As String
        Dim strData As Object = 1
        Dim strElement As String
        Dim strChar As String
        Dim strChar2 As String
        Dim strChar3 As String
        Dim strChar4 As String
        Dim strChar5 As String
        Dim strValue As Integer
        Dim strValue2 As Integer
        Dim strValue3 As String
        Dim strValue4 As String
        Dim strValue5 As String
        Dim strFormat As String
        Dim strEnd As String
        Dim strEnd2 As String
        Dim strEnd3 As String
        Dim strEnd4 As String
        Dim strEnd5 As String
        Dim lPosValue As Integer
        Dim lPosValue2 As Integer
        Dim lPosValue3 As Integer
        Dim lPosValue4 As Integer
        Dim lPosValue5 As Integer
        Dim strFormatValue1 As Integer
        Dim strFormatValue3 As String
        Dim strFormatValue4 As String
        Dim strFormatvalue5 As String
        Dim strExt As String
        Dim strSetting As String

        strEnd = ""
        strEnd2 = ""
        strEnd3 = ""
        strEnd4 = ""
        strEnd5 = ""
        strValue = 0
        strValue2 = 0
        strValue3 = 0
        strValue4 = 0
        strValue5 = 0
        strSetting = txtSetting.Text

        Dim fInfo As FileInfo
        fInfo = New FileInfo(strFileName)
        strExt = fInfo.Extension
        ' The incoming strFile is discarded; only the file name without its extension is parsed,
        ' e.g. "01_-_A.mp3" minus ".mp3" gives "01_-_A".
        strFile = Mid(fInfo.Name, 1, Len(fInfo.Name) - Len(strExt))
        strAlbum = ""
        strArtist = ""
        strTitle = ""
        strYear = 0
        strTrack = 0

        oInformation = New GenericTag(strFileName)
        oInformation.ReadFromTag()
        strAlbum = oInformation.Album
        strArtist = oInformation.FirstPerformer
        strTitle = oInformation.Title
        strYear = oInformation.Year
        strTrack = oInformation.Track

        ' 1
        strFormatValue1 = InStr(1, strSetting, "%", CompareMethod.Binary)
        ' A setting without any "%" leaves the tags untouched.
        If strFormatValue1 = 0 Then Exit Sub
        ' Placeholders are two characters, "%" plus one letter. Letters other than n, t, i, a and
        ' y are skipped by the Select Case and leave that field as read from the tag.
        strChar = Mid(strSetting, strFormatValue1, 2)

        lPosValue = InStr(strFormatValue1 + 2, strSetting, "%", CompareMethod.Binary)
        ' strEnd is the literal text between the first and second placeholder. The setting needs a
        ' second "%": otherwise lPosValue is 0, the length is negative and Mid throws.
        strEnd = Mid(strSetting, strFormatValue1 + 2, lPosValue - (strFormatValue1 + 2))

        ' The separator search ignores case and takes the first match, so a field that itself
        ' contains the following separator is cut short there.
        strValue = InStr(1, strFile, strEnd, CompareMethod.Text)

        ' The first field starts at the same position in the file name as the first "%" in the
        ' setting, so any text before it must be equally long in both. With the help example
        ' "%n_-_..." on "01_-_MyArtist...", strEnd is "_-_", strValue is 3 and the element is
        ' Mid(1, 2) = "01".
        strElement = Mid(strFile, strFormatValue1, strValue - strFormatValue1)

        Select Case strChar
            Case "%n"
                ' Track text that is not numeric falls back to the track already stored in the
                ' tag.
                If IsNumeric(strElement) Then
                    strTrack = strElement
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strElement
            Case "%i"
                strArtist = strElement
            Case "%a"
                strAlbum = strElement
            Case "%y"
                strYear = strElement
        End Select

        ' Each later step reads the placeholder at the previous "%" position and searches for its
        ' separator from the end of the previous one. In help example step 2, strChar2 is "%i",
        ' strEnd2 "_-_" is found at 14, and the field is Mid(6, 8) = "MyArtist".
        lPosValue2 = InStr(lPosValue + 1, strSetting, "%")
        strChar2 = Mid(strSetting, lPosValue, 2)
        '2
        If lPosValue2 = 0 Then
            ' No further "%" means this placeholder is the last one; bExit then skips the
            ' remaining steps.
            If lPosValue + 1 <> Len(strSetting) Then
                strEnd2 = Mid(strSetting, lPosValue + 2, Len(strSetting) - lPosValue + 1)
                strFormat = Mid(strFile, strValue + Len(strEnd), Len(strFile) - strValue - Len(strEnd2) - 1)
                bExit = True
            Else
                strFormat = Mid(strFile, strValue + Len(strEnd), Len(strFile) - strValue - Len(strEnd) + 1)
                bExit = True
            End If
        Else
            strEnd2 = Mid(strSetting, lPosValue + 2, lPosValue2 - (lPosValue + 2))
            strValue2 = InStr(strValue + Len(strEnd), strFile, strEnd2, CompareMethod.Text)
            strFormat = Mid(strFile, strValue + Len(strEnd), strValue2 - (strValue + Len(strEnd)))
        End If

        Select Case strChar2
            Case "%n"
                If IsNumeric(strFormat) Then
                    strTrack = strFormat
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strFormat
            Case "%i"
                strArtist = strFormat
            Case "%a"
                strAlbum = strFormat
            Case "%y"
                strYear = strFormat
        End Select
        If bExit Then

            GoTo WriteTag
        End If

        ' 3
        lPosValue3 = InStr(lPosValue2 + 1, strSetting, "%")
        strChar3 = Mid(strSetting, lPosValue2, 2)
        If lPosValue3 = 0 Then
            If lPosValue2 + 1 <> Len(strSetting) Then
                strEnd3 = Mid(strSetting, lPosValue + 2, Len(strSetting) - lPosValue2 - 2)
                strFormatValue3 = Mid(strFile, strValue2 + Len(strEnd2), Len(strFile) - strValue2 - Len(strEnd3) - 2)
                bExit = True
            Else
                strFormatValue3 = Mid(strFile, strValue2 + Len(strEnd2), Len(strFile) - strValue2 - Len(strEnd2) + 1)
                bExit = True
            End If
        Else
            strEnd3 = Mid(strSetting, lPosValue2 + 2, lPosValue3 - (lPosValue2 + 2))
            strValue3 = InStr(strValue2 + Len(strEnd2), strFile, strEnd3, CompareMethod.Text)
            strFormatValue3 = Mid(strFile, strValue2 + Len(strEnd2), strValue3 - (strValue2 + Len(strEnd2)))
        End If

        Select Case strChar3
            Case "%n"
                If IsNumeric(strFormatValue3) Then
                    strTrack = strFormatValue3
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strFormatValue3
            Case "%i"
                strArtist = strFormatValue3
            Case "%a"
                strAlbum = strFormatValue3
            Case "%y"
                strYear = strFormatValue3
        End Select
        If bExit Then

            GoTo WriteTag
        End If

        '4
        lPosValue4 = InStr(lPosValue3 + 1, strSetting, "%")
        strChar4 = Mid(strSetting, lPosValue3, 2)
        If lPosValue4 = 0 Then
            If lPosValue3 + 1 <> Len(strSetting) Then
                strEnd4 = Mid(strSetting, lPosValue2 + 2, Len(strSetting) - lPosValue3 - 2)
                strFormatValue4 = Mid(strFile, strValue3 + Len(strEnd3), Len(strFile) - strValue3 - Len(strEnd4) - 2)
                bExit = True
            Else
                ' When the last placeholder ends the setting, the field runs to the end of the
                ' name. In help example step 4, this is Mid(27, 32 - 24 - 3 + 1 = 6) = "MyYear".
                strFormatValue4 = Mid(strFile, strValue3 + Len(strEnd3), Len(strFile) - strValue3 - Len(strEnd3) + 1)
                bExit = True
            End If
        Else
            strEnd4 = Mid(strSetting, lPosValue3 + 2, lPosValue4 - (lPosValue3 + 2))
            strValue4 = InStr(strValue3 + Len(strEnd3), strFile, strEnd4, CompareMethod.Text)
            strFormatValue4 = Mid(strFile, strValue3 + Len(strEnd3), strValue4 - (strValue3 + Len(strEnd3)))
        End If

        Select Case strChar4
            Case "%n"
                If IsNumeric(strFormatValue4) Then
                    strTrack = strFormatValue4
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strFormatValue4
            Case "%i"
                strArtist = strFormatValue4
            Case "%a"
                strAlbum = strFormatValue4
            Case "%y"
                strYear = strFormatValue4
        End Select
        If bExit Then

            GoTo WriteTag
        End If

        'Step 5

        lPosValue5 = InStr(lPosValue4 + 1, strSetting, "%")
        strChar5 = Mid(strSetting, lPosValue4, 2)
        If lPosValue5 = 0 Then
            If lPosValue4 + 1 <> Len(strSetting) Then
                strEnd5 = Mid(strSetting, lPosValue3 + 2, Len(strSetting) - lPosValue4 - 2)
                strFormatvalue5 = Mid(strFile, strValue4 + Len(strEnd4), Len(strFile) - strValue4 - Len(strEnd5) - 2)
                bExit = True
            Else
                strFormatvalue5 = Mid(strFile, strValue4 + Len(strEnd4), Len(strFile) - strValue4 - Len(strEnd4))
                bExit = True
            End If
        Else
            strEnd5 = Mid(strSetting, lPosValue4 + 2, lPosValue3 - (lPosValue4 + 2))
            strValue5 = InStr(strValue4 + Len(strEnd5), strFile, strEnd5, CompareMethod.Text)
            strFormatvalue5 = Mid(strFile, strValue4 + Len(strEnd4), strValue5 - (strValue4 + Len(strEnd4)))
        End If

        Select Case strChar5
            Case "%n"
                If IsNumeric(strFormatvalue5) Then
                    strTrack = strFormatvalue5
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strFormatvalue5
            Case "%i"
                strArtist = strFormatvalue5
            Case "%a"
                strAlbum = strFormatvalue5
            Case "%y"
                strYear = strFormatvalue5
        End Select

WriteTag:
        ' Every path, including the bExit jumps, ends here. A non-numeric track shows an error and
        ' nothing is written.
        If Not IsNumeric(strTrack) = True Then
            MsgBox("Wrong Track number.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        ' Replacement pairs run in list order and touch album, artist and title only; year and
        ' track are written as parsed. They run before FormatChar, so a character replaced by a
        ' space counts as a word break for title case.
        For i = 0 To lvReplace.Nodes.Count - 1
            Dim strOld As String
            Dim strNew As String
            strOld = lvReplace.Nodes.Item(i).Text
            strNew = lvReplace.Nodes.Item(i).Cells(1).Text
            ' "(Space)" and "(Empty)" in the replacement column stand for a single space and for
            ' deleting the character.
            Select Case strNew
                Case "(Space)"
                    strNew = " "
                Case "(Empty)"
                    strNew = ""
            End Select
            strAlbum = Replace(strAlbum, strOld, strNew)
            strArtist = Replace(strArtist, strOld, strNew)
            strTitle = Replace(strTitle, strOld, strNew)
        Next
        strAlbum = FormatChar(strAlbum)
        strTitle = FormatChar(strTitle)
        strArtist = FormatChar(strArtist)

        st = New GenericTag(strFileName)
        st.ReadFromTag()
        ListPerformer = New List(Of String)()

        st.Album = strAlbum
        ' One list serves both performers and album artists, so the parsed artist is the only
        ' entry given for each.
        ListPerformer.Add(strArtist)
        st.Performers = ListPerformer
        st.AlbumArtists = ListPerformer
        st.Title = strTitle
        st.Year = strYear
        st.Track = strTrack
        st.SaveToTag()


    End Sub

    ''' <summary>
    ''' Lower wins over the other options, and First wins over Up. With none checked, the text is
    ''' returned unchanged.
    ''' </summary>
    Public Function FormatChar(ByVal strString As String) As String
        Dim strTemp As String = ""
        If optUp.Checked = False And optLow.Checked = False And optFirst.Checked = False Then Return strString
        If optLow.Checked = True Then
            strTemp = LCase(strString)
        Else
            If optUp.Checked = True Then
                strTemp = UCase(strString)
            End If
            If optFirst.Checked = True Then
                Dim ichar As Integer
                Dim strFirstChar As String
                Dim strNew As String
                strFirstChar = Mid(strString, 1, 1)
                strNew = UCase(strFirstChar)
                ' Replace with a count of 1 changes the first occurrence of this character, which
                ' is the one at position 1.
                strString = Replace(strString, strFirstChar, strNew, 1, 1)
                ' Title case only raises the letter after a space, "-", "_" or "."; other letters
                ' keep their case. For example, "my way-out" becomes "My Way-Out" and "my WAY"
                ' keeps "WAY".
                For ichar = 2 To Len(strString) - 1
                    strFirstChar = Mid(strString, ichar, 2)
                    ' UCase on the two-character pair leaves the separator as it is and raises the
                    ' letter. Replace then changes the first occurrence of that pair in the
                    ' string.
                    If Mid(strFirstChar, 1, 1) = " " And Not Mid(strFirstChar, 1, 2) = " " Then strNew = UCase(strFirstChar) : strString = Replace(strString, strFirstChar, strNew, 1, 1)
                    If Mid(strFirstChar, 1, 1) = "-" And Not Mid(strFirstChar, 1, 2) = "-" Then strNew = UCase(strFirstChar) : strString = Replace(strString, strFirstChar, strNew, 1, 1)
                    If Mid(strFirstChar, 1, 1) = "_" And Not Mid(strFirstChar, 1, 2) = "_" Then strNew = UCase(strFirstChar) : strString = Replace(strString, strFirstChar, strNew, 1, 1)
                    If Mid(strFirstChar, 1, 1) = "." And Not Mid(strFirstChar, 1, 2) = "." Then strNew = UCase(strFirstChar) : strString = Replace(strString, strFirstChar, strNew, 1, 1)
                Next
                strTemp = strString
            End If
        End If

        Return strTemp
    End Function
    Private Sub lView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lView.Click

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim oChar As String = ""
        Dim oChar2 As String = ""
        Dim oNode As DevComponents.AdvTree.Node
        oNode = New DevComponents.AdvTree.Node

        oChar = InputBox("Set char to replace: ", "Replace", oChar)
        ' Both inputs are checked against characters forbidden in Windows file names.
        If oChar = ":" Or oChar = "/" Or oChar = "\" Or oChar = "*" Or oChar = "?" Or oChar = """" Or oChar = "|" Then
            MsgBox("The " & oChar & " char is not allowed in filenames in Windows.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        oChar2 = InputBox("Set char to replace: ", "Replace", oChar2)
        If oChar2 = ":" Or oChar2 = "/" Or oChar2 = "\" Or oChar2 = "*" Or oChar2 = "?" Or oChar2 = """" Or oChar2 = "|" Then
            MsgBox("The " & oChar2 & " char is not allowed in filenames in Windows.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        ' This also rejects two cancelled or empty prompts, since InputBox returns "" for both.
        If oChar = oChar2 Then MsgBox("Please select two different chars to replace.", MsgBoxStyle.Critical, "Error") : Exit Sub
        oNode.Text = oChar
        oNode.Tag = oChar
        ' The second cell holds the replacement, read back as Cells(1) in RenameFromFile. Typing
        ' "(Space)" or "(Empty)" there maps to a space or a deletion.
        oNode.Cells.Add(New DevComponents.AdvTree.Cell(oChar2))
        lvReplace.Nodes.Add(oNode)
        saveReplace()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim strText As String
        strText = "%a = Album" & vbLf
        strText = strText & "%y = Year" & vbLf
        strText = strText & "%n = Track" & vbLf
        strText = strText & "%t = Title" & vbLf
        strText = strText & "%i = Interpret" & vbLf
        strText = strText & "----------------------------------" & vbLf
        ' This maps 01 to track, MyArtist to artist, MyTitle to title and MyYear to year; the
        ' extension is not part of the pattern.
        strText = strText & "Samplefile : 01_-_MyArtist_-_MyTitle_-_MyYear.MP3" & vbLf
        strText = strText & "Setting = %n_-_%i_-_%t_-_%y" & vbLf
        MsgBox(strText, MsgBoxStyle.Information, "Help")
        Return
    End Sub

End Class
