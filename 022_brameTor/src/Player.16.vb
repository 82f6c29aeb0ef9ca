Imports System.Data.SqlClient
Imports System
Imports LastFmLibNet
Imports RattleSoft.UI.ThePresentationObject
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents
Imports Un4seen.Bass
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.AddOn.Fx
Imports System.ComponentModel

Partial Public Class Player
    Inherits System.Windows.Forms.Form

#Region "Control Methods"
#Region "Library"

    ''' <summary>
    ''' Removes every row of the files table after confirmation. The list is emptied because its
    ''' rows may refer to library entries that no longer exist.
    ''' </summary>
    Private Sub tbtnDeleteWholeDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnDeleteWholeDB.Click
        'MsgBax Sure?
        Dim dr As DialogResult = MsgBox(lstTrans(26), MsgBoxStyle.YesNo, lstTrans(25))
        If dr = Windows.Forms.DialogResult.No Then Exit Sub
        Dim i As Long
        Dim sSQL As String = "Delete from files"
        i = ExecuteNonQuery(sSQL, dbPath)
        MsgBox(lstTrans(27), MsgBoxStyle.Information, lstTrans(28))
        lView.SelectedNodes.Clear()
        lView.Nodes.Clear()
    End Sub
    Private Sub tbtnUserSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnUserSQL.Click
        Dim dp As New DynamicPlaylist
        dp.Show(Me)
    End Sub
    ''' <summary>
    ''' Only children of the node named "mCPlaylist" are saved playlists. A root node has no Parent,
    ''' so reading Parent.Name throws, and the catch shows the same message.
    ''' </summary>
    Private Sub tbtnUserSQLDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnUserSQLDelete.Click
        Dim NodeCategory As String
        Dim NodeName As String
        Try
            NodeCategory = tvDB.SelectedNode.Parent.Name
        Catch ex As Exception
            MsgBox(lstTrans(29), MsgBoxStyle.Critical, lstTrans(22))
            Exit Sub
        End Try
        If NodeCategory <> "mCPlaylist" Then MsgBox(lstTrans(29), MsgBoxStyle.Critical, lstTrans(22)) : Exit Sub
        NodeName = tvDB.SelectedNode.Text
        Dim dr As DialogResult = MsgBox(lstTrans(30) & NodeName & lstTrans(31), MsgBoxStyle.YesNo, lstTrans(25))
        If dr = Windows.Forms.DialogResult.No Then Exit Sub
        Dim sSQL As String
        ' Quotes are doubled so the name stays inside the literal, for example Rock'n ->
        ' 'Rock''n'. Every row with that name is deleted, duplicates included.
        sSQL = "Delete from CustomPlaylist where Name = '" & Replace(NodeName, "'", "''") & "'"
        ExecuteNonQuery(sSQL, dbPath)
        dbRefresh()
    End Sub
    ''' <summary>
    ''' Deletes library rows whose file is gone. Column 0 is taken as the full path, matching the
    ''' FullName used in the delete.
    ''' </summary>
    Private Sub tbtnCleanDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnCleanDB.Click
        Dim strFileName As String
        Dim sSQL As String = "Select * from files"
        Dim dtX As DataTable = GetDataTable(sSQL, dbPath)
        Me.Cursor = Cursors.WaitCursor

        ' The loop walks the DataTable read beforehand, so deleting rows in the database does not
        ' shift the indexes.
        For i = 0 To dtX.Rows.Count - 1
            strFileName = dtX.Rows(i).Item(0).ToString
            If System.IO.File.Exists(strFileName) = False Then
                sSQL = "Delete from Files where Fullname = '" & Replace(strFileName, "'", "''") & "'"
                ExecuteNonQuery(sSQL, dbPath)
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Cell 7 of each selected row holds the full path. Walking lView.Nodes keeps list order. With
    ''' nothing selected, no tool window opens.
    ''' </summary>
    Private Sub btnIntTranscoder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntTranscoder.Click

        Dim myFileNames As New List(Of String)
        Dim myNode As New DevComponents.AdvTree.Node
        For Each myNode In lView.Nodes
            If myNode.IsSelected Then
                myFileNames.Add(myNode.Cells(7).Text)
            End If
        Next

        If myFileNames.Count = 0 Then Exit Sub
        'Start the transcod-form
        Dim myPlug As New dalreNo.myPlugin
        Dim MyRes As New List(Of String)
        myPlug.CreateWinInstance(myFileNames)
    End Sub
    Private Sub btnIntTagger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntTagger.Click
        Dim myFileNames As New List(Of String)
        Dim myNode As New DevComponents.AdvTree.Node
        For Each myNode In lView.Nodes
            If myNode.IsSelected Then
                myFileNames.Add(myNode.Cells(7).Text)
            End If
        Next

        If myFileNames.Count = 0 Then Exit Sub
        Dim myPlug As New lanvaRex.myPlugin
        Dim MyRes As New List(Of String)
        myPlug.CreateWinInstance(myFileNames)
    End Sub
    Private Sub btnIntRenamer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntRenamer.Click
        Dim myFileNames As New List(Of String)
        Dim myNode As New DevComponents.AdvTree.Node
        For Each myNode In lView.Nodes
            If myNode.IsSelected Then
                myFileNames.Add(myNode.Cells(7).Text)
            End If
        Next

        If myFileNames.Count = 0 Then Exit Sub
        'Start the transcod-form
        Dim myPlug As New priviRa.myPlugin
        Dim MyRes As New List(Of String)
        myPlug.CreateWinInstance(myFileNames)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread started from the menu item. Each selected file gets its own
    ''' cAddFileToDB bound to dbPath.
    ''' </summary>
    Public Sub AddFileToDB()
        If lView.SelectedNodes.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        For Each myNode As DevComponents.AdvTree.Node In lView.Nodes
            If myNode.IsSelected Then
                Dim myFile As String = myNode.Cells(7).Text
                Dim add As New cAddFileToDB
                Dim strFi As New System.IO.FileInfo(myFile)
                add.dbPath = dbPath
                add.AddFileToDB(strFi)
                add = Nothing
                System.GC.Collect()
            End If
        Next
        dbRefresh()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The click returns immediately, and AddFileToDB does the work on the new thread.
    ''' </summary>
    Private Sub AddFileToDBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFileToDBToolStripMenuItem.Click
        Dim myThread As New Threading.Thread(AddressOf AddFileToDB)
        myThread.Start()
    End Sub
    Private Sub btnLastFM_Cover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFM_Cover.Click
        LoadCoverFromLastFM()
    End Sub

#End Region

#Region "Search Files and Information"

    ''' <summary>
    ''' Fixed drives are always listed. Network drives appear only with LoadNASAtStart, CD drives
    ''' only with LoadCDAtStart, and other drive types never. The backslash is stripped from the
    ''' name, so "C:\" shows as "C:".
    ''' </summary>
    Public Sub LoadRootTree()

        Dim driveList As IO.DriveInfo() = IO.DriveInfo.GetDrives()
        advTree1.BeginUpdate()

        For Each driveInfo As IO.DriveInfo In driveList

            If driveInfo.DriveType = IO.DriveType.Fixed Then
                Dim nodeDrive As New DevComponents.AdvTree.Node
                nodeDrive.Tag = driveInfo
                nodeDrive.Text = driveInfo.Name.Replace("\", "")
                nodeDrive.Image = My.Resources.HardDrive
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell("Local Disk"))
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell())
                advTree1.Nodes.Add(nodeDrive)
                ' Visible shows the arrow before any folder is loaded. Subfolders are added on
                ' first expand.
                nodeDrive.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
            End If
            If driveInfo.DriveType = IO.DriveType.Network And My.Settings.LoadNASAtStart = True Then
                Dim nodeDrive As New DevComponents.AdvTree.Node
                nodeDrive.Tag = driveInfo
                nodeDrive.Text = driveInfo.Name.Replace("\", "")
                nodeDrive.Image = My.Resources.harddisk_network
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell("Local Disk"))
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell())
                advTree1.Nodes.Add(nodeDrive)
                nodeDrive.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
            End If
            If driveInfo.DriveType = IO.DriveType.CDRom And My.Settings.LoadCDAtStart = True Then
                Dim nodeDrive As New DevComponents.AdvTree.Node
                nodeDrive.Tag = driveInfo
                nodeDrive.Text = driveInfo.Name.Replace("\", "")
                nodeDrive.Image = My.Resources.cd_gold
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell("Local Disk"))
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell())
                advTree1.Nodes.Add(nodeDrive)
                nodeDrive.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
            End If
        Next
        advTree1.EndUpdate()
        _RightAlignFileSizeStyle = New DevComponents.DotNetBar.ElementStyle()
        _RightAlignFileSizeStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far

    End Sub

    ''' <summary>
    ''' nAllows is True only while the node has no children, so subfolders are added once. Later
    ''' expansions only reload the file list.
    ''' </summary>
    Private Sub advTree1_BeforeExpand(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeCancelEventArgs) Handles advTree1.BeforeExpand
        Dim parent As DevComponents.AdvTree.Node = e.Node
        Dim nAllows As Boolean
        If parent.Nodes.Count > 0 Then
            nAllows = False
        Else
            nAllows = True
        End If
        If TypeOf parent.Tag Is IO.DriveInfo Then
            'The tag is a DriveInfo instance, ensure its expanded, but
            'not when a new node is selected
            advTree1.BeginUpdate()
            Dim drive As IO.DriveInfo = DirectCast(parent.Tag, IO.DriveInfo)
            LoadDirectories(parent, drive.RootDirectory, nAllows)
            ' Auto hides the arrow again if the drive root turned out to have no subfolders.
            parent.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Auto
            advTree1.EndUpdate(True)

        ElseIf TypeOf parent.Tag Is IO.DirectoryInfo Then
            Dim aType As Boolean = nAllows
            'The tag is a directory
            LoadDirectories(parent, DirectCast(parent.Tag, IO.DirectoryInfo), aType)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same load-once rule as BeforeExpand and also switches to the player grid tab. Any
    ''' exception while loading is ignored.
    ''' </summary>
    Private Sub advTree1_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles advTree1.NodeClick
        tabPlayGrid.SelectedTab = tabPlayerGrid
        Dim parent As DevComponents.AdvTree.Node = e.Node
        Dim nAllows As Boolean
        If parent.Nodes.Count > 0 Then
            nAllows = False
        Else
            nAllows = True
        End If
        Try
            If TypeOf parent.Tag Is IO.DriveInfo Then
                'The tag is a DriveInfo instance, ensure its expanded, but
                'not when a new node is selected
                advTree1.BeginUpdate()
                Dim drive As IO.DriveInfo = DirectCast(parent.Tag, IO.DriveInfo)
                LoadDirectories(parent, drive.RootDirectory, nAllows)
                parent.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Auto
                advTree1.EndUpdate(True)

            ElseIf TypeOf parent.Tag Is IO.DirectoryInfo Then
                Dim aType As Boolean = nAllows
                'The tag is a directory
                LoadDirectories(parent, DirectCast(parent.Tag, IO.DirectoryInfo), aType)
            End If
        Catch ex As Exception

        End Try
    End Sub

    'Diese Funktion checkt, ob in dem Verzeichnis unter-Verzeichnisse sind
    Private Sub LoadDirectories(ByVal parent As DevComponents.AdvTree.Node, ByVal directoryInfo As IO.DirectoryInfo, ByVal aType As Boolean)
        If aType Then
            'Nun nach Unterverzeichnissen schauen, die nächste Ebene laden
            If directoryInfo.Attributes = IO.FileAttributes.System Then Exit Sub
            Try
                Dim directories As IO.DirectoryInfo() = directoryInfo.GetDirectories
                For Each info As IO.DirectoryInfo In directories
                    If CStr(CInt(info.Attributes) & 2) <> 2 Then
                        Dim nodeDirectory As New DevComponents.AdvTree.Node
                        nodeDirectory.Tag = info
                        nodeDirectory.Text = info.Name
                        nodeDirectory.Image = My.Resources.FolderClosed
                        nodeDirectory.ImageExpanded = My.Resources.FolderOpen
                        nodeDirectory.Cells.Add(New DevComponents.AdvTree.Cell("Local Folder"))
                        nodeDirectory.Cells.Add(New DevComponents.AdvTree.Cell(CStr(info.CreationTime)))
                        ' The expand arrow shows before the folder is read. Its children are
                        ' loaded on first expand.
                        nodeDirectory.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
                        parent.Nodes.Add(nodeDirectory)
                    End If
                Next
            Catch ex As Exception
                ' If GetDirectories fails, the file list is not rebuilt and keeps its previous
                ' content.
                Exit Sub
            End Try
        End If

        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()
        ' GetFiles is outside the Try, so its exceptions reach the caller. NodeClick catches them,
        ' BeforeExpand does not.
        Dim FilesContent As IO.FileInfo() = directoryInfo.GetFiles()
        lView.BeginUpdate()
        Me.Cursor = Cursors.WaitCursor


        'Check alle Files
        For Each info As IO.FileInfo In FilesContent
            ' The extension is lower-cased before the check, so ".MP3" is passed as ".mp3".
            If ProofExtension(LCase(info.Extension)) = True Then
                LoadFileToList(info.FullName)
            End If
        Next
        lView.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The image is written to the same temp file, simage.jpg, on every call, overwriting the
    ''' previous one. If that write fails, the audio file is left untouched.
    ''' </summary>
    Public Sub SaveImageToFile(ByVal strFile As String, ByVal mImg As Image)
        'Save image to temp

        Dim sTemp As String
        Dim strTemp As String = ""
        sTemp = My.Computer.FileSystem.SpecialDirectories.Temp
        Try
            mImg.Save(sTemp & "\simage.jpg")
            strTemp = sTemp & "\simage.jpg"
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Dim strFile1 As String = strFile
        Dim objfi As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFile1)
        ' Only files with an accepted extension get the cover. All errors while tagging are
        ' ignored.
        If ProofExtension(LCase(objfi.Extension)) = False Then Exit Sub

        Try
            Dim myTag As New AudioGenie2
            myTag.DisablePopupKey("YOUR_AUDIOGENIE_KEY")
            myTag.AUDIOAnalyzeFile(objfi.FullName)

            myTag.ID3V2SetPicture(strTemp, "by GX::Transcoder", 1, PictureType.COVER_FRONT, PictureLink.AS_PICTURE)
            myTag.ID3V2SaveChangesToFile(objfi.FullName)
            myTag.AUDIOSaveChangesToFile(objfi.FullName)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty path returns before clearing, so the previous file's properties stay shown.
    ''' </summary>
    Public Sub getProperties(ByVal strFile As String)
        'Gets the Property Info for this File
        If strFile = "" Then Exit Sub
        tProperties.Nodes.Clear()
        Dim f As New GenericTag(strFile)
        f.ReadFromTag()


        Dim item = New DevComponents.AdvTree.Node()
        item.Text = "Bitrate"
        item.Cells.Add(New DevComponents.AdvTree.Cell(CStr(f.Properties.AudioBitrate)))
        tProperties.Nodes.Add(item)

        Dim item2 = New DevComponents.AdvTree.Node()
        item2.Text = "Channels"
        item2.Cells.Add(New DevComponents.AdvTree.Cell(CStr(f.Properties.AudioChannels)))
        tProperties.Nodes.Add(item2)

        Dim item3 = New DevComponents.AdvTree.Node()
        item3.Text = "Samplerate"
        item3.Cells.Add(New DevComponents.AdvTree.Cell(CStr(f.Properties.AudioSampleRate)))
        tProperties.Nodes.Add(item3)

        Dim item4 = New DevComponents.AdvTree.Node()
        item4.Text = "Type"
        item4.Cells.Add(New DevComponents.AdvTree.Cell(f.Properties.Description))
        tProperties.Nodes.Add(item4)

        Dim item5 = New DevComponents.AdvTree.Node()
        item5.Text = "Tag types"
        item5.Cells.Add(New DevComponents.AdvTree.Cell(f.TagTypes.ToString))
        tProperties.Nodes.Add(item5)
        GC.Collect()

    End Sub

#End Region

    ''' <summary>
    ''' Poor stores 2, Good stores 4. The value goes to the database, then to list cell 6, then to
    ''' the file tag. Setting Rating 0 leaves the row look unchanged, 1 sets a pin image, and 2 sets
    ''' a node style.
    ''' </summary>
    Private Sub PoorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBtnRatePoor.Click

        If lView.SelectedNodes.Count = 0 Then Exit Sub
        For Each myNodeS As DevComponents.AdvTree.Node In lView.Nodes
            If myNodeS.IsSelected Then
                Dim sSQL As String = "Update files set Rating=2 where FullName = '" & Replace(myNodeS.Cells(7).Text, "'", "''") & "'"
                ExecuteNonQuery(sSQL, dbPath)
                myNodeS.Cells(6).Text = 2
                Select Case My.Settings.Rating
                    Case 0
                    Case 1 : myNodeS.Image = My.Resources.pin_orange
                    Case 2 : myNodeS.Style = DevComponents.AdvTree.NodeStyles.Orange
                End Select
                ' The database row is already updated when the tag write runs. An exception here
                ' leaves the database and the file tag holding different ratings.
                SetPopularimeter(2, myNodeS.Cells(7).Text)
            End If
        Next
    End Sub

    Private Sub FineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBtnRateGood.Click
        If lView.SelectedNodes.Count = 0 Then Exit Sub
        For Each myNodeS As DevComponents.AdvTree.Node In lView.Nodes
            If myNodeS.IsSelected Then
                Dim sSQL As String = "Update files set Rating=4 where FullName = '" & Replace(myNodeS.Cells(7).Text, "'", "''") & "'"
                ExecuteNonQuery(sSQL, dbPath)
                myNodeS.Cells(6).Text = 4
                Select Case My.Settings.Rating
                    Case 0
                    Case 1 : myNodeS.Image = My.Resources.pin_blue
                    Case 2 : myNodeS.Style = DevComponents.AdvTree.NodeStyles.Red
                End Select
                SetPopularimeter(4, myNodeS.Cells(7).Text)
            End If
        Next
    End Sub
    Public Function SetPopularimeter(ByVal iValue As Integer, ByVal strFile As String, Optional ByVal iPlaycount As Long = 0) As Boolean
        'Set the popularimeter-value-field
        If InStr(strFile, "http://") Or InStr(strFile, "iTunes") Then
            Exit Function
        End If
        If strFile = "" Then Exit Function
        Dim mPop As New Popularimeter(iPlaycount, iValue, "GX::Transcoder v5")
        Dim strTemp As System.IO.FileInfo = New System.IO.FileInfo(strFile)
        If strTemp.Exists = False Then Return False
        Dim mTag As New GenericTag(strFile)
        mTag.ReadFromTag()
        ' Clearing before Add leaves exactly one popularimeter entry in the tag, replacing any
        ' entry already there.
        mTag.Popularimeter.Clear()
        mTag.Popularimeter.Add(mPop)
        mTag.SaveToTag()
    End Function
#Region "Lyrics & Tag"

    ''' <summary>
    ''' Needs non-empty cells 2 and 3 of the first selected row. They are passed to the search as
    ''' cell 3 first, then cell 2.
    ''' </summary>
    Private Sub btnGetLyrics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetLyrics.Click
        If lView.SelectedNodes.Count = 0 Then Exit Sub
        If lView.SelectedNodes(0).Cells(2).Text = "" Or lView.SelectedNodes(0).Cells(3).Text = "" Then Exit Sub
        Dim gw As New gxLyricsWikiAPI.myAPI
        Dim mRes As String
        mRes = gw.searchTitel(lView.SelectedNodes(0).Cells(3).Text, lView.SelectedNodes(0).Cells(2).Text)
        ' Only these four letters are replaced. Other accented letters are shown as received.
        mRes = Replace(mRes, "Ã¼", "ü")
        mRes = Replace(mRes, "Ã¤", "ä")
        mRes = Replace(mRes, "ÃŸ", "ß")
        mRes = Replace(mRes, "Ã¶", "ö")
        txtLyrics.Text = mRes.ToString()
    End Sub

    ''' <summary>
    ''' Acts only when exactly one row is selected. The path comes from the node's Tag, not from
    ''' cell 7. Save errors are ignored.
    ''' </summary>
    Private Sub btnSaveLyrics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLyrics.Click

        Dim sSQL(0) As String
        Dim dt(0) As String
        If lView.SelectedNodes.Count = 1 Then
            Dim mFile As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(lView.SelectedNodes(0).Tag)
            Dim File As TagLib.File
            Dim mInf As String = LCase(mFile.Extension)
            File = TagLib.File.Create(mFile.FullName)
            File.Tag.Lyrics = txtLyrics.Text
            Try
                File.Save()
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' btnIDSave.Tag is cleared first and set to strFile only after the tag was read. If
    ''' ReadFromTag throws, Tag stays "" and btnIDSave_Click does nothing.
    ''' </summary>
    Public Sub ReadIDTagToTab(ByVal strFile As String)
        'Get all Information to have them editable
        If lblPlayCountCount.InvokeRequired Then
            Dim d As New _readIDTagToTab(AddressOf ReadIDTagToTab)
            Me.Invoke(d, New Object() {Me.Text})
            SetTitleText("")
            SetArtistText("")
            SetAlbumText("")
            SetTrackText("")
            SetyearText("")
            SetGenreText("")
            btnIDSave.Tag = ""
            Dim myTag As New GenericTag(strFile)
            myTag.ReadFromTag()
            SetTitleText(myTag.Title)
            SetArtistText(myTag.FirstAlbumArtist)
            ' Falls back to the first performer when the tag has no album artist.
            If txtIDArtist.Text = "" Then SetArtistText(myTag.FirstPerformer)
            SetAlbumText(myTag.Album)
            SetTrackText(myTag.Track)
            SetyearText(myTag.Year)
            SetGenreText(myTag.FirstGenre)
            btnIDSave.Tag = strFile

        Else
            txtIDTitle.Text = ""
            txtIDArtist.Text = ""
            txtIDAlbum.Text = ""
            txtIDTrack.Text = ""
            txtIDYear.Text = ""
            txtIDGenre.Text = ""
            btnIDSave.Tag = ""
            Dim myTag As New GenericTag(strFile)
            myTag.ReadFromTag()
            txtIDTitle.Text = myTag.Title
            txtIDArtist.Text = myTag.FirstAlbumArtist
            If txtIDArtist.Text = "" Then txtIDArtist.Text = myTag.FirstPerformer
            txtIDAlbum.Text = myTag.Album
            txtIDTrack.Text = myTag.Track
            txtIDYear.Text = myTag.Year
            txtIDGenre.Text = myTag.FirstGenre
            btnIDSave.Tag = strFile
        End If
    End Sub
    Public Sub ClearID()

    End Sub

    ''' <summary>
    ''' With one row selected, every box is written to the file named in btnIDSave.Tag. With several
    ''' rows, artist, album, year and genre from the boxes go to each selected file, while title and
    ''' track stay per file.
    ''' </summary>
    Private Sub btnIDSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIDSave.Click

        If btnIDSave.Tag.ToString = "" Then Exit Sub
        Dim aInfo As New List(Of String)
        Dim aInfo2 As New List(Of String)
        Me.Cursor = Cursors.WaitCursor
        If lView.SelectedNodes.Count = 1 Then
            Dim mSelFile As String = btnIDSave.Tag.ToString
            If CheckFilename(mSelFile) = False Then Exit Sub
            Dim myTag As New GenericTag(mSelFile)
            myTag.ReadFromTag()

            myTag.Title = txtIDTitle.Text
            myTag.AlbumArtists.Clear() : myTag.Performers.Clear()
            ' The single artist box feeds both Performers and AlbumArtists.
            aInfo.Add(txtIDArtist.Text) : myTag.Performers = aInfo : myTag.AlbumArtists = aInfo
            myTag.Album = txtIDAlbum.Text
            myTag.Track = txtIDTrack.Text
            myTag.Year = txtIDYear.Text
            myTag.Genres.Clear() : aInfo2.Add(txtIDGenre.Text) : myTag.Genres = aInfo2
            myTag.SaveToTag()

        Else
            For Each myNodeS As DevComponents.AdvTree.Node In lView.Nodes
                If myNodeS.IsSelected Then
                    Dim mSelFile As String = myNodeS.Tag
                    If CheckFilename(mSelFile) = False Then Continue For
                    Dim myTag As New GenericTag(mSelFile)
                    myTag.ReadFromTag()

                    ' Title and track are read and written back unchanged, so a batch edit keeps
                    ' them per file.
                    Dim mDisk As String = myTag.Track
                    Dim mTitle = myTag.Title
                    myTag.Title = mTitle
                    myTag.Track = mDisk

                    myTag.AlbumArtists.Clear() : myTag.Performers.Clear()
                    aInfo.Add(txtIDArtist.Text) : myTag.AlbumArtists = aInfo : myTag.Performers = aInfo
                    myTag.Album = txtIDAlbum.Text
                    myTag.Year = txtIDYear.Text
                    myTag.Genres.Clear() : aInfo2.Add(txtIDGenre.Text) : myTag.Genres = aInfo2
                    myTag.SaveToTag()

                End If
            Next
        End If
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#End Region

End Class
