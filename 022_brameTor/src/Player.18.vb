#Region "Imports"

Imports System.IO
Imports System.Data.SQLite
Imports System.Threading

Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.AddOn.EncOgg
Imports Un4seen.Bass.AddOn.EncLame

Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Imports ATL

Imports RattleSoft.UI

Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Security.Cryptography

Imports LastFmLib
Imports LastFmLib.API20


#End Region

Partial Public Class Player
    Inherits System.Windows.Forms.Form

#Region " Subs "
    ''' <summary>
    ''' Copies saved preferences into the settings page controls. Rating is stored zero-based: 0 to
    ''' 4 select optRating1 to optRating5, and any other value falls back to optRating1.
    ''' </summary>
    Public Sub loadSettings()

        ' ------------------------RATING---------------------------------
        Select Case My.Settings.Rating
            Case 0
                optRating1.Checked = True
            Case 1
                optRating2.Checked = True
            Case 2
                optRating3.Checked = True
            Case 3
                optRating4.Checked = True
            Case 4
                optRating5.Checked = True
            Case Else
                optRating1.Checked = True
        End Select


        ' ----------------------OPTIONS----------------------------------

        cmbLFMCountry.Text = My.Settings.LFMCountry
        chkShowArtistInfo.Checked = My.Settings.ShowArtistInfo
        chkShowLyrics.Checked = My.Settings.ShowLyrics
        chkShowArtistPic.Checked = My.Settings.ShowArtistPic
        chkShowVisuals.Checked = My.Settings.ShowVisuals

        ' ----------------------SORTING----------------------------------
        cmbSort1.Text = My.Settings.Sort1
        cmbSort2.Text = My.Settings.Sort2

        ' ----------------------AUDIO------------------------------------
        Try
            Dim dev As New Un4seen.Bass.BASS_DEVICEINFO()

            ' My.Settings.Device is passed as a BASS device number. Any exception here is
            ' swallowed, so the rest of the settings still load and cmbDevice keeps its previous
            ' text.
            Un4seen.Bass.Bass.BASS_GetDeviceInfo(My.Settings.Device, dev)
            cmbDevice.Text = dev.name

        Catch ex As Exception
            ' nothing
        End Try

        cmbSampleRate.Text = My.Settings.Bitrate

        sldrBuffer.Value = My.Settings.Buffer
        inpCrossfading.Value = My.Settings.CrossfadeTimer
        inpFadeIn.Value = My.Settings.FadeInOutTime
        chkCrossfading.Checked = My.Settings.CrossfadeOn
        chkFadeIn.Checked = My.Settings.FadeInOutOn

        ' ----------------LANGUAGE---------------------------------------
        chkNoOnlineContent.Checked = My.Settings.NoOnlineContent

        ' ----------------LASTFM---------------------------------------
        txtLastFmPassword.Text = My.Settings.lastfm_pw
        txtLastFmUser.Text = My.Settings.lastfm_user

        ' -------------AUDIO---------------------------------------------
        Select Case My.Settings.BarStyle
            Case 1
                optBarStyle1.Checked = True
            Case 2
                optBarStyle2.Checked = True
            Case 3
                optBarStyle3.Checked = True
        End Select

        ' ------------LASTFM----------------------------------------------
        chkScrobble.Checked = My.Settings.Scrobble
        sldrScrobblerPercent.Value = My.Settings.ScrobblerPercent

        ' -------------DB---------------------------------------------
        txtRandomPlaylistCount.Value = My.Settings.RandomPlaylistCount
        chkCoverArtTrackInfo.Checked = My.Settings.CoverArtTrackInfo
        chkLoadCD.Checked = My.Settings.LoadCDAtStart
        chkLoadNAS.Checked = My.Settings.LoadNASAtStart

        ' ------------LASTFM------------------------------------------------------
        chkNoImageLastFM.Checked = My.Settings.NoImageLastFM
        txtLastFMGroup.Text = My.Settings.LastFMGroup

        ' ------------iTunesRemote settings ----------------------------------------
        txtIT_Host.Text = My.Settings.it_ip
        txtIT_Port.Text = My.Settings.it_port
        chkUseITunesRemote.Checked = My.Settings.it_use

        ' Get LFM tags
        chkGetLFMTags.Checked = My.Settings.lf_getlfmtags

    End Sub

    ' -----------------------------------------------------------------------------------------------------------------------
#Region " Settings Page "
    Private Sub AdvTree2_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTree2.NodeClick
        ' Tab indexes do not follow the node order: mAddins is 3, mAudio is 4 and mLastFm is 5.
        ' Node names not listed here leave the selected tab unchanged.
        Select Case AdvTree2.SelectedNode.Name
            Case "mDirectory" : tabSettings.SelectedTab = tabSettings.Tabs.Item(0)
            Case "mRating" : tabSettings.SelectedTab = tabSettings.Tabs.Item(1)
            Case "mSorting" : tabSettings.SelectedTab = tabSettings.Tabs.Item(2)
            Case "mLastFm" : tabSettings.SelectedTab = tabSettings.Tabs.Item(5)
            Case "mAddins" : tabSettings.SelectedTab = tabSettings.Tabs.Item(3)
            Case "mAudio" : tabSettings.SelectedTab = tabSettings.Tabs.Item(4)
            Case "mLanguage" : tabSettings.SelectedTab = tabSettings.Tabs.Item(6)
            Case "mDSP" : tabSettings.SelectedTab = tabSettings.Tabs.Item(7)
            Case "miTunesRemote" : tabSettings.SelectedTab = tabSettings.Tabs.Item(8)
        End Select
    End Sub

    ''' <summary>
    ''' Adds one item per BASS device, in BASS order, without clearing first. A second call
    ''' therefore lists every device twice. When the list starts empty, an item's position equals
    ''' the BASS device number stored in My.Settings.Device.
    ''' </summary>
    Public Sub LoadDevices()
        Dim info As New BASS_DEVICEINFO()
        Dim dev As DevComponents.DotNetBar.ComboBoxItem
        ' Loads all devices
        For Each info In Bass.BASS_GetDeviceInfos
            dev = New DevComponents.DotNetBar.ComboBoxItem
            dev.Text = info.name
            cmbDevice.Items.Add(dev)
        Next
    End Sub

#End Region


    Private Sub scrobblerHS()
        ' Both the user name and the password must be non-empty. Otherwise translated message 35
        ' is shown and nothing is sent.
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser

        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        ' The ID fields are used only when the shared title or artist is empty. The fallback is
        ' written back into sTitle and sArtist, so later calls reuse it.
        If sTitle = "" Then
            sTitle = txtIDTitle.Text
        End If

        If sArtist = "" Then
            sArtist = txtIDArtist.Text
        End If

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim scr_authcode As String
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr

            Dim track As New TypeClasses.TrackInfo
            ' The hash is MD5 of MD5(user) joined with the TimeStamp the new TrackInfo has before
            ' timeStampMe runs below. Reordering these lines changes the hash that is sent.
            scr_authcode = GeneralFunctions.MD5Digest(GeneralFunctions.MD5Digest(My.Settings.lastfm_user) & CStr(track.TimeStamp))

            track.Source = TypeClasses.TrackInfo.SourceEnum.PlayingMusic
            track.AuthCode = scr_authcode
            track.timeStampMe()
            track.Username = lastfmusr.Username
            track.Title = sTitle
            track.ArtistName = sArtist
            ' Duration and position are the seek slider's maximum and value, in whatever unit the
            ' slider uses.
            track.Duration = sldrSeek.Maximum
            track.currentPosition = sldrSeek.Value

            Dim sQueue As New Scrobbler.ScrobblerCache(My.Settings.lastfm_user)

            ' If the handshake fails, the track is appended to this user's ScrobblerCache and the
            ' whole cache is submitted instead of the single track.
            submit_ok = scrobblemgr.Handshake(scrobblerinit)

            ' Submits track
            If submit_ok = True Then
                scrobblemgr.Scrobble(track, True)
            Else
                sQueue.Append(track, True)
                scrobblemgr.Scrobble(sQueue)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends a now-playing notice only. If the login or handshake fails, nothing is queued or
    ''' retried.
    ''' </summary>
    Private Sub scrobblerNowPlaying()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser

        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        If sTitle = "" Then
            sTitle = txtIDTitle.Text
        End If

        If sArtist = "" Then
            sArtist = txtIDArtist.Text
        End If

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            ' Scrobbling Track
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim scr_authcode As String
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr

            Dim track As New TypeClasses.TrackInfo
            scr_authcode = GeneralFunctions.MD5Digest(GeneralFunctions.MD5Digest(My.Settings.lastfm_user) & CStr(track.TimeStamp))

            track.Source = TypeClasses.TrackInfo.SourceEnum.PlayingMusic
            track.AuthCode = scr_authcode
            track.timeStampMe()
            track.Username = lastfmusr.Username
            track.Title = sTitle
            track.ArtistName = sArtist
            track.Duration = sldrSeek.Maximum
            track.currentPosition = sldrSeek.Value

            submit_ok = scrobblemgr.Handshake(scrobblerinit)
            ' Submits track

            If submit_ok = True Then
                scrobblemgr.NowPlayingNotification(track)
            End If
        End If
    End Sub

    Private Sub scrobblerAddToPlaylist()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser

        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        If sTitle = "" Then
            sTitle = txtIDTitle.Text
        End If

        If sArtist = "" Then
            sArtist = txtIDArtist.Text
        End If

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            ' Scrobbling Track
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim scr_authcode As String
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr


            Dim track As New TypeClasses.TrackInfo

            scr_authcode = GeneralFunctions.MD5Digest(GeneralFunctions.MD5Digest(My.Settings.lastfm_user) & CStr(track.TimeStamp))
            track.Source = TypeClasses.TrackInfo.SourceEnum.PlayingMusic
            track.AuthCode = scr_authcode

            track.timeStampMe()

            ' Column 7 of the first selected row is taken as the file name. The caller starts this
            ' only when at least one row is selected.
            track.FileName = lView.SelectedNodes(0).Cells(7).Text

            track.Username = lastfmusr.Username
            track.Title = sTitle
            track.ArtistName = sArtist
            track.Duration = sldrSeek.Maximum
            track.currentPosition = sldrSeek.Value
            submit_ok = scrobblemgr.Handshake(scrobblerinit)

            If submit_ok = True Then
                Dim tfp As New WebRequests.addTrackToUserPlaylistRequest(track, lastfmusr)
                tfp.Start()
            End If
        End If
    End Sub

    ' -----------------OK-------------------------------------------------
    Private Sub scrobblerAddToLoved()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        Settings.AuthData.Session = New Types.Session()
        Settings.AuthData.Session.SessionKey = New LastFmLib.MD5Hash(API_KEY)

        ' Scrobbling Setup
        Dim t As New Types.Track
        Dim song As New Types.ArtistInfo
        song.Name = txtIDArtist.Text
        t.Artist = song
        t.Title = ""

        Dim tnpli As New Tracks.TrackLove(t)
        tnpli.RequestMode = modEnums.RequestMode.Get
        tnpli.Start()

        If tnpli.succeeded = True Then

        End If
    End Sub

    Private Sub scrobblerRemoveFromLoaved()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser

        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        If sTitle = "" Then
            sTitle = txtIDTitle.Text
        End If

        If sArtist = "" Then
            sArtist = txtIDArtist.Text
        End If

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            ' Scrobbling Track
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim scr_authcode As String
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr


            Dim track As New TypeClasses.TrackInfo
            scr_authcode = GeneralFunctions.MD5Digest(GeneralFunctions.MD5Digest(My.Settings.lastfm_user) & CStr(track.TimeStamp))
            track.Source = TypeClasses.TrackInfo.SourceEnum.PlayingMusic
            track.AuthCode = scr_authcode
            track.timeStampMe()
            track.Username = lastfmusr.Username
            track.Title = sTitle
            track.ArtistName = sArtist
            track.Duration = sldrSeek.Maximum
            track.currentPosition = sldrSeek.Value
            submit_ok = scrobblemgr.Handshake(scrobblerinit)
            ' Submits track

            If submit_ok = True Then
                Dim lov_rq As New LastFmLib.WebRequests.UnLoveRequest(track, lastfmusr)
                lov_rq.Start()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Unlike the other Last.fm routines, missing credentials return silently here with no message.
    ''' </summary>
    Private Sub scrobblerGetUserPicture()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser
        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            ' Scrobbling Track
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr

            submit_ok = scrobblemgr.Handshake(scrobblerinit)

            If submit_ok = True Then
                Dim u As New List(Of String)
                Dim iPics As WebRequests.UserPicturesRequest
                u.Add(My.Settings.lastfm_user)
                iPics = New WebRequests.UserPicturesRequest(u)
                iPics.Start()
                Dim LargeImageUrl As String = ""
                ' Only the last URL in the map is kept. With no entries it stays empty, and the
                ' Load below then fails inside the Try.
                For Each value As String In iPics.Urls.Values
                    LargeImageUrl = value
                Next
                ' Load errors, such as a network failure or an empty URL, are swallowed, leaving
                ' the picture and button image as they were. On success the picture is sized to
                ' 128 by 128 and the same image is reused on btnPlayMode.
                Try
                    Dim iSize As Size
                    picLastFMUser.Load(LargeImageUrl)
                    iSize.Height = 128
                    iSize.Width = 128
                    picLastFMUser.Size = iSize
                    btnPlayMode.Image = picLastFMUser.Image
                Catch ex As Exception
                    'nothing
                End Try
            End If
        End If
    End Sub


    Private Sub btnLastFM_addToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFM_addToPlaylist.Click
        If lView.SelectedNodes.Count > 0 Then
            ' Runs on a separate thread so the login and handshake round trips do not block the
            ' form.
            Dim lfm As New Thread(AddressOf scrobblerAddToPlaylist)
            lfm.Start()
        End If
    End Sub

    Private Sub btnLastFM_Love_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFM_Love.Click
        If lView.SelectedNodes.Count > 0 Then
            Dim lfm As New Thread(AddressOf scrobblerAddToLoved)
            lfm.Start()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the list view with a radio playlist of artists similar to txtIDArtist. The wait
    ''' cursor is reset on both the success and failure paths.
    ''' </summary>
    Public Sub GetLastFMPlaylist()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Declaring Variables
        Dim lfmhs As LastFmLib.WebRequests.Handshake
        Dim lfmclient As New LastFmClient

        Dim myRadioPlaylist As New Radio.RadioPlaylist
        Dim myTransferrableUser As New TypeClasses.LastFmUser
        Dim myStation As TypeClasses.Station
        Dim stationname As TypeClasses.StationUrl
        Dim myNode As Node
        Dim myTinfo As TypeClasses.TrackInfo

        Dim lcv As Integer = 0

        ' Creating Object 
        lfmhs = New WebRequests.Handshake
        myTransferrableUser.Username = My.Settings.lastfm_user
        myTransferrableUser.Password = My.Settings.lastfm_pw
        myTransferrableUser.PasswordMD5 = GeneralFunctions.MD5Digest(My.Settings.lastfm_pw)
        lfmclient = New LastFmClient(myTransferrableUser)
        lfmhs = lfmclient.Login
        lfmhs.Start()

        If lfmhs.succeeded = True Then
            stationname = New TypeClasses.StationUrl(txtIDArtist.Text)
            stationname = "lastfm://artist/" & txtIDArtist.Text & "/similarartists"
            myStation = lfmclient.ChangeStation(stationname)
            ' Change Station!!!!!!!!!!

            lView.Nodes.Clear()
            lView.SelectedNodes.Clear()
            myRadioPlaylist = lfmclient.GetRadioPlaylist("/radio")

            For Each myTinfo In myRadioPlaylist.Tracks
                lcv = lcv + 1

                myNode = New Node
                ' Column layout: Text (column 0) holds PlayCount; cells 1 to 7 are TrackNumber,
                ' Artist, Title, Album, Duration, PlayCount and the stream URL.
                ' LoadCoverFromLastFM and scrobblerAddToPlaylist depend on artist in 2, album in 4
                ' and the path or URL in 7.
                myNode.Text = myTinfo.PlayCount
                myNode.Cells.Add(New Cell(myTinfo.TrackNumber))
                myNode.Cells.Add(New Cell(myTinfo.ArtistName))
                myNode.Cells.Add(New Cell(myTinfo.Title))
                myNode.Cells.Add(New Cell(myTinfo.Album))
                If myTinfo.Album.ToString <> Nothing Then
                    ' The row gets an icon only when getAlbumCover reports success and has left
                    ' the cover in picTempCover.
                    If getAlbumCover(myTinfo.ArtistName, myTinfo.Album) Then
                        myNode.Image = ResizeImage(picTempCover.Image)
                    End If
                End If
                ' use myTinfo.DownloadUriStrings(0) for live stream track url
                myNode.Cells.Add(New Cell(Utils.FixTimespan(myTinfo.Duration, "MMSS")))
                myNode.Cells.Add(New Cell(myTinfo.PlayCount))
                ' The first download URI is stored both in cell 7 and in Tag.
                myNode.Cells.Add(New Cell(myTinfo.DownloadUriStrings(0)))
                myNode.Tag = myTinfo.DownloadUriStrings(0)

                lView.Nodes.Add(myNode)
            Next
        Else
            Me.Cursor = Cursors.Default
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub LoadCoverFromLastFM()
        Dim sAlb As String = ""
        Dim sArt As String = ""
        If lView.SelectedNodes.Count = 0 Then Return
        Me.Cursor = Cursors.WaitCursor

        ' Walks every node and keeps only the selected ones. Each selected row makes its own
        ' metadata request and download, and the cover is saved to the path in column 7.
        For Each n As Node In lView.Nodes
            If n.IsSelected Then
                sArt = n.Cells(2).Text
                sAlb = n.Cells(4).Text
                Dim rq As New WebRequests.AlbumMetaDataRequest(sArt, sAlb)
                rq.Start()
                If rq.succeeded Then
                    Dim link As String = rq.CoverLarge.ToString
                    Dim wc As New System.Net.WebClient
                    Dim scov As IO.Stream
                    scov = wc.OpenRead(link)
                    Dim bitscov = New Bitmap(scov)
                    scov.Close()
                    Dim img As Image = bitscov
                    SaveImageToFile(n.Cells(7).Text, img)
                End If
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub
#Region " Add Directory "

    ''' <summary>
    ''' Collects every file under the chosen folder, then adds to the database only those whose
    ''' lower-cased extension passes ProofExtension. If the dialog is cancelled the list stays
    ''' empty, and the confirmation still appears with a count of 0.
    ''' </summary>
    Private Sub LoadDirectory()
        ' process
        Dim dres As DialogResult
        Dim iCount As Long
        Dim mtc As New List(Of FileInfo)
        Dim L As FileInfo

        dres = oFolder.ShowDialog()

        If dres = DialogResult.OK Then
            RecursiveSearch(oFolder.SelectedPath, "*.*", mtc)
        End If

        ' Ask to confirm load of files
        Dim pRes As DialogResult = MsgBox(lstTrans.Item(33) & CStr(mtc.Count) & lstTrans.Item(24), MsgBoxStyle.YesNo, lstTrans.Item(25))

        If pRes = DialogResult.No Then
            Return
        End If

        ' Ok Period

        Me.Cursor = Cursors.WaitCursor

        For Each L In mtc
            iCount += 1

            ' LCase makes the extension check case-insensitive, so ".MP3" and ".mp3" are treated
            ' the same.
            If ProofExtension(LCase(L.Extension)) = True Then
                ' Add to database
                Dim dAdd As New cAddFileToDB

                ' Each file gets a fresh cAddFileToDB, and dbPath must be set before AddFileToDB
                ' runs.
                dAdd.dbPath = dbPath
                dAdd.AddFileToDB(L)
                dAdd = Nothing
                ' Forces a full collection once for every file that is added, so the cost grows
                ' with the number of matching files.
                GC.Collect()
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

#End Region

#End Region

End Class
