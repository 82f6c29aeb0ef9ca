Imports System.IO

Partial Public Class Renamer

    Inherits System.Windows.Forms.Form


    Private Sub Renamer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadRootTree()
        ' Set on load so every later database call uses this folder.
        dbPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\PelraVexTranscoder"
        txtSettings2.Text = My.Settings.TagToFilename
        cmbTrackFormat.Text = My.Settings.TrackFormat
        txtSetting.Text = My.Settings.FilenameToTag_Setting

        ' Stored values 1 to 3 map to the options that SaveTagCharacter writes. Any other value
        ' leaves the designer defaults.
        Select Case My.Settings.TagCharacter
            Case 1
                optOnlyLow.Checked = True
            Case 2
                optOnlyUp.Checked = True
            Case 3
                optOnlyFirst.Checked = True
        End Select

        Select Case My.Settings.FilenameToTag_Char
            Case 1
                optLow.Checked = True
            Case 2
                optUp.Checked = True
            Case 3
                optFirst.Checked = True
        End Select

        loadReplace()
    End Sub

    Private Sub txtOldFilename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldFilename.TextChanged
        ' Empty text skips parsing and renaming altogether.
        If txtOldFilename.Text = "" Then Exit Sub
        ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
        RenameFile(txtOldFilename.Text, False)
    End Sub

    Sub SaveTagCharacter()
        ' If no option is checked, the previous value is saved unchanged.
        If optOnlyLow.Checked = True Then My.Settings.TagCharacter = 1
        If optOnlyUp.Checked = True Then My.Settings.TagCharacter = 2
        If optOnlyFirst.Checked = True Then My.Settings.TagCharacter = 3

        My.Settings.Save()
    End Sub


    Private Sub btnOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK2.Click
        Dim OldFilename As String
        Dim NewFilename As String
        Dim NewDirectoryName As String
        Dim NewName As String
        Dim FullName As String
        Dim vInfo As FileInfo
        Dim SQL As String

        With Me.lView
            ' Maximum counts only the selected nodes. The loop walks every node but advances the
            ' bar only for selected ones, so it ends exactly at Maximum.
            Dim x As Long = Me.lView.SelectedNodes.Count
            ProgressBar1.Maximum = x
            ProgressBar1.Value = 0
            For Each Node As DevComponents.AdvTree.Node In .Nodes
                If Node.IsSelected Then
                    OldFilename = Node.Tag
                    ' ParseDirective runs for each file before RenameFile, in the same order as
                    ' the txtOldFilename handler.
                    ParseDirective(txtSettings2.Text, OldFilename, False)

                    NewFilename = ""
                    If chkRename.Checked = False Then
                        NewFilename = RenameFile(OldFilename, True)
                    Else
                        NewFilename = RenameFile(OldFilename, False)
                    End If

                    ' An empty result means no new name. Node.Tag is read as the source path on
                    ' the next run, so it must be updated to keep pointing at the renamed file.
                    If NewFilename <> "" And chkRename.Checked = False Then
                        Node.Text = NewFilename
                        Node.Tag = NewFilename
                    End If

                    ' This runs whenever a new name came back, whether or not chkRename is
                    ' checked. The database is never touched for files where RenameFile returned
                    ' an empty string.
                    If chkUpdateDatabase.Checked <> False And NewFilename <> "" Then
                        ' FileInfo splits the new path into its parts. For example, C:\Music\A\01
                        ' Song.mp3 gives Path C:\Music\A and ShortName 01 Song.mp3.
                        vInfo = New FileInfo(NewFilename)
                        NewDirectoryName = vInfo.DirectoryName
                        NewName = vInfo.Name
                        FullName = vInfo.FullName

                        ' Each value is wrapped in double quotes and any double quote inside it is
                        ' doubled, so a quote in a path cannot end the literal early.
                        SQL = "Update files set FullName=" & Chr(34) & Replace(FullName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & ", ShortName=" & Chr(34) & Replace(NewName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & ", Path=" & Chr(34) & Replace(NewDirectoryName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & " where FullName = " & Chr(34) & Replace(OldFilename, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                        ExecuteNonQuery(SQL, dbPath)
                        ' Playlist rows are matched on the old full path, the same key as the
                        ' files update, so playlists follow the renamed file.
                        SQL = "Update Playlist set FullName=" & Chr(34) & Replace(FullName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & " where FullName = " & Chr(34) & Replace(OldFilename, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                        ExecuteNonQuery(SQL, dbPath)
                    End If
                    ProgressBar1.Value = ProgressBar1.Value + 1
                End If
            Next

        End With
    End Sub

End Class
