Imports System.Threading
Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Controls
Imports RattleSoft.BASSLibrary
Imports RattleSoft
Imports System.Net.Sockets
Imports LastFMLayer
Imports LastFmLibNet
Imports System.Runtime.InteropServices


Partial Public Class Player
    Inherits System.Windows.Forms.Form

    Private Sub btnIDSaveDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIDSaveDB.Click
        Dim strAlbumArtists(0) As String
        ' The save button's Tag holds the full name of the file loaded in the editor, so an empty
        ' Tag means there is nothing to save.
        If Me.btnIDSave.Tag.ToString = "" Then Exit Sub
        Dim lstAlbumArtists As New List(Of String)
        Dim lstGenres As List(Of String) = New List(Of String)
        Dim strIDFullName As String = ""
        Dim strSQL As String = ""
        Dim cNodeIdent As Node

        Me.Cursor = Cursors.WaitCursor
        ' A single selection writes every editor field to the file. A multiple selection keeps
        ' each file's own title and track number and applies only the shared album, artist, year
        ' and genre.
        If Me.lView.SelectedNodes.Count = 1 Then
            strIDFullName = Me.btnIDSave.Tag.ToString
            Dim tg As New GenericTag(strIDFullName)
            tg.Title = Me.txtIDTitle.Text
            tg.Album = Me.txtIDAlbum.Text
            ' CInt throws on empty or non-numeric text, so the save stops here before either the
            ' file or the database is written.
            tg.Track = CInt(Me.txtIDTrack.Text)
            tg.Year = CInt(Me.txtIDYear.Text)
            tg.AlbumArtists.Clear()
            tg.Performers.Clear()
            lstAlbumArtists.Add(Me.txtIDArtist.Text)
            tg.Performers = lstAlbumArtists
            tg.AlbumArtists = lstAlbumArtists
            tg.Genres.Clear()
            lstGenres.Add(Me.txtIDGenre.Text)
            tg.Genres = lstGenres
            tg.SaveToTag()

            ' The tag is written to the file before the database row is updated, so a failing
            ' SaveToTag leaves the row unchanged. The row is matched on FullName.
            strSQL = "Update files set Title=" & SqlText(Me.txtIDTitle.Text) & ",  " & _
                "Artist=" & SqlText(Me.txtIDArtist.Text) & ",  " & _
            "Album=" & SqlText(Me.txtIDAlbum.Text) & ",  " & _
            "Track=" & SqlText(Me.txtIDTrack.Text) & ",  " & _
            "Year=" & SqlText(Me.txtIDYear.Text) & ",  " & _
            "Genre=" & SqlText(Me.txtIDGenre.Text) & "  " & _
            "where FullName = " & SqlText(strIDFullName)

            modSQL.ExecuteNonQuery(strSQL, dbPath)
        Else

            For Each cNodeIdent In Me.lView.Nodes
                If cNodeIdent.IsSelected Then

                    Dim strTrack As String

                    strIDFullName = CStr(cNodeIdent.Tag)
                    Dim strTitle As String
                    Dim tg As New GenericTag(strIDFullName)
                    ' Reading the existing tag first is what lets each file keep its own title and
                    ' track number.
                    tg.ReadFromTag()

                    strTitle = tg.Title
                    strTrack = CStr(tg.Track)
                    tg.Title = strTitle
                    tg.Album = Me.txtIDAlbum.Text
                    tg.Track = CInt(strTrack)
                    tg.Year = CInt(Me.txtIDYear.Text)
                    tg.AlbumArtists.Clear()
                    tg.Performers.Clear()
                    lstAlbumArtists.Add(Me.txtIDArtist.Text)
                    tg.AlbumArtists = lstAlbumArtists
                    tg.Performers = lstAlbumArtists
                    tg.Genres.Clear()
                    lstGenres.Add(Me.txtIDGenre.Text)
                    tg.Genres = lstGenres

                    tg.SaveToTag()

                    ' Title and Track come from the file's tag, not from the editor fields.
                    strSQL = "Update files set Title=" & SqlText(strTitle) & ",  " & _
                     "Artist=" & SqlText(Me.txtIDArtist.Text) & ",  " & _
                    "Album=" & SqlText(Me.txtIDAlbum.Text) & ",  " & _
                    "Track=" & SqlText(strTrack) & ",  " & _
                    "Year=" & SqlText(Me.txtIDYear.Text) & ",  " & _
                    "Genre=" & SqlText(Me.txtIDGenre.Text) & "  " & _
                    "where FullName = " & SqlText(strIDFullName)

                    modSQL.ExecuteNonQuery(strSQL, dbPath)

                End If
            Next
        End If

        Me.Cursor = Cursors.Default
    End Sub

    'quotes a value as an SQL string literal
    Private Shared Function SqlText(ByVal value As String) As String
        ' Doubling each single quote keeps the value inside one literal. For example, O'Brien
        ' becomes 'O''Brien'.
        Return "'" & Replace(value, "'", "''") & "'"
    End Function

    ''' <summary>
    ''' Builds the library statistics as one text from the lstTrans labels and shows it in a message
    ''' box. It runs on a worker thread started by btnDBInfo_Click.
    ''' </summary>
    Public Sub DBInfo()
        'create string containing info

        Dim strQuery As String
        Dim myTable As DataTable
        Dim counter As Long
        Dim numHigh As Long
        Dim numStandard As Long
        Dim numLow As Long
        Dim infoString As String
        Dim iHours As Long
        Dim newLongDurTemp As Long
        Dim longDurTemp As Long, iShortNames As Long

        Dim numFiles As Long, numArtists As Long, numAlbums As Long


        'Get number of titles
        strQuery = "Select * from files group by fullname"
        myTable = modSQL.GetDataTable(strQuery, dbPath)
        numFiles = myTable.Rows.Count

        'Get number of artists
        strQuery = "Select * from files group by Artist"
        myTable = modSQL.GetDataTable(strQuery, dbPath)
        numArtists = myTable.Rows.Count

        'Get number of albums
        strQuery = "Select * from files group by Album"
        myTable = modSQL.GetDataTable(strQuery, dbPath)
        numAlbums = myTable.Rows.Count

        'get total time
        strQuery = "Select sum(duration) as mDuration from files"
        myTable = modSQL.GetDataTable(strQuery, dbPath)
        Try
            ' sum(duration) is NULL when the table has no rows, and CLng of DBNull throws. An
            ' empty library therefore shows the lstTrans(11) message and no statistics.
            longDurTemp = CLng(myTable.Rows(0).Item(0))
        Catch ex As Exception
            MsgBox(lstTrans(11).ToString, MsgBoxStyle.Information, "Info")
            Exit Sub
        End Try

        infoString = ""
        infoString &= lstTrans(0).ToString & vbLf
        infoString &= "___________________________________________________" & vbLf

        infoString &= lstTrans(1).ToString & numFiles & vbLf
        infoString &= lstTrans(2).ToString & numArtists & vbLf
        infoString &= lstTrans(3).ToString & numAlbums & vbLf

        iShortNames = 0

        ' Duration is treated as seconds. Fix drops the fraction instead of rounding. For example,
        ' 7,500 gives 125 minutes, which splits into 2 hours and 5 minutes, shown as 02:05.
        newLongDurTemp = CLng(Fix(longDurTemp / 60))
        If newLongDurTemp > 60 Then
            iHours = CLng(Fix(newLongDurTemp / 60))
        End If

        newLongDurTemp = newLongDurTemp - (iHours * 60)

        infoString &= lstTrans(4).ToString & Format(iHours, "#00") & ":" & Format(newLongDurTemp, "00") & " hours" & vbLf

        'get bitrates of all tracks
        strQuery = "Select * from files"
        myTable = modSQL.GetDataTable(strQuery, dbPath)

        Dim numEntries As Long
        numEntries = myTable.Rows.Count

        'loop through and count to low&standard&high
        For counter = 0 To numEntries - 1
            ' Each row falls into exactly one band: 112 or less is low, 113 to 192 is standard,
            ' and above 192 is high.
            If myTable.Rows.Item(CInt(counter)).Item("Bitrate") <= 112 Then
                numLow += 1
            End If
            If myTable.Rows.Item(CInt(counter)).Item("Bitrate") > 112 And myTable.Rows.Item(CInt(counter)).Item("bitrate") <= 192 Then
                numStandard += 1
            End If
            If myTable.Rows.Item(CInt(counter)).Item("Bitrate") > 192 Then
                numHigh += 1
            End If
        Next

        infoString &= lstTrans(5).ToString & numLow & vbLf
        infoString &= lstTrans(6).ToString & numStandard & vbLf
        infoString &= lstTrans(7).ToString & numHigh & vbLf

        ' Lists each DB value with the number of tracks stored under it.
        strQuery = "Select DB as mName, count(DB) from files group by DB"
        myTable = modSQL.GetDataTable(strQuery, dbPath)

        infoString &= vbLf & lstTrans(8).ToString & vbLf
        infoString &= "___________________________________________________" & vbLf

        numEntries = myTable.Rows.Count
        For counter = 0 To numEntries - 1
            infoString &= myTable.Rows.Item(CInt(counter)).Item(0).ToString & " : " & myTable.Rows.Item(CInt(counter)).Item(1).ToString & vbLf
        Next

        'get size
        strQuery = "Select sum(Size) as gSize from files"
        myTable = modSQL.GetDataTable(strQuery, dbPath)

        infoString &= lstTrans(9).ToString & Format((myTable.Rows(0).Item(0) / 1025 / 1024), "#,##0") & " MB"
        MsgBox(infoString, MsgBoxStyle.Information, lstTrans(10).ToString)


    End Sub
    Private Sub btnDBInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBInfo.Click
        ' A new Thread is a foreground thread by default, so the process stays alive until the
        ' statistics box is closed.
        Dim th As New Thread(AddressOf DBInfo)
        th.Start()
    End Sub
    Private Sub txtDBFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDBFilter.KeyDown
        If e.KeyCode = Keys.Enter Then
            FilterTree()
        End If
    End Sub
    Private Sub txtTrackFilter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTrackFilter.KeyDown
        If e.KeyCode = Keys.Enter Then
            FilterList()
        End If
    End Sub
    Public Sub FilterTree()

        Dim item As New DevComponents.AdvTree.Node
        Dim found As Boolean = False
        Dim child As New DevComponents.AdvTree.Node

        ' The first pass only checks whether any child matches. If nothing matches, the tree is
        ' left as it was and a message is shown instead of every entry being hidden. The playlist,
        ' mood and rating branches are never filtered.
        For Each item In Me.tvDB.Nodes
            If item.HasChildNodes = True And item.Tag <> "mCPlaylist" And item.Tag <> "mPlaylists" _
            And item.Tag <> "mMood" And item.Tag <> "mRating" Then
                For Each child In item.Nodes
                    Try
                        ' This pass requires the text at the very start of a child's name. The
                        ' hiding pass below keeps any child that contains the text anywhere.
                        If InStr(1, LCase(child.Text), LCase(Me.txtDBFilter.Text), CompareMethod.Text) = 1 Then found = True

                    Catch ex As Exception
                    End Try

                Next
            End If
        Next

        If found = True Then
            For Each item In Me.tvDB.Nodes
                If item.HasChildNodes = True And item.Tag <> "mCPlaylist" And item.Tag <> "mPlaylists" _
              And item.Tag <> "mMood" And item.Tag <> "mRating" Then
                    For Each child In item.Nodes
                        Try
                            ' InStr returns the start position for an empty search text, so an
                            ' empty filter makes every child visible again.
                            If InStr(1, LCase(child.Text), LCase(Me.txtDBFilter.Text), CompareMethod.Text) = 0 Then
                                child.Visible = False
                            Else
                                child.Visible = True
                            End If
                        Catch ex As Exception
                        End Try

                    Next
                End If
            Next
        Else
            MsgBox(lstTrans(32), MsgBoxStyle.Exclamation, lstTrans(28))
        End If
    End Sub
    Private Sub btnDBFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDBFilter.Click
        FilterTree()

    End Sub
    Public Sub FilterList()

        ' Any exception while filtering is ignored, which leaves the rows in whatever visibility
        ' state they had reached.
        Try
            Dim found As Boolean = False
            Dim item As Node
            Dim foundAny As Boolean = False
            Dim child As Cell

            For Each item In Me.lView.Nodes
                found = False
                For Each child In item.Cells
                    ' Any cell containing the text, in any position and ignoring case, counts as a
                    ' match. An empty filter matches every row and shows the whole list.
                    If InStr(child.Text, Me.txtTrackFilter.Text, CompareMethod.Text) > 0 Then
                        foundAny = True
                    End If
                Next
            Next


            If foundAny = True Then
                For Each item In Me.lView.Nodes
                    found = False

                    For Each child In item.Cells
                        If InStr(child.Text, Me.txtTrackFilter.Text, CompareMethod.Text) > 0 Then
                            found = True
                        End If
                    Next

                    If found = True Then
                        item.Visible = True
                    Else
                        item.Visible = False
                    End If
                Next
            Else
                MsgBox(lstTrans(32), MsgBoxStyle.Exclamation, lstTrans(28))
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnFileFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileFilter.Click
        FilterList()
    End Sub
    Public Sub LoadCountryCodes()
        Dim newLine As String = ""
        Dim words As String()
        Dim fp As String
        ' The file must sit next to the executable, or StreamReader throws. Only the text before
        ' the first ';' of each line is added, and an empty line adds an empty entry.
        fp = My.Application.Info.DirectoryPath & "\ISO3661.countrycodes"
        Dim sr As StreamReader = New StreamReader(fp)

        While Not sr.EndOfStream
            newLine = sr.ReadLine()
            words = newLine.Split(";"c)
            Me.cmbLFMCountry.Items.Add(words(0))
        End While
    End Sub

    'save changes by using currently selected settings
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        '*** LOAD AT START
        My.Settings.LoadCDAtStart = Me.chkLoadCD.Checked
        ' Apply changes the settings in memory only. btnSave_Click repeats every assignment and
        ' then calls My.Settings.Save, so a setting added here must be added there too.
        My.Settings.LoadNASAtStart = Me.chkLoadNAS.Checked

        '*** RATING
        If optRating1.Checked = True Then My.Settings.Rating = 0
        ' Rating is stored as 0 to 4 for the five options. If none is checked, the previous value
        ' stays.
        If optRating2.Checked = True Then My.Settings.Rating = 1
        If optRating3.Checked = True Then My.Settings.Rating = 2
        If optRating4.Checked = True Then My.Settings.Rating = 3
        If optRating5.Checked = True Then My.Settings.Rating = 4

        '*** FULLSCREEN
        My.Settings.ShowArtistInfo = chkShowArtistInfo.Checked
        My.Settings.ShowLyrics = chkShowLyrics.Checked
        My.Settings.ShowArtistPic = chkShowArtistPic.Checked
        My.Settings.ShowVisuals = chkShowVisuals.Checked

        '*** SORT
        My.Settings.Sort2 = Me.cmbSort2.Text
        My.Settings.Sort1 = Me.cmbSort1.Text

        '*** OUTPUT DEVICE
        My.Settings.Device = Me.cmbDevice.SelectedIndex

        '*** MP3 CONVERTER BITRATE
        My.Settings.Bitrate = CLng(Me.cmbSampleRate.Text)

        '*** BUFFER LENGTH
        My.Settings.Buffer = Me.sldrBuffer.Value

        If (optRating1.Checked) Then
            My.Settings.CoverArt = False
        Else
            My.Settings.CoverArt = True
        End If
        My.Settings.CrossfadeTimer = Me.inpCrossfading.Value
        My.Settings.FadeInOutTime = Me.inpFadeIn.Value
        My.Settings.CrossfadeOn = Me.chkCrossfading.Checked
        My.Settings.FadeInOutOn = Me.chkFadeIn.Checked
        My.Settings.NoOnlineContent = Me.chkNoOnlineContent.Checked
        My.Settings.Device = Me.cmbDevice.SelectedIndex

        My.Settings.lastfm_pw = Me.txtLastFmPassword.Text
        My.Settings.lastfm_user = Me.txtLastFmUser.Text
        ' BarStyle is stored as 1 to 3, unlike Rating, which starts at 0.
        If optBarStyle1.Checked = True Then My.Settings.BarStyle = 1
        If optBarStyle2.Checked = True Then My.Settings.BarStyle = 2
        If optBarStyle3.Checked = True Then My.Settings.BarStyle = 3
        My.Settings.Scrobble = chkScrobble.Checked
        My.Settings.ScrobblerPercent = Me.sldrScrobblerPercent.Value
        My.Settings.RandomPlaylistCount = Me.txtRandomPlaylistCount.Value

        My.Settings.LFMCountry = Me.cmbLFMCountry.Text
        My.Settings.NoImageLastFM = Me.chkNoImageLastFM.Checked
        My.Settings.LastFMGroup = Me.txtLastFMGroup.Text

        ' The first Last.fm tree node is relabelled at once, so the new group name shows without a
        ' reload.
        Me.treeLastFM.Nodes(0).Text = My.Settings.LastFMGroup & " Group Artists"

        'iTunes Integration
        My.Settings.it_ip = Me.txtIT_Host.Text
        My.Settings.it_port = Me.txtIT_Port.Text
        My.Settings.it_use = Me.chkUseITunesRemote.Checked

        'Reloaded Integration
        My.Settings.lf_getlfmtags = Me.chkGetLFMTags.Checked
    End Sub

    'save changes by using currently selected settings and automatically save all settings
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '*** LOAD AT START
        My.Settings.LoadCDAtStart = Me.chkLoadCD.Checked
        My.Settings.LoadNASAtStart = Me.chkLoadNAS.Checked

        '*** RATING
        If optRating1.Checked = True Then My.Settings.Rating = 0
        If optRating2.Checked = True Then My.Settings.Rating = 1
        If optRating3.Checked = True Then My.Settings.Rating = 2
        If optRating4.Checked = True Then My.Settings.Rating = 3
        If optRating5.Checked = True Then My.Settings.Rating = 4

        '*** FULLSCREEN
        My.Settings.ShowArtistInfo = chkShowArtistInfo.Checked
        My.Settings.ShowLyrics = chkShowLyrics.Checked
        My.Settings.ShowArtistPic = chkShowArtistPic.Checked
        My.Settings.ShowVisuals = chkShowVisuals.Checked

        '*** SORT
        My.Settings.Sort2 = Me.cmbSort2.Text
        My.Settings.Sort1 = Me.cmbSort1.Text

        '*** OUTPUT DEVICE
        My.Settings.Device = Me.cmbDevice.SelectedIndex

        '*** MP3 CONVERTER BITRATE
        My.Settings.Bitrate = CLng(Me.cmbSampleRate.Text)

        '*** BUFFER LENGTH
        My.Settings.Buffer = Me.sldrBuffer.Value
        If (optRating1.Checked) Then
            My.Settings.CoverArt = False
        Else
            My.Settings.CoverArt = True
        End If
        My.Settings.CrossfadeTimer = Me.inpCrossfading.Value
        My.Settings.FadeInOutTime = Me.inpFadeIn.Value
        My.Settings.CrossfadeOn = Me.chkCrossfading.Checked
        My.Settings.FadeInOutOn = Me.chkFadeIn.Checked

        My.Settings.NoOnlineContent = Me.chkNoOnlineContent.Checked
        My.Settings.Device = Me.cmbDevice.SelectedIndex

        My.Settings.lastfm_pw = Me.txtLastFmPassword.Text
        My.Settings.lastfm_user = Me.txtLastFmUser.Text
        If optBarStyle1.Checked = True Then My.Settings.BarStyle = 1
        If optBarStyle2.Checked = True Then My.Settings.BarStyle = 2
        If optBarStyle3.Checked = True Then My.Settings.BarStyle = 3
        My.Settings.Scrobble = chkScrobble.Checked
        My.Settings.ScrobblerPercent = Me.sldrScrobblerPercent.Value
        My.Settings.RandomPlaylistCount = Me.txtRandomPlaylistCount.Value

        My.Settings.LFMCountry = Me.cmbLFMCountry.Text
        My.Settings.NoImageLastFM = Me.chkNoImageLastFM.Checked
        My.Settings.LastFMGroup = Me.txtLastFMGroup.Text

        ' Same relabelling as in Apply, done before the settings are written to disk.
        Me.treeLastFM.Nodes(0).Text = My.Settings.LastFMGroup & " Group Artists"

        'iTunes Integration
        My.Settings.it_ip = Me.txtIT_Host.Text
        My.Settings.it_port = Me.txtIT_Port.Text
        My.Settings.it_use = Me.chkUseITunesRemote.Checked

        'Reloaded Integration
        My.Settings.lf_getlfmtags = Me.chkGetLFMTags.Checked

        'save all settings
        My.Settings.Save()

    End Sub

End Class
