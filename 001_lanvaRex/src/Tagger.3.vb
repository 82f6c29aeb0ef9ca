Imports System.Drawing.Imaging
Imports System.IO
Imports LastFmLib
Imports LastFmLib.API20.Types
Imports LastFmLib.API20.Methods

Partial Public Class Tagger
    Inherits System.Windows.Forms.Form

    Private Shared API_KEY As New LastFmLib.MD5Hash("YOUR_LASTFM_API_KEY", True) ' setup your API_KEY
    Private Shared API_SECRET As New LastFmLib.MD5Hash("YOUR_LASTFM_API_SECRET", True) ' setup your API_SECRET

    ''' <summary>
    ''' Kill raises an error when no file matches the pattern, so the empty Catch keeps an empty or
    ''' missing tmp folder from stopping the form from closing.
    ''' </summary>
    Private Sub Tagger_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.DeleteAfter = True Then
            Try
                Kill(My.Application.Info.DirectoryPath & "\tmp\" & "*.*")
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Tagger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set on load so later API20 calls from this form find the key and secret in the shared
        ' LastFmLib settings.
        API20.Settings.AuthData = New API20.Types.AuthData(API_KEY, API_SECRET, Nothing)

        chkLoadCD.Checked = My.Settings.LoadCDAtStart
        chkLoadNAS.Checked = My.Settings.LoadNASAtStart
        sysTree.ImageList = imgDir
        LoadTree()
        SetPicDesc()
        AddGenres()

        ' Stored values 1 to 4 map to optCover1 to optCover4; any other value leaves every cover
        ' option unchecked.
        Select Case My.Settings.CoverSearch
            Case 1
                optCover1.Checked = True
            Case 2
                optCover2.Checked = True
            Case 3
                optCover3.Checked = True
            Case 4
                optCover4.Checked = True
        End Select

        ' Stored values 1 to 6 map to optWS1 to optWS6; any other value leaves every web service
        ' option unchecked.
        Select Case My.Settings.Webservice
            Case 1
                optWS1.Checked = True
            Case 2
                optWS2.Checked = True
            Case 3
                optWS3.Checked = True
            Case 4
                optWS4.Checked = True
            Case 5
                optWS5.Checked = True
            Case 6
                optWS6.Checked = True
        End Select

        chkDeleteAfter.Checked = My.Settings.DeleteAfter

        ' PictureBox hides AllowDrop from the designer, so drag and drop onto the preview has to
        ' be switched on in code.
        imgPreview.AllowDrop = True

        _imgPath = My.Computer.FileSystem.SpecialDirectories.Temp

        ' Only the stored values 0, 1 and 3 check a button here; any other value leaves all three
        ' unchecked.
        Select Case My.Settings.LastFMImage
            Case 0
                optLastFMImage1.Checked = True
            Case 1
                optLastFMImage2.Checked = True
            Case 3
                optLastFMImage3.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' The match is exact and case-sensitive, so callers pass a lowercased extension with its
    ''' leading dot. For example, "Song.MP3" gives ".MP3", LCase makes it ".mp3", and that returns
    ''' True. A file with no extension passes "" and gets False.
    ''' </summary>
    Public Function ProofExtension(ByVal strExt As String) As Boolean
        Dim blnExtension As Boolean = False
        If strExt = ".asf" Then blnExtension = True
        If strExt = ".wma" Then blnExtension = True
        If strExt = ".wmv" Then blnExtension = True
        If strExt = ".avi" Then blnExtension = True
        If strExt = ".flac" Then blnExtension = True
        If strExt = ".mpc" Then blnExtension = True
        If strExt = ".mp+" Then blnExtension = True
        If strExt = ".mpp" Then blnExtension = True
        If strExt = ".mpeg" Then blnExtension = True
        If strExt = ".mpg" Then blnExtension = True
        If strExt = ".mpe" Then blnExtension = True
        If strExt = ".mpv3" Then blnExtension = True
        If strExt = ".mp3" Then blnExtension = True
        If strExt = ".mp4" Then blnExtension = True
        If strExt = ".m4a" Then blnExtension = True
        If strExt = ".m4v" Then blnExtension = True
        If strExt = ".m4r" Then blnExtension = True
        If strExt = ".m4p" Then blnExtension = True
        If strExt = ".ogg" Then blnExtension = True
        If strExt = ".wav" Then blnExtension = True
        If strExt = ".wv" Then blnExtension = True
        If strExt = ".flac" Then blnExtension = True

        Return blnExtension
    End Function

    ''' <summary>
    ''' With one node selected, every field is shown, including lyrics, pictures and audio
    ''' properties, and title and track stay editable. With several selected, the fields come from
    ''' the first selected node only, and title and track are locked because they differ per file.
    ''' </summary>
    Private Sub treefile_nodeclick(ByVal sender As Object, ByVal e As EventArgs) Handles treeFile.NodeClick
        ' With nothing selected, the fields keep whatever they last showed.
        If treeFile.SelectedNodes.Count = 0 Then Exit Sub
        Dim file As FileInfo
        txtArtistInfo.Text = ""
        If treeFile.SelectedNodes.Count = 1 Then
            picView.Items.Clear()
            imgPreview.Image = Nothing
            cmbPicType.Text = ""
            txtPicDesc.Text = ""
            txtMimeType.Text = ""

            Dim strPath As String = treeFile.SelectedNodes(0).Tag.ToString
            file = My.Computer.FileSystem.GetFileInfo(strPath)
            Dim strExt As String = LCase(file.Extension)
            ' An unsupported extension exits after the picture fields are cleared, so the text
            ' fields still hold the previous file's values.
            If Not ProofExtension(LCase(file.Extension)) = True Then Exit Sub
            Dim tag As GenericTag = New GenericTag(file.FullName)
            tag.ReadFromTag()
            txtTagTitle.Text = tag.Title
            txtArtist.Text = tag.FirstPerformer
            txtAlbum.Text = tag.Album
            txtTrack.Text = tag.Track
            txtTracks.Text = tag.TrackCount
            txtGenre.Text = tag.FirstGenre
            txtComment.Text = tag.Comment
            txtYear.Text = tag.Year
            txtLyrics.Text = tag.Lyrics
            ReadPic(file.FullName)
            FileProps(file.FullName)
            txtTagTitle.Enabled = True
            txtTrack.Enabled = True
        Else
            ' The first selected node supplies the values shown for the whole selection.
            Dim strPath As String = treeFile.SelectedNodes(0).Tag.ToString
            file = My.Computer.FileSystem.GetFileInfo(strPath)
            Dim strExt As String = LCase(file.Extension)
            If Not ProofExtension(LCase(file.Extension)) = True Then Exit Sub
            Dim tag As GenericTag = New GenericTag(file.FullName)
            tag.ReadFromTag()
            txtTagTitle.Text = tag.Title
            txtArtist.Text = tag.FirstPerformer
            txtAlbum.Text = tag.Album
            txtTrack.Text = tag.Track
            txtTracks.Text = tag.TrackCount
            txtGenre.Text = tag.FirstGenre
            txtComment.Text = tag.Comment
            txtYear.Text = tag.Year
            ReadPic(file.FullName)
            ' Title and track are disabled so one value is not typed in for every selected file.
            txtTagTitle.Enabled = False
            txtTrack.Enabled = False
            ReadPic(file.FullName)
        End If
    End Sub

    ''' <summary>
    ''' The audio properties of one file are shown as text lines in lblFileProperties.
    ''' </summary>
    Public Sub FileProps(ByVal strFile As String)

        Dim strProperties As String = ""
        Dim fi As FileInfo
        fi = New FileInfo(strFile)
        Dim strExt As String = LCase(fi.Extension)

        Dim tag As GenericTag = New GenericTag(strFile)
        tag.ReadFromTag()

        Dim strProps As String = ""
        ' If reading a property fails, the lines built so far are kept, and the label shows a
        ' partial list rather than nothing.
        Try
            strProps = strProps & "Format: " & tag.Properties.Description & vbLf
            strProps = strProps & "Bitrate: " & tag.Properties.AudioBitrate & vbLf
            strProps = strProps & "Channels: " & tag.Properties.AudioChannels & vbLf
            strProps = strProps & "SampleRate: " & tag.Properties.AudioSampleRate & " Hz" & vbLf
            ' Minutes is the 0 to 59 part of the TimeSpan, so hours are not shown. For example,
            ' 1:02:05 shows as "02:05" and 3 min 7 s as "03:07".
            strProps = strProps & "Duration: " & Format(tag.Properties.Duration.Minutes, "00") & ":" & Format(tag.Properties.Duration.Seconds, "00") & vbLf
        Catch ex As Exception
        End Try
        lblFileProperties.Text = strProps
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        SelectAll()
    End Sub

    Private Sub btnSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNone.Click
        SelectNone()
    End Sub

    ''' <summary>
    ''' With one node selected, the form is saved to that file. Otherwise, every selected top-level
    ''' node in treeFile gets the same values, title and track included.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If treeFile.SelectedNodes.Count = 1 Then
            Dim artists As List(Of String) = New List(Of String)
            Dim genre As List(Of String) = New List(Of String)
            ' The node Tag holds the file's full path.
            Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)
            Dim strExt As String = LCase(file.Extension)
            Dim tag As GenericTag = New GenericTag(file.FullName)
            tag.ReadFromTag()
            tag.Title = txtTagTitle.Text
            tag.Album = txtAlbum.Text
            tag.Comment = txtComment.Text
            tag.Year = txtYear.Text
            tag.Track = txtTrack.Text
            artists.Add(txtArtist.Text)
            genre.Add(txtGenre.Text)
            tag.AlbumArtists = artists
            genre.Add(txtGenre.Text)
            tag.Genres = genre
            tag.Performers = artists
            tag.TrackCount = txtTracks.Text

            ' A failed save is ignored silently and no message is shown.
            Try
                tag.SaveToTag()
            Catch ex As Exception
            End Try

        Else
            Dim artists As List(Of String) = New List(Of String)
            Dim genre As List(Of String) = New List(Of String)
            For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                If node.IsSelected = True Then
                    Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                    Dim strExt As String = LCase(file.Extension)
                    Dim tag As GenericTag = New GenericTag(file.FullName)
                    tag.ReadFromTag()
                    tag.Title = txtTagTitle.Text
                    tag.Album = txtAlbum.Text
                    tag.Comment = txtComment.Text
                    tag.Year = txtYear.Text
                    tag.Track = txtTrack.Text
                    artists.Add(txtArtist.Text)
                    genre.Add(txtGenre.Text)
                    tag.AlbumArtists = artists
                    genre.Add(txtGenre.Text)
                    tag.Genres = genre
                    tag.Performers = artists
                    tag.TrackCount = txtTracks.Text

                    ' A failed save on one file does not stop the loop, so the remaining selected
                    ' files are still written.
                    Try
                        tag.SaveToTag()
                    Catch ex As Exception
                    End Try

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' btnSource picks what is copied to every selected top-level node: 0 artist (performers and
    ''' album artists), 1 album, 2 track count, 3 year, 4 genre, 5 comment, 6 all shared fields. Any
    ''' other value writes nothing.
    ''' </summary>
    Public Sub CopyTagToAll(ByVal btnSource As Integer)
        ' The wait cursor is reset only at the end of the method.
        Me.Cursor = Cursors.WaitCursor
        Select Case btnSource
            Case 0
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim artists As List(Of String) = New List(Of String)
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        artists.Add(txtArtist.Text)
                        tag.Performers = artists
                        tag.AlbumArtists = artists
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try

                    End If
                Next
            Case 1
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        tag.Album = txtAlbum.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Case 2
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        tag.TrackCount = txtTracks.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Case 3
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        tag.Year = txtYear.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Case 4
                Dim genre As List(Of String) = New List(Of String)
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        genre.Add(txtGenre.Text)
                        tag.Genres = genre
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Case 5
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        tag.Comment = txtComment.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Case 6
                Dim artists As List(Of String) = New List(Of String)
                Dim genre As List(Of String) = New List(Of String)
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(node.Text)
                        tag.ReadFromTag()
                        artists.Add(txtArtist.Text)
                        genre.Add(txtGenre.Text)
                        ' Each file's own track and title are read before the shared fields are
                        ' written, so they are kept when the shared values are copied.
                        Dim track As String = tag.Track
                        Dim title As String = tag.Title
                        tag.Performers = artists
                        tag.AlbumArtists = artists
                        tag.Title = title
                        tag.Track = track
                        tag.Album = txtAlbum.Text
                        tag.TrackCount = txtTracks.Text
                        tag.Year = txtYear.Text
                        tag.Genres = genre
                        tag.Comment = txtComment.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
        End Select

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Button6 copies the track count, Button1 copies the artist and Button2 copies the album, each
    ''' by index into CopyTagToAll.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        CopyTagToAll(2)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CopyTagToAll(0)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CopyTagToAll(1)
    End Sub


#Region " Windows Form Designer generated code "


#End Region


End Class
