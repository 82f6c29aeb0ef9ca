#Region "Imports"
Imports Un4seen.Bass
Imports LastFmLib
Imports LastFmLib.WebRequests
Imports LastFmLib.TypeClasses
Imports DevComponents.AdvTree
#End Region

Partial Public Class Player
    Inherits System.Windows.Forms.Form

#Region ""

    ''' <summary>
    ''' Logs in with the stored account, switches to the user's recommendation station and fills
    ''' lView from its playlist. One synchronous cover lookup is made per track.
    ''' </summary>
    Public Sub loadLastFMRecommandations()

        ' Or does not short-circuit, so both settings are read. Either one being empty stops here,
        ' before the cursor changes.
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans(35), MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim client As New LastFmLib.LastFmClient
        Dim pl As New LastFmLib.Radio.RadioPlaylist
        Dim user As New LastFmLib.TypeClasses.LastFmUser
        Dim z As Integer = 0

        Dim m_Handshake As New Handshake
        user.Username = My.Settings.lastfm_user
        user.Password = My.Settings.lastfm_pw
        ' The handshake gets both the plain password and its MD5 digest.
        user.PasswordMD5 = LastFmLib.GeneralFunctions.MD5Digest(My.Settings.lastfm_pw)

        client = New LastFmLib.LastFmClient(user)
        m_Handshake = client.Login()

        ' Nothing goes over the network until Start runs, so succeeded is only meaningful after
        ' this call.
        m_Handshake.Start() ' Start the request

        If m_Handshake.succeeded Then

            Dim m_NewStation As Station
            Dim url As New StationUrl(My.Settings.lastfm_user)

            url = "lastfm://user/" & My.Settings.lastfm_user & "/recommanded"

            m_NewStation = client.ChangeStation(url)

            ' The list is cleared only after a successful handshake. A failed login keeps the
            ' previous tracks on screen.
            lView.Nodes.Clear()
            lView.SelectedNodes.Clear()

            pl = client.GetRadioPlaylist("/radio")

            For Each tr As TrackInfo In pl.Tracks

                z = z + 1

                Dim n As New DevComponents.AdvTree.Node
                n.Text = tr.PlayCount
                n.Cells.Add(New Cell(tr.TrackNumber))
                n.Cells.Add(New Cell(tr.ArtistName))
                n.Cells.Add(New Cell(tr.Title))
                n.Cells.Add(New Cell(tr.Album))

                ' In VB, comparing a string to Nothing with = treats Nothing as an empty string.
                ' So a track with an empty album falls back to the artist image.
                If Not tr.Album.ToString = Nothing Then
                    ' Image comes from picTempCover, which getAlbumCover fills only when it
                    ' returns True. Otherwise the node stays without an image and never gets a
                    ' stale one.
                    If getAlbumCover(tr.ArtistName, tr.Album) Then
                        n.Image = ResizeImage(Me.picTempCover.Image)
                    End If
                Else
                    If getArtistImage(tr.ArtistName) Then
                        n.Image = ResizeImage(Me.picTempCover.Image)
                    End If
                End If

                n.Cells.Add(New Cell(Utils.FixTimespan(tr.Duration, "MMSS")))
                n.Cells.Add(New Cell(tr.PlayCount))
                ' The first download URI is shown here and also stored in Tag, so the node carries
                ' its stream address.
                n.Cells.Add(New Cell(tr.DownloadUriStrings(0)))

                n.Tag = tr.DownloadUriStrings(0)

                lView.Nodes.Add(n)

            Next

        Else
            Me.Cursor = Cursors.Default
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Synchronous artist lookup. It returns True only when the service reports a largest image
    ''' URL, and as a side effect it loads that image into picTempCover.
    ''' </summary>
    Public Function getArtistImage(ByVal mArtist As String) As Boolean
        getArtistImage = False
        Dim _Request As New LastFmLib.API20.Artist.ArtistGetInfo(mArtist)
        _Request.RequestMode = API20.modEnums.RequestMode.Sync
        _Request.Start()
        If _Request.succeeded Then
            If _Request.Result.GetLargestImageUrl IsNot Nothing Then
                getArtistImage = True
                LoadWebImageToPictureBox(Me.picTempCover, _Request.Result.GetLargestImageUrl.ToString)
            End If
        End If
    End Function
    ''' <summary>
    ''' Album counterpart of getArtistImage, with the same contract: True means picTempCover now
    ''' holds the cover that was just requested.
    ''' </summary>
    Public Function getAlbumCover(ByVal mArtist As String, ByVal mAlbum As String) As Boolean
        getAlbumCover = False
        Dim aRequest As New LastFmLib.API20.Album.AlbumGetInfo(mArtist, mAlbum)
        aRequest.RequestMode = API20.modEnums.RequestMode.Sync
        aRequest.Start()
        If aRequest.succeeded Then
            If aRequest.Result.GetLargestImageUrl IsNot Nothing Then
                getAlbumCover = True
                LoadWebImageToPictureBox(Me.picTempCover, aRequest.Result.GetLargestImageUrl.ToString)
            End If
        End If
    End Function
    ''' <summary>
    ''' Fills lfInfo with the service's top tags. The progress bar runs over the result count.
    ''' </summary>
    Public Sub loadLastFMTags(ByVal _User As String)

        ' Under VB string equality, Nothing and "" compare equal. A null or empty user name exits
        ' before any request.
        If _User = "" Or _User = Nothing Then
            MsgBox("Please set the last.fm user in the settings first.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Dim m_Request As New LastFmLib.API20.Tag.TagGetTopTags
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.colLastFM.Text = "Top Tags on last.FM"
        Me.Cursor = __wait
        m_Request.Start()
        If m_Request.succeeded Then
            lfInfo.Nodes.Clear()
            lfInfo.SelectedNodes.Clear()

            ' The bar counts one step per result and ends at Maximum. For 50 tags, Value goes
            ' 1..50.
            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0
            For Each x As KeyValuePair(Of String, Uri) In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                ' The requests and this loop run on the UI thread, so the bar would not repaint
                ' without an explicit Refresh.
                pgLF.Refresh()

                Dim m_Node As New Node()
                m_Node.Text = x.Key
                ' The tag's Uri is kept as a string in Tag for later use by whatever reads the
                ' selected node.
                m_Node.Tag = x.Value.ToString
                Me.lfInfo.Nodes.Add(m_Node)
            Next
        End If
        ' Marks which kind of list lfInfo holds. It is set even when the request fails, unlike the
        ' other loaders, which set their marker inside the loop. An empty result there leaves the
        ' previous marker.
        lfInfo.Tag = "tag"
        Me.Cursor = __def
    End Sub
    Public Sub loadLastFMGetTopUsers(ByVal mArtist As String)


    End Sub
    Public Sub loadLastFMGetWeeklyTrackChart(ByVal _User As String)

        If _User = "" Or _User = Nothing Then
            MsgBox("Please set the last.fm user in the settings first.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        ' A Sync request makes Start block until the response arrives, which freezes the form
        ' meanwhile.
        Dim m_Request As New LastFmLib.API20.User.UserGetWeeklyTrackChart(_User, Nothing)
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.colLastFM.Text = "Weekly User Charts"
        Me.Cursor = __wait
        m_Request.Start()
        If m_Request.succeeded Then
            lfInfo.Nodes.Clear()
            lfInfo.SelectedNodes.Clear()
            Dim m_Track As New List(Of LastFmLib.API20.Types.Track)
            Dim m_Single As New LastFmLib.API20.Types.Track

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.Title & " - Played : " & m_Single.PlayCount
                m_Node.Tag = m_Single.Url.ToString
                ' And evaluates both sides. An image is fetched only when a URL exists and
                ' NoImageLastFM is off.
                If Not m_Single.GetLargestImageUrl Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.GetLargestImageUrl.ToString)
                    ' Reads the image that the previous line loaded into the shared picture box.
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
            Next
        End If
        Me.Cursor = __def
    End Sub
    ''' <summary>
    ''' Whole seconds between dt and 1970-01-01 00:00:00. No time zone conversion is applied, so dt
    ''' is taken as already in the intended zone. 1970-01-02 00:00:00 gives 86400, and dates before
    ''' 1970 give negative values.
    ''' </summary>
    Private Function ConvertToUnixTime(ByVal dt As Date) As Long
        Dim epochTicks As Long
        Dim dtTemp As Date = dt
        Dim originalTimeZone As New Date(1970, 1, 1, 0, 0, 0)
        ' TotalSeconds is turned into text and back through CLng, which rounds any fraction to the
        ' nearest whole number (ties to even). So 1.5 s gives 2 and 2.5 s gives 2. Both
        ' conversions use the current culture.
        epochTicks = CLng((dtTemp - originalTimeZone).TotalSeconds.ToString)
        Return epochTicks
    End Function
    ''' <summary>
    ''' Builds a track from artist and title only, then lists similar tracks with optional
    ''' thumbnails.
    ''' </summary>
    Public Sub loadLastFMGetSimilarTracks(ByVal _artist As String, ByVal _album As String, ByVal _title As String)

        Dim _SimilarTo As New LastFmLib.API20.Types.Track
        Dim m_Artist As New LastFmLib.API20.Types.ArtistInfo
        m_Artist.Name = _artist
        _SimilarTo.Artist = m_Artist
        _SimilarTo.Title = _title
        Dim m_Request As New LastFmLib.API20.Tracks.TrackGetSimilar(_SimilarTo)
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()

        If m_Request.succeeded Then
            ' The header changes only on success. On failure the old header stays above the
            ' cleared list.
            colLFMInfo.Text = "Similar Tracks :: " & _artist & " / " & _title
            lfInfo.Nodes.Clear()
            lfInfo.SelectedNodes.Clear()
            Dim m_Single As New LastFmLib.API20.Types.Track

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.ArtistName & "/" & m_Single.Title
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
                ' "title1" marks the list as artist/title entries for code that reads lfInfo.Tag.
                lfInfo.Tag = "title1"
            Next
        End If
        Me.Cursor = __def
    End Sub
    Public Sub loadLastFMGlobalTracks()
        ' The country comes straight from settings. The same value is shown in the header on
        ' success.
        Dim m_Request As New LastFmLib.API20.Geo.GetToptracks(My.Settings.LFMCountry)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        ' The list is cleared right after Start whatever the outcome, so a failed request leaves
        ' it empty.
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "Global Top Tracks :: " & My.Settings.LFMCountry

            Dim m_Single As New LastFmLib.API20.Types.Track

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.ArtistName & "/" & m_Single.Title
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
                lfInfo.Tag = "title1"
            Next
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Overall-period chart for the configured user. The user setting is not checked for emptiness
    ''' here.
    ''' </summary>
    Public Sub loadLastFMMyRopTracks()
        Dim m_Request As New LastFmLib.API20.User.UserGetTopTracks(My.Settings.lastfm_user, LastFmLib.API20.modEnums.ChartPeriod.Overall)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Top Tracks"

            Dim m_Single As New LastFmLib.API20.Types.Track

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.ArtistName & "/" & m_Single.Title
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
                lfInfo.Tag = "title1"
            Next
        End If
        Me.Cursor = __def
    End Sub
    Public Sub loadLastFMGroupArtists()
        ' The group name comes from settings, and the header repeats it on success.
        Dim m_Request As New LastFmLib.API20.Groups.GroupGetWeeklyArtistChart(My.Settings.LastFMGroup, Nothing)
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()

        If m_Request.succeeded Then
            colLFMInfo.Text = My.Settings.LastFMGroup & " Group Artists"
            Dim m_Single As New LastFmLib.API20.Types.ArtistInfo

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                ' "artist" marker, shared with the two top-artist loaders.
                lfInfo.Tag = "artist"
            Next
        End If
        Me.Cursor = __def

    End Sub

    Public Sub loadLastFMGobalTopArtists()

        Dim m_Request As New LastFmLib.API20.Geo.GetTopArtists(My.Settings.LFMCountry)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "Global Top Artists :: " & My.Settings.LFMCountry


            Dim m_Single As New LastFmLib.API20.Types.ArtistInfo

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()


                Dim m_Node As New Node()
                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                lfInfo.Tag = "artist"
            Next
        End If
        Me.Cursor = __def

    End Sub

    Public Sub loadLastFMTopAlbums()

        Dim m_Request As New LastFmLib.API20.User.UserGetTopAlbums(My.Settings.lastfm_user, LastFmLib.API20.modEnums.ChartPeriod.Overall)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Top Albums"


            Dim m_Single As New LastFmLib.API20.Types.AlbumInfo

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()


                Dim m_Node As New Node()
                m_Node.Text = m_Single.AlbumName
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                ' "album" marker, so readers of lfInfo.Tag treat entries as albums.
                lfInfo.Tag = "album"
            Next
        End If
        Me.Cursor = __def

    End Sub
    Public Sub loadLastFMFriends()

        Dim m_Request As New LastFmLib.API20.User.UserGetFriends(My.Settings.lastfm_user, False)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Friends"
            Dim m_Single As LastFmLib.API20.Types.FriendUser

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()


                Dim m_Node As New Node()
                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                ' "friends" marker for the friends list.
                lfInfo.Tag = "friends"
            Next
        End If
        Me.Cursor = __def

    End Sub
    Public Sub loadLstFMmyTopArtists()

        Dim m_Request As New LastFmLib.API20.User.UserGetTopArtists(My.Settings.lastfm_user, LastFmLib.API20.modEnums.ChartPeriod.Overall)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Top Artists"
            Dim m_Single As LastFmLib.API20.Types.ArtistInfo

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()


                Dim m_Node As New Node()
                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                lfInfo.Tag = "artist"
            Next
        End If
        Me.Cursor = __def
    End Sub
    Public Sub loadLastFMNachbarn()

        Dim m_Request As New LastFmLib.API20.User.UserGetNeighbours(My.Settings.lastfm_user)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Neighbours"
            Dim m_Single As LastFmLib.API20.User.NeighbourUser

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.GetLargestImageUrl Is Nothing And Not My.Settings.NoImageLastFM Then
                    ' The shared box is cleared before loading. Only an image set by this load can
                    ' reach the node, not the previous neighbour's picture.
                    picTempCover.Image = Nothing
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.GetLargestImageUrl.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
                ' "nachbarn" marker for the neighbours list.
                lfInfo.Tag = "nachbarn"
            Next
        End If
        Me.Cursor = __def
    End Sub

#End Region

End Class
