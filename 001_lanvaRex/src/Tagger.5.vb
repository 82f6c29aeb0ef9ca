Imports Matizha.AmazonECSNet
Imports System.Drawing.Imaging
Imports System.IO
Imports TagLib

Partial Public Class Tagger
    Inherits System.Windows.Forms.Form

    'Search coverart with Amazon-US
    Public Sub coverSearchUS()
        'Create new AmazonECSNet Object
        Dim objreq As New US.SearchRequest
        Dim savePath As String = Me._imgPath
        Dim searchString As String = ""
        'Request LargeImage
        objreq.SubscriptionId = "AMAZON_SUBSCRIPTION_ID"
        ' The US store uses the DigitalMusic index; the German search uses Music.
        objreq.SearchIndex = US.SearchIndex.DigitalMusic

        ' These exits happen before the wait cursor is set, so the cursor needs no reset.
        If Me.treeFile.SelectedNodes.Count = 0 Then
            Exit Sub
        End If

        'Get Fileinfo
        Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(Me.treeFile.SelectedNodes(0).Tag.ToString)

        'Proof is mp3
        If LCase(fi.Extension) <> ".mp3" Then
            ' LCase makes the check case-insensitive, so ".MP3" also passes.
            Exit Sub
        End If

        'Get file content
        Dim f As TagLib.File = TagLib.File.Create(fi.FullName)
        ' create is False, so reading does not add a tag type the file lacks.
        f.GetTag(TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        'Select searchstring
        Select Case My.Settings.CoverSearch
            ' CoverSearch must be 1 to 4. Any other value leaves the keywords empty. With setting
            ' 1, performer "A" and album "B" give "A B".
            Case 1
                searchString = f.Tag.FirstPerformer & " " & f.Tag.Album
            Case 2
                searchString = f.Tag.FirstPerformer & " " & f.Tag.Title
            Case 3
                searchString = f.Tag.FirstPerformer
            Case 4
                searchString = f.Tag.Album
        End Select

        'Asign searchstring to searchobject
        objreq.Keywords = searchString


        Dim objlist As US.WebServices.Items
        Dim objItem As US.WebServices.Item

        'Start search
        Try
            objlist = objreq.Search(False)

            For Each objItem In objlist.Item
                ' The inner Try lets one bad result be skipped without ending the loop. The outer
                ' Try covers a failed search.
                Try
                    'Load image
                    Me.tmpPic.Load(objItem.LargeImage.URL)
                    'Save image
                    Me.tmpPic.Image.Save(savePath & "\" & objItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    Me.tmpPic.Height = 100
                    Me.tmpPic.Width = 100
                    'Set LargeImageList
                    Me.picView.LargeImageList = Me.picList
                    ' Add each image to the ImageList.
                    Me.picList.Images.Add(objItem.ASIN, System.Drawing.Image.FromFile(savePath & "\" & objItem.ASIN & ".jpg"))
                    ' Set up each ListView item.
                    Dim lvi As ListViewItem = picView.Items.Add(objItem.ItemAttributes.EAN.ToString)
                    ' The URL stored here is used by both double-click and the preview.
                    lvi.Tag = objItem.LargeImage.URL.ToString
                    lvi.ImageKey = objItem.ASIN
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Default
    End Sub

    'Search coverart with amazon-de
    Public Sub coverSearchDE()
        'Create new AmazonECSNet Object
        Dim objreq As New DE.SearchRequest
        Dim savePath As String = Me._imgPath
        Dim searchString As String = ""
        'Request LargeImage
        objreq.SubscriptionId = "AMAZON_SUBSCRIPTION_ID"
        objreq.SearchIndex = DE.SearchIndex.Music

        If Me.treeFile.SelectedNodes.Count = 0 Then
            Exit Sub
        End If

        'Get Fileinfo
        Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(Me.treeFile.SelectedNodes(0).Tag.ToString)

        'Proof is mp3
        If LCase(fi.Extension) <> ".mp3" Then
            Exit Sub
        End If

        'Get file content
        Dim f As TagLib.File = TagLib.File.Create(fi.FullName)
        f.GetTag(TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        'Select searchstring
        Select Case My.Settings.CoverSearch
            ' Same keyword rules as the US search.
            Case 1
                searchString = f.Tag.FirstPerformer & " " & f.Tag.Album
            Case 2
                searchString = f.Tag.FirstPerformer & " " & f.Tag.Title
            Case 3
                searchString = f.Tag.FirstPerformer
            Case 4
                searchString = f.Tag.Album
        End Select

        'Asign searchstring to searchobject
        objreq.Keywords = searchString


        Dim objlist As DE.WebServices.Items
        Dim objItem As DE.WebServices.Item

        'Start search
        Try
            objlist = objreq.Search(False)

            For Each objItem In objlist.Item
                Try
                    'Load image
                    Me.tmpPic.Load(objItem.LargeImage.URL)
                    'Save image
                    Me.tmpPic.Image.Save(savePath & "\" & objItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    Me.tmpPic.Height = 100
                    Me.tmpPic.Width = 100
                    'Set LargeImageList
                    Me.picView.LargeImageList = Me.picList
                    ' Add each image to the ImageList.
                    Me.picList.Images.Add(objItem.ASIN, System.Drawing.Image.FromFile(savePath & "\" & objItem.ASIN & ".jpg"))
                    ' Set up each ListView item.
                    Dim lvi As ListViewItem = picView.Items.Add(objItem.ItemAttributes.EAN.ToString)
                    lvi.Tag = objItem.LargeImage.URL.ToString
                    lvi.ImageKey = objItem.ASIN
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SaveTag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCoverSave.Click
        Dim imgPath As String = Me._imgPath
        Dim ftmp As String = ""
        Dim fileOne As DevComponents.AdvTree.Node
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The preview is written to one fixed file in the image folder, overwritten on each
            ' save. With no preview image the save throws and nothing is changed.
            Me.imgPreview.Image.Save(imgPath & "\simage.jpg")
            ftmp = imgPath & "\simage.jpg"
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        For Each fileOne In Me.treeFile.Nodes
            If fileOne.IsSelected Then
                'Get the selected file
                Dim fname As String = CStr(fileOne.Tag)
                Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(fname)

                'Proof the extension
                If ProofExtension(LCase(fi.Extension)) = False Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Try
                    'Save tage 
                    Dim x As New AudioGenie2
                    'Disable the popup message
                    x.DisablePopupKey("AUDIOGENIE_POPUP_KEY")
                    'Analyze file
                    x.AUDIOAnalyzeFile(fi.FullName)
                    x.ID3V2SetPicture(ftmp, "by GX::Transcoder", 1, PictureType.COVER_FRONT, PictureLink.AS_PICTURE)
                    'Save changes
                    x.ID3V2SaveChangesToFile(fi.FullName)
                    x.AUDIOSaveChangesToFile(fi.FullName)
                Catch ex As Exception

                End Try
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

    'Convert image into picture class
    Public Shared Function ImageToPicture(ByVal img As System.Drawing.Image) As TagLib.ByteVector

        ' The image is always re-encoded as JPEG, whatever its original format.
        Dim bArr As Byte()
        Dim PicImage As New IO.MemoryStream
        img.Save(PicImage, ImageFormat.Jpeg)
        bArr = PicImage.GetBuffer
        PicImage.Flush()
        PicImage.Close()
        PicImage.Dispose()
        Dim bv As New ByteVector(bArr)
        Return bv
    End Function

    Private Sub picView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picView.DoubleClick
        If picView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Tag holds the image URL set during the cover search, so this opens it with the default
        ' handler.
        System.Diagnostics.Process.Start(picView.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when the selection is cleared. SelectedItems(0) then throws
    ''' and the preview stays unchanged.
    ''' </summary>
    Private Sub picView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles picView.SelectedIndexChanged
        Try
            Dim sPath As String = picView.SelectedItems(0).Tag
            imgPreview.ImageLocation = sPath
        Catch ex As Exception

        End Try
    End Sub

    'Get PictureTypes
    Function getPicType(ByVal strValue As String) As TagLib.PictureType
        ' getPicDesc must stay the exact inverse of this table. Both use the spelling
        ' "ColoredFisch", so names round-trip, and unknown names fall back to Other.
        Select Case strValue
            Case "Other" : Return TagLib.PictureType.Other
            Case "FileIcon" : Return TagLib.PictureType.FileIcon
            Case "OtherFileIcon" : Return TagLib.PictureType.OtherFileIcon
            Case "FrontCover" : Return TagLib.PictureType.FrontCover
            Case "BackCover" : Return TagLib.PictureType.BackCover
            Case "LeafletPage" : Return TagLib.PictureType.LeafletPage
            Case "Media" : Return TagLib.PictureType.Media
            Case "LeadArtist" : Return TagLib.PictureType.LeadArtist
            Case "Artist" : Return TagLib.PictureType.Artist
            Case "Conductor" : Return TagLib.PictureType.Conductor
            Case "Band" : Return TagLib.PictureType.Band
            Case "Composer" : Return TagLib.PictureType.Composer
            Case "Lyricist" : Return TagLib.PictureType.Lyricist
            Case "RecordingLocation" : Return TagLib.PictureType.RecordingLocation
            Case "DuringRecording" : Return TagLib.PictureType.DuringRecording
            Case "DuringPerformance" : Return TagLib.PictureType.DuringPerformance
            Case "MovieScreenCapture" : Return TagLib.PictureType.MovieScreenCapture
            Case "ColoredFisch" : Return TagLib.PictureType.ColoredFish
            Case "Illustration" : Return TagLib.PictureType.Illustration
            Case "BandLogo" : Return TagLib.PictureType.BandLogo
            Case "PublisherLogo" : Return TagLib.PictureType.PublisherLogo
            Case Else : Return TagLib.PictureType.Other
        End Select
    End Function

    'Get picture types
    Function getPicDesc(ByVal strValue As TagLib.PictureType) As String
        Select Case strValue
            Case TagLib.PictureType.Other : Return "Other"
            Case TagLib.PictureType.FileIcon : Return "FileIcon"
            Case TagLib.PictureType.OtherFileIcon : Return "OtherFileIcon"
            Case TagLib.PictureType.FrontCover : Return "FrontCover"
            Case TagLib.PictureType.BackCover : Return "BackCover"
            Case TagLib.PictureType.LeafletPage : Return "LeafletPage"
            Case TagLib.PictureType.Media : Return "Media"
            Case TagLib.PictureType.LeadArtist : Return "LeadArtist"
            Case TagLib.PictureType.Artist : Return "Artist"
            Case TagLib.PictureType.Conductor : Return "Conductor"
            Case TagLib.PictureType.Band : Return "Band"
            Case TagLib.PictureType.Composer : Return "Composer"
            Case TagLib.PictureType.Lyricist : Return "Lyricist"
            Case TagLib.PictureType.RecordingLocation : Return "RecordingLocation"
            Case TagLib.PictureType.DuringRecording : Return "DuringRecording"
            Case TagLib.PictureType.DuringPerformance : Return "DuringPerformance"
            Case TagLib.PictureType.MovieScreenCapture : Return "MovieScreenCapture"
            Case TagLib.PictureType.ColoredFish : Return "ColoredFisch"
            Case TagLib.PictureType.Illustration : Return "Illustration"
            Case TagLib.PictureType.BandLogo : Return "BandLogo"
            Case TagLib.PictureType.PublisherLogo : Return "PublisherLogo"
            Case Else : Return "Other"
        End Select
    End Function

    Private Sub btnLyricsSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLyricsSearch.Click
        ' The search is skipped only when both fields are empty; one empty field still searches.
        If txtArtist.Text = "" And txtTagTitle.Text = "" Then
            Exit Sub
        End If
        Dim LyricsTmp As Object
        Dim LyricsHost As New gxLyricsWikiAPI.myAPI
        LyricsTmp = LyricsHost.searchTitel(CStr(txtTagTitle.Text), CStr(txtArtist.Text))
        txtLyrics.Text = LyricsTmp.ToString
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim a As New System.Diagnostics.Process
        a.StartInfo.FileName = "http://www.lyricswiki.org"
        a.Start()
    End Sub

    Private Sub btnLyricsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLyricsSave.Click
        Dim fname(0) As String
        Dim ftag(0) As String
        ' Lyrics are saved only when exactly one file is selected; with several selected, nothing
        ' happens.
        If Me.treeFile.SelectedNodes.Count = 1 Then
            Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(CStr(Me.treeFile.SelectedNodes.Item(0).Tag))
            Dim tg As GenericTag = New GenericTag(fi.FullName)
            tg.ReadFromTag()
            tg.Lyrics = Me.txtLyrics.Text()
            tg.SaveToTag()
        End If
    End Sub

    Private Sub btnLyricsTranslate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLyricsTranslate.Click
        Dim myWs As New gxTranslationWS.myAPI
        Dim outtext As String
        outtext = myWs.TranslateUKDE(Me.txtLyrics.Text)
        ' The translation is only shown, never written back to the lyrics box or the file.
        MsgBox(outtext, MsgBoxStyle.Information, "Result")
    End Sub

    Private Sub btnLastFM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFM.Click
        Dim request As New LastFmLib.WebRequests.ArtistMetadataRequest(Me.txtArtist.Text)

        request.Start()

        ' Even after success the metadata may lack a wiki text. That case falls into the catch and
        ' shows the error message.
        If request.succeeded Then
            Try
                Me.txtArtistInfo.Text = request.Metadata.Wiki.ToString
            Catch ex As Exception
                Me.txtArtistInfo.Text = "Request failed: " & request.errorMessage
            End Try
        Else
            Me.txtArtistInfo.Text = "Request failed: " & request.errorMessage
        End If
    End Sub

    'Update the tags with last.fm infos
    Private Sub btnTagScrobbler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTagScrobbler.Click
        Dim albumList As LastFmLib.WebRequests.AlbumMetaDataRequest
        Dim searchStringArtist As String = ""
        Dim searchStringAlbum As String = ""

        searchStringArtist = Me.txtArtist.Text
        searchStringAlbum = Me.txtAlbum.Text

        ' InputBox returns an empty string on Cancel, so cancelling and clearing the box both
        ' abort.
        searchStringArtist = InputBox("Search string: ", "Artist", searchStringArtist)
        If searchStringArtist = "" Then
            MsgBox("Please input the artist name.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        searchStringAlbum = InputBox("Search string: ", "Album", searchStringAlbum)
        If searchStringAlbum = "" Then
            MsgBox("Please input the album name.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        albumList = New LastFmLib.WebRequests.AlbumMetaDataRequest(searchStringArtist, searchStringAlbum)
        albumList.Start()

        ' The loop below maps web track N to local list node N-1, so both lists must hold the same
        ' number of entries. For example, track 1 goes to the first file in the list and track 12
        ' to the twelfth.
        If albumList.Tracks.Count <> CType(Me.treeFile.Nodes, Collections.CollectionBase).Count Then
            MsgBox("Count of local and web tracks are different.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Dim fi As System.IO.FileInfo

        Dim tag As GenericTag
        Dim artistsList As List(Of String)

        Me.Cursor = Cursors.WaitCursor

        For Each s As LastFmLib.TypeClasses.TrackInfo In albumList.Tracks
            artistsList = New List(Of String)

            fi = New FileInfo(Me.treeFile.Nodes(s.TrackNumber - 1).Tag)
            tag = New GenericTag(fi.FullName)

            artistsList.Add(s.ArtistName)

            ' Album artists and performers get the same one-entry list: the track's artist from
            ' the web.
            tag.AlbumArtists = artistsList
            tag.Performers = artistsList
            tag.Performers = artistsList

            tag.Album = s.Album
            tag.Title = s.Title
            tag.Track = s.TrackNumber

            Try
                tag.SaveToTag()
            Catch ex As Exception
            End Try

        Next

        Me.Cursor = Cursors.Default
    End Sub

    'Update alle lyrics in selektierten Dateien
    Private Sub btnLyricsAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLyricsAll.Click
        Dim nod As DevComponents.AdvTree.Node
        Dim intI As Integer = 0

        Me.Cursor = Cursors.WaitCursor

        For Each nod In Me.treeFile.Nodes
            If nod.IsSelected Then
                'Search lyrics and put them into files
                Dim t As New GenericTag(CStr(nod.Tag))
                t.ReadFromTag()
                Dim artist As String = t.FirstPerformer
                Dim title As String = t.Title
                Dim LyricsHost As New gxLyricsWikiAPI.myAPI
                Dim LyricsTmp As Object
                LyricsTmp = LyricsHost.searchTitel(CStr(title), CStr(artist))
                Dim Lyrics As String = LyricsTmp.ToString
                t.Lyrics = Lyrics
                t.SaveToTag()
                ' Only files whose save did not throw reach this count.
                intI = intI + 1
            End If
        Next
        Me.Cursor = Cursors.Default
        MsgBox(CStr(intI) & " files lyrics updated.", MsgBoxStyle.Information, "Info")
    End Sub

    Private Sub btnTrackAssist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrackAssist.Click
        Dim nod As DevComponents.AdvTree.Node
        Dim intI As Integer = 0

        For Each nod In Me.treeFile.Nodes
            If nod.IsSelected Then
                ' The count is taken before saving, so the total in the message includes files
                ' whose save threw.
                intI = intI + 1
                Dim fi As New FileInfo(CStr(nod.Tag))
                ' The tag is read first, so every field except Track keeps its stored value when
                ' saved.
                Dim t As New GenericTag(fi.FullName)
                t.ReadFromTag()
                ' The track number comes from the node's position in the whole list, not from its
                ' place among the selected nodes. If only the third file is selected, it still
                ' gets track 3.
                t.Track = nod.Index + 1
                Try
                    t.SaveToTag()
                Catch ex As Exception

                End Try

            End If
        Next
        MsgBox(CStr(intI) & " files uptated.", MsgBoxStyle.Information, "Info")
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Copy only stores the form fields in memory; no file is read or written.
        CopyTag.Album = txtAlbum.Text
        CopyTag.Artist = txtArtist.Text
        CopyTag.Comment = txtComment.Text
        CopyTag.Genre = txtGenre.Text
        CopyTag.Title = txtTagTitle.Text
        CopyTag.Track = txtTrack.Text
        CopyTag.Tracks = txtTracks.Text
        CopyTag.Year = txtYear.Text
    End Sub

    ''' <summary>
    ''' Paste fills the form only; the files change only when the tags are saved.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        txtAlbum.Text = CopyTag.Album
        txtArtist.Text = CopyTag.Artist
        txtComment.Text = CopyTag.Comment
        txtGenre.Text = CopyTag.Genre
        txtTagTitle.Text = CopyTag.Title
        txtYear.Text = CopyTag.Year
        txtTrack.Text = CopyTag.Track
        txtTracks.Text = CopyTag.Tracks
    End Sub

#Region "Filetree"
    ''' <summary>
    ''' Only fixed drives are listed; removable, network and optical drives are skipped.
    ''' </summary>
    Private Sub LoadTree()
        ' Show the available drives (ignoring removable for this example)
        Dim drives() As DriveInfo = DriveInfo.GetDrives()
        ' Add the drives to the treeview
        Me.sysTree.BeginUpdate()
        For Each d As DriveInfo In drives
            If d.DriveType = DriveType.Fixed Then
                Dim Node As New DevComponents.AdvTree.Node
                Node.Tag = d
                Node.Text = d.Name.Replace("\", "")
                Node.Image = My.Resources.harddisk
                Node.Cells.Add(New DevComponents.AdvTree.Cell("Local Disk"))
                Node.Cells.Add(New DevComponents.AdvTree.Cell())
                Me.sysTree.Nodes.Add(Node)
                ' The expand arrow is shown before any children exist, because subfolders are
                ' loaded on the first double-click.
                Node.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
            End If
        Next
        Me.sysTree.EndUpdate()
        ' AddOneFile assigns this style to its size cell, so LoadTree must run before any file is
        ' added.
        Me._RightAlignFileSizeStyle = New DevComponents.DotNetBar.ElementStyle
        Me._RightAlignFileSizeStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
    End Sub

    Private Sub sysTree_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles sysTree.NodeDoubleClick
        Dim directoryNode As DevComponents.AdvTree.Node = e.Node
        Dim info As IO.DirectoryInfo

        ' Skip nodes whose children are already loaded
        If directoryNode.Nodes.Count > 0 Then Exit Sub
        ' Load the info for the directory info
        If TypeOf directoryNode.Tag Is IO.DriveInfo Then
            Me.sysTree.BeginUpdate()
            Dim d As DriveInfo = directoryNode.Tag
            LoadDirectories(directoryNode, d.RootDirectory)
            ' Auto hides the arrow again if the drive root produced no child nodes.
            directoryNode.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Auto
            Me.sysTree.EndUpdate(True)
        ElseIf TypeOf directoryNode.Tag Is IO.DirectoryInfo Then
            info = directoryNode.Tag
            LoadDirectories(directoryNode, info)
        End If
    End Sub

    Private Sub LoadDirectories(ByVal parent As DevComponents.AdvTree.Node, ByVal directoryInfo As IO.DirectoryInfo)

        Dim newNode As DevComponents.AdvTree.Node
        Dim children() As IO.DirectoryInfo
        Dim files() As IO.FileInfo
        Try
            children = directoryInfo.GetDirectories
        Catch ex As Exception
            ' If the folder cannot be listed, the file list keeps showing the previous folder's
            ' files.
            Exit Sub
        End Try

        For Each d As IO.DirectoryInfo In children
            ' Check the attributes of the directory - these will determine if we show the directory
            If (d.Attributes And IO.FileAttributes.Hidden) <> IO.FileAttributes.Hidden Then
                ' Add the node to the tree
                newNode = New DevComponents.AdvTree.Node()
                newNode.Tag = d
                newNode.Text = d.Name
                newNode.Image = My.Resources.folder_closed
                newNode.ImageExpanded = My.Resources.folder
                newNode.Cells.Add(New DevComponents.AdvTree.Cell("Local Folder"))
                newNode.Cells.Add(New DevComponents.AdvTree.Cell())
                newNode.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
                parent.Nodes.Add(newNode)
            End If
        Next
        ' Now show any files
        CType(Me.treeFile.Nodes, Collections.CollectionBase).Clear()
        ' Selected nodes are cleared together with the nodes, so no selection refers to a removed
        ' file.
        CType(Me.treeFile.SelectedNodes, Collections.CollectionBase).Clear()
        files = directoryInfo.GetFiles()
        Me.treeFile.BeginUpdate()
        For Each f As IO.FileInfo In files
            'Proof extension and add it
            If ProofExtension(LCase(f.Extension)) Then
                AddOneFile(f.FullName)
            End If

        Next
        Me.treeFile.EndUpdate()
    End Sub

    Public Sub AddOneFile(ByVal strFile As String)
        Dim nod As New DevComponents.AdvTree.Node()
        Dim sdc As DevComponents.AdvTree.Cell
        Dim fi As FileInfo = New FileInfo(strFile)
        nod.Text = fi.Name
        ' The full path is kept in Tag; the other handlers read it back with CStr or ToString.
        nod.Tag = fi.FullName
        nod.Image = My.Resources.document
        ' N0 adds group separators and no decimals, e.g. 1234567 bytes show as "1,234,567" under
        ' an English culture.
        sdc = New DevComponents.AdvTree.Cell(fi.Length.ToString("N0"))
        sdc.StyleNormal = Me._RightAlignFileSizeStyle
        nod.Cells.Add(sdc)
        Me.treeFile.Nodes.Add(nod)
    End Sub

#End Region

End Class
