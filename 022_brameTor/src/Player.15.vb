Imports Un4seen.Bass

Partial Public Class Player
    Inherits System.Windows.Forms.Form

#Region "Visual Database"
    Public Function GenerateSQL(ByVal strValue As String)
        Dim sqlstr As Object = ""
        Dim sqlstrVal As String = ""
        Dim tmp()
        tmp = strValue.Split(",")
        If tmp(0) <> "" Then

            Select Case LCase(tmp(0))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = " where " & tmp(0) & " " & tmp(1) & " " & tmp(2)
                Case Else
                    sqlstrVal = " where " & tmp(0) & " " & tmp(1) & " " & Chr(34) & Replace(tmp(2), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        If tmp(3) <> "" Then
            Select Case LCase(tmp(3))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = sqlstrVal & " and " & tmp(3) & " " & tmp(4) & " " & tmp(5)
                Case Else
                    sqlstrVal = sqlstrVal & " and " & tmp(3) & " " & tmp(4) & " " & Chr(34) & Replace(tmp(5), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        If tmp(6) <> "" Then
            Select Case LCase(tmp(6))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = sqlstrVal & " and " & tmp(6) & " " & tmp(7) & " " & tmp(8)
                Case Else
                    sqlstrVal = sqlstrVal & " and " & tmp(6) & " " & tmp(7) & " " & Chr(34) & Replace(tmp(8), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        If tmp(9) <> "" Then
            Select Case LCase(tmp(9))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = sqlstrVal & " and " & tmp(9) & " " & tmp(10) & " " & tmp(11)
                Case Else
                    sqlstrVal = sqlstrVal & " and " & tmp(9) & " " & tmp(10) & " " & Chr(34) & Replace(tmp(11), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        If tmp(12) <> "" Then
            Select Case LCase(tmp(12))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = sqlstrVal & " and " & tmp(12) & " " & tmp(13) & " " & tmp(14)
                Case Else
                    sqlstrVal = sqlstrVal & " and " & tmp(12) & " " & tmp(13) & " " & Chr(34) & Replace(tmp(14), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        sqlstr = "Select * from files " & sqlstrVal
        Return sqlstr
    End Function
    Public Sub FillGrid(ByVal strSQL As String)
        lView.Nodes.Clear()
        Dim dbTable As DataTable
        dbTable = GetDataTable(strSQL, dbPath)

        For i As Integer = 0 To dbTable.Rows.Count - 1 Step +1
            Dim oNew As DevComponents.AdvTree.Node

            Dim mRating As gxRating.Rating
            Dim smRating As gxRating.sRating

            oNew = New DevComponents.AdvTree.Node

            oNew.Tag = dbTable.Rows(i).Item(0).ToString 'Fullname
            oNew.Text = dbTable.Rows(i).Item(11).ToString 'Rating
            Try
                oNew.Cells.Add(New DevComponents.AdvTree.Cell(CInt(dbTable.Rows(i).Item(7).ToString))) 'Track
            Catch ex As Exception
                oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(7).ToString)) 'Track
            End Try

            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(5).ToString)) 'Artist
            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(4).ToString)) 'Title

            Select Case My.Settings.Rating
                Case 0
                    oNew.Text = dbTable.Rows(i).Item(11).ToString
                Case 1
                    oNew.Text = ""
                    Select Case dbTable.Rows(i).Item(11)
                        Case 0
                            oNew.Image = My.Resources.pin_grey
                        Case 1
                            oNew.Image = My.Resources.pin_red
                        Case 2
                            oNew.Image = My.Resources.pin_orange
                        Case 3
                            oNew.Image = My.Resources.pin_yellow
                        Case 4
                            oNew.Image = My.Resources.pin_blue
                        Case 5
                            oNew.Image = My.Resources.pin_green
                    End Select
                Case 2
                    oNew.Text = ""
                    Select Case dbTable.Rows(i).Item(11)
                        Case 0
                        Case 1
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Red
                        Case 2
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Orange
                        Case 3
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Yellow
                        Case 4
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Blue
                        Case 5
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Green
                    End Select
                Case 3
                    mRating = New gxRating.Rating
                    Select Case My.Settings.BarStyle
                        Case 1
                            mRating.Style = gxRating.Rating.mStyle.One
                        Case 2
                            mRating.Style = gxRating.Rating.mStyle.Two
                        Case 3
                            mRating.Style = gxRating.Rating.mStyle.Three
                    End Select
                    mRating.SetValue(dbTable.Rows(i).Item(11))
                    mRating.mTag = dbTable.Rows(i).Item(0).ToString 'Tag: Filepath
                    AddHandler mRating.NewValue, AddressOf sValue 'Event
                    oNew.HostedControl = mRating
                Case 4
                    smRating = New gxRating.sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            smRating.Style = gxRating.sRating.mStyle.One
                        Case 2
                            smRating.Style = gxRating.sRating.mStyle.Two
                        Case 3
                            smRating.Style = gxRating.sRating.mStyle.Three
                    End Select
                    smRating.SetValue(dbTable.Rows(i).Item(11))
                    smRating.mTag = dbTable.Rows(i).Item(0).ToString 'Tag: Filepath
                    AddHandler smRating.NewValue, AddressOf sValue 'Event
                    oNew.HostedControl = smRating
            End Select

            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(6).ToString)) 'Album
            oNew.Cells.Add(New DevComponents.AdvTree.Cell(SecToMin(dbTable.Rows(i).Item(14).ToString))) 'Duration
            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(13).ToString)) 'Mood
            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(0).ToString)) 'Fullname

            lView.Nodes.Add(oNew)

            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 140
                Case 4
                    lView.Columns(0).Width.Absolute = 110
            End Select

        Next
    End Sub
    Public Sub sValue(ByVal mValue As Integer, ByVal sValue As String)
        Dim strSQL As String
        strSQL = "Update files set Rating=" & mValue & " where FullName = " & Chr(34) & Replace(sValue, Chr(34), Chr(34) & Chr(34)) & Chr(34)
        ExecuteNonQuery(strSQL, dbPath)
        SetPopularimeter(mValue, sValue, 0)
    End Sub
    Public Function SecToMin(ByVal intSec As Integer) As String
        Dim tmp As String = Utils.FixTimespan(intSec, "MMSS")
        Return tmp
    End Function
    Private Sub UpdatePlayCount(ByVal strFile As String, ByVal iVal As Integer)
        Dim strSql As String
        strSql = "Update files set PlayCount=" & iVal & " where FullName = " & Chr(34) & Replace(strFile, Chr(34), Chr(34) & Chr(34)) & Chr(34)
        ExecuteNonQuery(strSql, dbPath)
    End Sub
    Private Sub btnDirPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDirPlayer.Click
        tabPlayerDir.SelectedTabIndex = 0
    End Sub
    Private Sub btnDBPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDBPlayer.Click
        tabPlayerDir.SelectedTabIndex = 1
    End Sub
    Private Sub btnRefreshPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshPlayer.Click
        advTree1.Nodes.Clear()
        LoadRootTree()
    End Sub
    Private Sub btnAddFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddFiles.Click
        oFile.Multiselect = True
        Dim plugins As Hashtable
        Dim intCtr As Integer = 0
        Dim sFile As String
        Dim pluginPath As String = My.Application.Info.DirectoryPath & "\Addons"

        ' load plugins
        plugins = Bass.BASS_PluginLoadDirectory(pluginPath)

        ' create open filedialog for audio files
        oFile.Filter = Utils.BASSAddOnGetPluginFileFilter(plugins, Nothing, True)
        oFile.FileName = ""
        oFile.Title = "Add file(s) to database"
        oFile.Filter = Utils.BASSAddOnGetSupportedFileFilter(plugins, "All Formats")

        Dim result As DialogResult = oFile.ShowDialog
        If result = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        For Each sFile In oFile.FileNames

            Dim Title As String
            Dim Artist As String
            Dim Album As String
            Dim AlbumArtist As String
            Dim Track As String
            Dim Year As Integer
            Dim Genre As String
            Dim GenreString As String
            Dim Disc As String
            Dim comment As String
            Dim Directoryname As String
            Dim Filename As String
            Dim Fullname As String
            Dim FileSize As String
            Dim intId As Integer
            Dim Duration As String
            Dim AddedDate As String
            Dim PlayedDate As String
            Dim Mood As Integer
            Dim Rating As Integer
            Dim PlayCount As Integer
            Dim SampleRate As Integer
            Dim BitRate As Integer
            Dim AudioType As String
            Dim strSQL As String
            Dim strV As String

            Dim ra As GenericTag
            ra = New GenericTag(sFile.ToString)

            ra.ReadFromTag()


            Dim oInfo As System.IO.FileInfo = New System.IO.FileInfo(sFile)
            Fullname = oInfo.FullName
            Filename = oInfo.Name
            Directoryname = oInfo.DirectoryName
            FileSize = oInfo.Length
            Title = ra.Title
            Artist = ra.FirstPerformer
            Album = ra.Album
            Track = ra.Track
            SampleRate = ra.Properties.AudioSampleRate
            BitRate = ra.Properties.AudioBitrate
            AudioType = ra.Properties.Description
            Try
                Year = ra.Year
            Catch ex As Exception
                Year = 0
            End Try
            Genre = ra.FirstGenre
            comment = ra.Comment
            Duration = CStr(CInt(ra.Properties.Duration.TotalSeconds))

            Rating = 0
            PlayCount = 0
            Mood = 0

            If Track = Nothing Then
                Track = 0
            End If

            If Duration = Nothing Then
                Duration = 0
            End If

            AddedDate = Format(Now, "yyyy-MM-dd")
            PlayedDate = Format(Now, "yyyy-MM-dd")

            ' double the quotes inside quoted values
            Fullname = Replace(Fullname, Chr(34), Chr(34) & Chr(34))
            Filename = Replace(Filename, Chr(34), Chr(34) & Chr(34))
            Directoryname = Replace(Directoryname, Chr(34), Chr(34) & Chr(34))
            Title = Replace(Title, Chr(34), Chr(34) & Chr(34))
            Artist = Replace(Artist, Chr(34), Chr(34) & Chr(34))
            Album = Replace(Album, Chr(34), Chr(34) & Chr(34))
            Genre = Replace(Genre, Chr(34), Chr(34) & Chr(34))
            comment = Replace(comment, Chr(34), Chr(34) & Chr(34))
            AudioType = Replace(AudioType, Chr(34), Chr(34) & Chr(34))

            strV = Chr(34) & Fullname & Chr(34) & "," & Chr(34) & Filename & Chr(34) & "," & Chr(34) & Directoryname & _
                    Chr(34) & "," & FileSize & "," & Chr(34) & Title & Chr(34) & "," & Chr(34) & Artist & Chr(34) & "," & _
                    Chr(34) & Album & Chr(34) & "," & Track & "," & Year & "," & Chr(34) & Genre & Chr(34) & "," & _
                    Chr(34) & comment & Chr(34) & "," & Rating & "," & PlayCount & "," & Mood & "," & _
                    Duration & "," & "'" & PlayedDate & "'" & "," & "'" & AddedDate & "'" & "," & SampleRate & "," & _
                    BitRate & "," & Chr(34) & " " & Chr(34) & "," & Chr(34) & " " & Chr(34) & "," & Chr(34) & _
                    AudioType & Chr(34)

            strSQL = "Insert OR IGNORE into files values (" & strV & ")"
            intId = ExecuteNonQuery(strSQL, dbPath)

        Next
        dbRefresh()

    End Sub
    Private Sub tbtnDirToDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnAddDirtoDB.Click
        LoadDirectory()
    End Sub
    Private Sub tbtnRefreshDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnRefreshDB.Click
        dbRefresh()
        LoadLan(My.Settings.Language)


    End Sub
    Private Sub tbtnDeleteDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnDeleteDB.Click
        ' count selected nodes
        Dim SelectedCount As Integer = lView.SelectedNodes.Count
        If SelectedCount = 0 Then Return

        ' confirm removal
        Dim result As DialogResult = MsgBox(lstTrans(23) & SelectedCount & lstTrans(24), MsgBoxStyle.YesNo, _
                                            lstTrans(25))
        If result = System.Windows.Forms.DialogResult.No Then Return
        Dim strSQL As String = ""
        For Each nNode As DevComponents.AdvTree.Node In lView.Nodes
            If nNode.IsSelected = True Then
                strSQL = "Delete from Files where Fullname = " & Chr(34) & Replace(nNode.Cells(7).Text, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                ExecuteNonQuery(strSQL, dbPath)
            End If
        Next

        dbRefresh()
        lView.SelectedNodes.Clear()
        lView.Nodes.Clear()


    End Sub
#End Region

End Class
