Imports System.ComponentModel
Imports System.IO
Imports System.text.RegularExpressions

Imports TagLib


Partial Public Class Tagger
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CopyTagToAll(3)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        CopyTagToAll(4)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        CopyTagToAll(5)
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        CopyTagToAll(6)
    End Sub

    ''' <summary>
    ''' Copies the raw bytes of a tag picture into a memory stream. The stream is created with the
    ''' exact length of the data, so it never has to grow.
    ''' </summary>
    Function PictureToImage(ByVal pic As TagLib.IPicture) As System.Drawing.Image
        Dim img As System.Drawing.Image = Nothing
        Using stream As New System.IO.MemoryStream(pic.Data.Data.Length)
            stream.Write(pic.Data.Data, 0, pic.Data.Data.Length)
            stream.Flush()
            img = System.Drawing.Image.FromStream(stream)
            stream.Close()
        End Using

        Return img
    End Function

    ''' <summary>
    ''' Only the first embedded picture is shown. If the tag has no pictures, the description and
    ''' MIME type text boxes keep their earlier values.
    ''' </summary>
    Sub ReadPic(ByVal strFile As String)
        picTag.Image = Nothing
        Dim t As GenericTag
        Try
            t = New GenericTag(strFile)
            t.ReadFromTag()
            If t.Pictures.Count > 0 Then
                picTag.Image = t.Pictures(0).Image
                txtPicDesc.Text = t.Pictures(0).Description
                txtMimeType.Text = t.Pictures(0).MimeType
            End If
        Catch ex As Exception
            picTag.Image = Nothing
            cmbPicType.Text = ""
            txtPicDesc.Text = ""
            txtMimeType.Text = ""
        End Try
        ' The cursor is reset on both the success path and the failure path.
        Me.Cursor = Cursors.Default
    End Sub

    Sub SetPicDesc()
        ' The order of these names must not change: index i matches the TagLib PictureType value i
        ' and the ID3v2 picture type code, from 0 for Other to 20 for PublisherLogo. Items are
        ' appended, so calling this twice lists every name twice.
        Dim tstrIN() As String = {"Other", "FileIcon", "OtherFileIcon", _
                                "FrontCover", "BackCover", "LeafletPage", "Media", _
                                "LeadArtist", "Artist", "Conductor", "Band", _
                                "Composer", "Lyricist", "RecordingLocation", _
                                "DuringRecording", "DuringPerformance", "MovieScreenCapture", _
                                 "ColoredFish", "Illustration", "BandLogo", "PublisherLogo"}
        Dim i As Integer
        For i = 0 To tstrIN.Length - 1
            cmbPicType.Items.Add(tstrIN(i))
        Next
    End Sub

    ''' <summary>
    ''' Items are appended, so calling this twice lists every genre twice. The position of an entry
    ''' is not an ID3v1 genre number, because the list is not in that numeric order.
    ''' </summary>
    Sub AddGenres()
        txtGenre.Items.Add("A capella")
        txtGenre.Items.Add("Acid")
        txtGenre.Items.Add("Acid Jazz")
        txtGenre.Items.Add("Acid Punk")
        txtGenre.Items.Add("Acoustic")
        txtGenre.Items.Add("Alternative")
        txtGenre.Items.Add("AlternRock")
        txtGenre.Items.Add("Ambient")
        txtGenre.Items.Add("Anime")
        txtGenre.Items.Add("Avantgarde")
        txtGenre.Items.Add("Ballad")
        txtGenre.Items.Add("Bass")
        txtGenre.Items.Add("Beat")
        txtGenre.Items.Add("Bebob")
        txtGenre.Items.Add("Big Band")
        txtGenre.Items.Add("Black Metal")
        txtGenre.Items.Add("Bluegrass")
        txtGenre.Items.Add("Blues")
        txtGenre.Items.Add("Booty Bass")
        txtGenre.Items.Add("BritPop")
        txtGenre.Items.Add("Cabaret")
        txtGenre.Items.Add("Celtic")
        txtGenre.Items.Add("Chamber Music")
        txtGenre.Items.Add("Chanson")
        txtGenre.Items.Add("Chorus")
        txtGenre.Items.Add("Christian Gangsta Rap")
        txtGenre.Items.Add("Christian Rap")
        txtGenre.Items.Add("Christian Rock")
        txtGenre.Items.Add("Classic Rock")
        txtGenre.Items.Add("Classical")
        txtGenre.Items.Add("Club")
        txtGenre.Items.Add("Club House")
        txtGenre.Items.Add("Comedy")
        txtGenre.Items.Add("Contemporary Christian")
        txtGenre.Items.Add("Country")
        txtGenre.Items.Add("Crossover")
        txtGenre.Items.Add("Cult")
        txtGenre.Items.Add("Dance")
        txtGenre.Items.Add("Dance Hall")
        txtGenre.Items.Add("Darkwave")
        txtGenre.Items.Add("Death Metal")
        txtGenre.Items.Add("Disco")
        txtGenre.Items.Add("Dream")
        txtGenre.Items.Add("Drum & Bass")
        txtGenre.Items.Add("Drum Solo")
        txtGenre.Items.Add("Duet")
        txtGenre.Items.Add("Easy Listening")
        txtGenre.Items.Add("Electronic")
        txtGenre.Items.Add("Ethnic")
        txtGenre.Items.Add("Eurodance")
        txtGenre.Items.Add("Euro-House")
        txtGenre.Items.Add("Euro-Techno")
        txtGenre.Items.Add("Fast Fusion")
        txtGenre.Items.Add("Folk")
        txtGenre.Items.Add("Folk/Rock")
        txtGenre.Items.Add("Folklore")
        txtGenre.Items.Add("Freestyle")
        txtGenre.Items.Add("Funk")
        txtGenre.Items.Add("Fusion")
        txtGenre.Items.Add("Game")
        txtGenre.Items.Add("Gangsta")
        txtGenre.Items.Add("Goa")
        txtGenre.Items.Add("Gospel")
        txtGenre.Items.Add("Gothic")
        txtGenre.Items.Add("Gothic Rock")
        txtGenre.Items.Add("Grunge")
        txtGenre.Items.Add("Hard Rock")
        txtGenre.Items.Add("Hardcore")
        txtGenre.Items.Add("Heavy Metal")
        txtGenre.Items.Add("Hip-Hop")
        txtGenre.Items.Add("House")
        txtGenre.Items.Add("Humour")
        txtGenre.Items.Add("Indie")
        txtGenre.Items.Add("Industrial")
        txtGenre.Items.Add("Instrumental")
        txtGenre.Items.Add("Instrumental Pop")
        txtGenre.Items.Add("Instrumental Rock")
        txtGenre.Items.Add("Jazz")
        txtGenre.Items.Add("Jazz+Funk")
        txtGenre.Items.Add("JPop")
        txtGenre.Items.Add("Jungle")
        txtGenre.Items.Add("Latin")
        txtGenre.Items.Add("Lo-Fi")
        txtGenre.Items.Add("Meditative")
        txtGenre.Items.Add("Merengue")
        txtGenre.Items.Add("Metal")
        txtGenre.Items.Add("Musical")
        txtGenre.Items.Add("National Folk")
        txtGenre.Items.Add("Native American")
        txtGenre.Items.Add("Negerpunk")
        txtGenre.Items.Add("New Age")
        txtGenre.Items.Add("New Wave")
        txtGenre.Items.Add("Noise")
        txtGenre.Items.Add("Oldies")
        txtGenre.Items.Add("Opera")
        txtGenre.Items.Add("Other")
        txtGenre.Items.Add("Polka")
        txtGenre.Items.Add("Polsk Punk")
        txtGenre.Items.Add("Pop")
        txtGenre.Items.Add("Pop/Funk")
        txtGenre.Items.Add("Pop-Folk")
        txtGenre.Items.Add("Porn Groove")
        txtGenre.Items.Add("Power Ballad")
        txtGenre.Items.Add("Pranks")
        txtGenre.Items.Add("Primus")
        txtGenre.Items.Add("Progressive Rock")
        txtGenre.Items.Add("Psychadelic")
        txtGenre.Items.Add("Psychedelic Rock")
        txtGenre.Items.Add("Punk")
        txtGenre.Items.Add("Punk Rock")
        txtGenre.Items.Add("R&B")
        txtGenre.Items.Add("Rap")
        txtGenre.Items.Add("Rave")
        txtGenre.Items.Add("Reggae")
        txtGenre.Items.Add("Retro")
        txtGenre.Items.Add("Revival")
        txtGenre.Items.Add("Rhythmic Soul")
        txtGenre.Items.Add("Rock")
        txtGenre.Items.Add("Rock & Roll")
        txtGenre.Items.Add("Salsa")
        txtGenre.Items.Add("Samba")
        txtGenre.Items.Add("Satire")
        txtGenre.Items.Add("Showtunes")
        txtGenre.Items.Add("Ska")
        txtGenre.Items.Add("Slow Jam")
        txtGenre.Items.Add("Slow Rock")
        txtGenre.Items.Add("Sonata")
        txtGenre.Items.Add("Soul")
        txtGenre.Items.Add("Sound Clip")
        txtGenre.Items.Add("Soundtrack")
        txtGenre.Items.Add("Southern Rock")
        txtGenre.Items.Add("Space")
        txtGenre.Items.Add("Speech")
        txtGenre.Items.Add("Swing")
        txtGenre.Items.Add("Symphonic Rock")
        txtGenre.Items.Add("Symphony")
        txtGenre.Items.Add("Synthpop")
        txtGenre.Items.Add("Tango")
        txtGenre.Items.Add("Techno")
        txtGenre.Items.Add("Techno-Industrial")
        txtGenre.Items.Add("Terror")
        txtGenre.Items.Add("Thrash Metal")
        txtGenre.Items.Add("Top 40")
        txtGenre.Items.Add("Trailer")
        txtGenre.Items.Add("Trance")
        txtGenre.Items.Add("Tribal")
        txtGenre.Items.Add("Trip-Hop")
        txtGenre.Items.Add("Vocal")
        txtGenre.Items.Add("Unknown")
        txtGenre.Items.Add("Holiday")
        txtGenre.Items.Add("Karaoke")
        txtGenre.Items.Add("Promos")
    End Sub
    Private Sub btnSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSettings.Click

        My.Settings.LoadCDAtStart = chkLoadCD.Checked
        My.Settings.LoadNASAtStart = chkLoadNAS.Checked

        ' The radio buttons are read one at a time. If none in a group is checked, the stored
        ' setting keeps its old value.
        If optCover1.Checked = True Then
            My.Settings.CoverSearch = 1
        End If

        If optCover2.Checked = True Then
            My.Settings.CoverSearch = 2
        End If

        If optCover3.Checked = True Then
            My.Settings.CoverSearch = 3
        End If

        If optCover4.Checked = True Then
            My.Settings.CoverSearch = 4
        End If

        If optWS1.Checked = True Then
            My.Settings.Webservice = 1
        End If

        If optWS2.Checked = True Then
            My.Settings.Webservice = 2
        End If

        If optWS3.Checked = True Then
            My.Settings.Webservice = 3
        End If

        If optWS4.Checked = True Then
            My.Settings.Webservice = 4
        End If

        If optWS5.Checked = True Then
            My.Settings.Webservice = 5
        End If
        If optWS5.Checked = True Then
            My.Settings.Webservice = 6
        End If


        My.Settings.DeleteAfter = chkDeleteAfter.Checked

        ' LastFMImage starts at 0, while CoverSearch and Webservice start at 1.
        If optLastFMImage1.Checked Then
            My.Settings.LastFMImage = 0
        End If
        If optLastFMImage2.Checked Then
            My.Settings.LastFMImage = 1
        End If
        If optLastFMImage3.Checked Then
            My.Settings.LastFMImage = 2
        End If
        ' Nothing set above is kept past the session until Save writes it.
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' The menu opens only for the exact string "Right". It is shown in screen coordinates at the
    ''' mouse position.
    ''' </summary>
    Sub ShowContext(ByVal mB As String)
        If mB = "Right" Then
            Dim Instance_Point As System.Drawing.Point = MousePosition
            Dim NewPoint As New System.Drawing.Point(Instance_Point.X, MousePosition.Y)
            mnuSelect.Show(NewPoint)
        End If
    End Sub

    Sub SelectAll()
        Dim intCount As Integer
        For Each n As DevComponents.AdvTree.Node In treeFile.Nodes
            treeFile.SelectedNodes.Insert(intCount, n)
        Next
    End Sub
    Sub SelectNone()
        treeFile.SelectedNodes.Clear()
    End Sub
    Private Sub contextSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextSelectAll.Click
        SelectAll()
    End Sub
    Private Sub contextSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextSelectNone.Click
        SelectNone()
    End Sub
    ''' <summary>
    ''' Only the first dropped file is used. A file that is not an image, or cannot be read, only
    ''' shows the message box.
    ''' </summary>
    Private Sub imgPreview_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles imgPreview.DragDrop
        Try
            Me.imgPreview.Image = System.Drawing.Image.FromFile(CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        Catch Ex As Exception
            System.Windows.Forms.MessageBox.Show("Error Doing Drag/Drop")
        End Try
    End Sub

    Private Sub imgpreview_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles imgPreview.DragEnter
        ' The effect is set only for file drops. Any other data keeps the effect at None, and then
        ' no DragDrop event fires.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub btnCoverSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCoverSearch.Click
        ' Values of CoverSearch outside 1 to 6 start no search.
        Select Case My.Settings.CoverSearch
            Case 1
                coverSearchCA()

            Case 2
                coverSearchDE()

            Case 3
                coverSearchFR()

            Case 4
                coverSearchJP()

            Case 5
                coverSearchUK()

            Case 6
                coverSearchUS()
        End Select
    End Sub


    ''' <summary>
    ''' This is the same as the other store searches, except that it uses the Image search index
    ''' where the others use Music.
    ''' </summary>
    Sub coverSearchJP()
        Dim req As New Matizha.AmazonECSNet.JP.SearchRequest()
        Dim tag As TagLib.File
        Dim appDir As String = _imgPath
        Dim itm As ListViewItem
        Dim f As System.IO.FileInfo
        Dim myItems As Matizha.AmazonECSNet.JP.WebServices.Items = Nothing
        Dim searchTxt As String = ""

        req.SubscriptionId = "YOUR_AWS_SUBSCRIPTION_ID"
        req.SearchIndex = Matizha.AmazonECSNet.JP.SearchIndex.Image

        ' These early exits come before the wait cursor is set, so there is no cursor to restore
        ' when no file is selected or the file is not an MP3.
        If treeFile.SelectedNodes.Count = 0 Then Exit Sub

        ' Only the first selected node is searched. Its Tag holds the full path of the file.
        f = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)

        ' The extension test ignores case, so ".MP3" passes as well.
        Dim ext As String = LCase(f.Extension)
        If ext <> ".mp3" Then Exit Sub

        tag = TagLib.File.Create(f.FullName)
        ' With create set to False no new tag is added to the file in memory when one is missing.
        ' FirstPerformer, Album and Title can then be empty and give empty keywords.
        tag.GetTag(TagLib.TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        ' CoverSearch picks the search keywords: 1 is artist and album, 2 is artist and title, 3
        ' is artist alone, 4 is album alone. For 5 or 6 the keywords stay empty.
        Select Case My.Settings.CoverSearch
            Case 1
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Album

            Case 2
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Title

            Case 3
                searchTxt = tag.Tag.FirstPerformer

            Case 4
                searchTxt = tag.Tag.Album
        End Select

        req.Keywords = searchTxt


        Try
            myItems = req.Search(False)

            For Each myItem As Matizha.AmazonECSNet.JP.WebServices.Item In myItems.Item

                ' A failure on one result skips only that result. Results already added stay in
                ' the list, and the loop goes on to the next one.
                Try
                    tmpPic.Load(myItem.LargeImage.URL)
                    ' Each cover is written to _imgPath as its ASIN plus ".jpg" and then read back
                    ' from that file for the image list. A repeated ASIN overwrites the earlier
                    ' file.
                    tmpPic.Image.Save(appDir & "\" & myItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    ' The size is set after the image has loaded and been saved, so the file on
                    ' disk keeps the full size of the downloaded image.
                    tmpPic.Height = 100
                    tmpPic.Width = 100

                    ' Results are appended and the list view is never cleared here, so covers from
                    ' earlier searches stay next to the new ones.
                    picView.LargeImageList = picList
                    picList.Images.Add(myItem.ASIN, System.Drawing.Image.FromFile(appDir & "\" & myItem.ASIN & ".jpg"))

                    ' The item caption is the EAN, the image is found through ASIN as the
                    ' ImageKey, and Tag keeps the large image URL of the cover.
                    itm = picView.Items.Add(myItem.ItemAttributes.EAN.ToString)
                    itm.Tag = myItem.LargeImage.URL.ToString
                    itm.ImageKey = myItem.ASIN
                Catch ex2 As Exception
                    'oh dear...
                End Try
            Next
        Catch ex As Exception
            'oh dear...

        End Try
        ' Both Try blocks swallow their exceptions, so this line runs after a search whether it
        ' worked or failed.
        Me.Cursor = Cursors.Default
    End Sub

    Sub coverSearchFR()
        Dim req As New Matizha.AmazonECSNet.FR.SearchRequest()
        Dim tag As TagLib.File
        Dim appDir As String = _imgPath
        Dim itm As ListViewItem
        Dim f As System.IO.FileInfo
        Dim myItems As Matizha.AmazonECSNet.FR.WebServices.Items = Nothing
        Dim searchTxt As String = ""

        req.SubscriptionId = "YOUR_AWS_SUBSCRIPTION_ID"

        req.SearchIndex = Matizha.AmazonECSNet.FR.SearchIndex.Music

        If treeFile.SelectedNodes.Count = 0 Then Exit Sub

        f = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)

        Dim ext As String = LCase(f.Extension)
        If ext <> ".mp3" Then Exit Sub

        tag = TagLib.File.Create(f.FullName)
        tag.GetTag(TagLib.TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        Select Case My.Settings.CoverSearch
            Case 1
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Album

            Case 2
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Title

            Case 3
                searchTxt = tag.Tag.FirstPerformer

            Case 4
                searchTxt = tag.Tag.Album
        End Select

        req.Keywords = searchTxt


        Try
            myItems = req.Search(False)

            For Each myItem As Matizha.AmazonECSNet.FR.WebServices.Item In myItems.Item

                Try
                    tmpPic.Load(myItem.LargeImage.URL)
                    tmpPic.Image.Save(appDir & "\" & myItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    tmpPic.Height = 100
                    tmpPic.Width = 100

                    picView.LargeImageList = picList
                    picList.Images.Add(myItem.ASIN, System.Drawing.Image.FromFile(appDir & "\" & myItem.ASIN & ".jpg"))

                    itm = picView.Items.Add(myItem.ItemAttributes.EAN.ToString)
                    itm.Tag = myItem.LargeImage.URL.ToString
                    itm.ImageKey = myItem.ASIN
                Catch ex2 As Exception
                    'oh dear...
                End Try
            Next
        Catch ex As Exception
            'oh dear...

        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Sub coverSearchCA()
        Dim req As New Matizha.AmazonECSNet.CA.SearchRequest()
        Dim tag As TagLib.File
        Dim appDir As String = _imgPath
        Dim itm As ListViewItem
        Dim f As System.IO.FileInfo
        Dim myItems As Matizha.AmazonECSNet.CA.WebServices.Items = Nothing
        Dim searchTxt As String = ""

        req.SubscriptionId = "YOUR_AWS_SUBSCRIPTION_ID"

        req.SearchIndex = Matizha.AmazonECSNet.CA.SearchIndex.Music

        If treeFile.SelectedNodes.Count = 0 Then Exit Sub

        f = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)

        Dim ext As String = LCase(f.Extension)
        If ext <> ".mp3" Then Exit Sub

        tag = TagLib.File.Create(f.FullName)
        tag.GetTag(TagLib.TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        Select Case My.Settings.CoverSearch
            Case 1
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Album

            Case 2
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Title

            Case 3
                searchTxt = tag.Tag.FirstPerformer

            Case 4
                searchTxt = tag.Tag.Album
        End Select

        req.Keywords = searchTxt


        Try
            myItems = req.Search(False)

            For Each myItem As Matizha.AmazonECSNet.CA.WebServices.Item In myItems.Item

                Try
                    tmpPic.Load(myItem.LargeImage.URL)
                    tmpPic.Image.Save(appDir & "\" & myItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    tmpPic.Height = 100
                    tmpPic.Width = 100

                    picView.LargeImageList = picList
                    picList.Images.Add(myItem.ASIN, System.Drawing.Image.FromFile(appDir & "\" & myItem.ASIN & ".jpg"))

                    itm = picView.Items.Add(myItem.ItemAttributes.EAN.ToString)
                    itm.Tag = myItem.LargeImage.URL.ToString
                    itm.ImageKey = myItem.ASIN
                Catch ex2 As Exception
                    'oh dear...
                End Try
            Next
        Catch ex As Exception
            'oh dear...

        End Try
        Me.Cursor = Cursors.Default
    End Sub


    Sub coverSearchUK()
        Dim req As New Matizha.AmazonECSNet.UK.SearchRequest()
        Dim tag As TagLib.File
        Dim appDir As String = _imgPath
        Dim itm As ListViewItem
        Dim f As System.IO.FileInfo
        Dim myItems As Matizha.AmazonECSNet.UK.WebServices.Items = Nothing
        Dim searchTxt As String = ""

        req.SubscriptionId = "YOUR_AWS_SUBSCRIPTION_ID"
        req.SearchIndex = Matizha.AmazonECSNet.UK.SearchIndex.Music

        If treeFile.SelectedNodes.Count = 0 Then Exit Sub

        f = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)

        Dim ext As String = LCase(f.Extension)
        If ext <> ".mp3" Then Exit Sub

        tag = TagLib.File.Create(f.FullName)
        tag.GetTag(TagLib.TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        Select Case My.Settings.CoverSearch
            Case 1
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Album

            Case 2
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Title

            Case 3
                searchTxt = tag.Tag.FirstPerformer

            Case 4
                searchTxt = tag.Tag.Album
        End Select

        req.Keywords = searchTxt


        Try
            myItems = req.Search(False)

            For Each myItem As Matizha.AmazonECSNet.UK.WebServices.Item In myItems.Item

                Try
                    tmpPic.Load(myItem.LargeImage.URL)
                    tmpPic.Image.Save(appDir & "\" & myItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    tmpPic.Height = 100
                    tmpPic.Width = 100

                    picView.LargeImageList = picList
                    picList.Images.Add(myItem.ASIN, System.Drawing.Image.FromFile(appDir & "\" & myItem.ASIN & ".jpg"))

                    itm = picView.Items.Add(myItem.ItemAttributes.EAN.ToString)
                    itm.Tag = myItem.LargeImage.URL.ToString
                    itm.ImageKey = myItem.ASIN
                Catch ex2 As Exception
                    'oh dear...
                End Try
            Next
        Catch ex As Exception
            'oh dear...

        End Try
        Me.Cursor = Cursors.Default
    End Sub

End Class
