Imports System.Data
Imports System.Data.SQLite
Imports LastFmLib
Imports LastFmLib.TypeClasses
Imports DevComponents.AdvTree
Imports gxRating
Imports brameTor.gxLyricsWikiAPI

Partial Public Class Player
    Inherits Form


#Region "DB"
#Region "DBTree"
    ''' <summary>
    ''' Builds the fixed root and sub-nodes of tvDB and the Last.fm tree. The Name of each node is
    ''' the key that the double-click handlers dispatch on.
    ''' </summary>
    Sub AddRoots()
        Dim mNode As New Node
        With tvDB.Nodes
            mNode.Tag = "mArtist"
            mNode.Text = "Artist"
            mNode.Name = "mArtist"
            mNode.Image = imgDBTree.Images("mArtist")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mAlbum"
            mNode.Text = "Album"
            mNode.Name = "mAlbum"
            mNode.Image = imgDBTree.Images("mAlbum")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mGenre"
            mNode.Text = "Genre"
            mNode.Name = "mGenre"
            mNode.Image = imgDBTree.Images("mGenre")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mYear"
            mNode.Text = "Year"
            mNode.Name = "mYear"
            mNode.Image = imgDBTree.Images("mYear")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mMood"
            mNode.Text = "Mood"
            mNode.Name = "mMood"
            mNode.Image = imgDBTree.Images("mMood")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mRating"
            mNode.Text = "Rating"
            mNode.Name = "mRating"
            mNode.Image = imgDBTree.Images("mRating")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mCPlaylist"
            mNode.Text = "Dynamic Playlist"
            mNode.Name = "mCPlaylist"
            mNode.Image = imgDBTree.Images("mCPlaylist")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mPlaylists"
            mNode.Text = "Playlists"
            mNode.Name = "mPlaylists"
            mNode.Image = imgDBTree.Images("mPlaylists")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)
        End With

        'Sub Rating
        mNode = New Node
        mNode.Tag = "mRating5"
        mNode.Text = "5 - " & "Excellent"
        mNode.Name = "mRating5"
        mNode.Image = My.Resources.pin_green
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        ' Child nodes are attached by position, so this relies on the roots above being added in
        ' this exact order: Artist 0, Album 1, Genre 2, Year 3, Mood 4, Rating 5, Dynamic Playlist
        ' 6, Playlists 7. Inserting or reordering a root sends every indexed child to the wrong
        ' parent.
        tvDB.Nodes(5).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mRating4"
        mNode.Text = "4 - " & "Good"
        mNode.Name = "mRating4"
        mNode.Image = My.Resources.pin_blue
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(5).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mRating1"
        mNode.Text = "3 - " & "OK"
        mNode.Name = "mRating1"
        mNode.Image = My.Resources.pin_yellow
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(5).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mRating2"
        mNode.Text = "2 - " & "Bad"
        mNode.Name = "mRating2"
        mNode.Image = My.Resources.pin_orange
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(5).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mRating3"
        mNode.Text = "1 - " & "Worst"
        mNode.Name = "mRating3"
        mNode.Image = My.Resources.pin_red
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(5).Nodes.Add(mNode)

        'Sub Mood
        mNode = New Node
        mNode.Tag = "mMood1"
        mNode.Text = "Wild"
        mNode.Name = "mMood1"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood2"
        mNode.Text = "Quietly"
        mNode.Name = "mMood2"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood3"
        mNode.Text = "Cheerful"
        mNode.Name = "mMood3"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood4"
        mNode.Text = "Relaxed"
        mNode.Name = "mMood4"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood5"
        mNode.Text = "Gloomy"
        mNode.Name = "mMood5"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood6"
        mNode.Text = "Asleeping"
        mNode.Name = "mMood6"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        'Playlist
        mNode = New Node
        mNode.Tag = "mPlaylistMy"
        mNode.Text = "my Playlist"
        mNode.Name = "mPlaylistMy"
        mNode.Image = My.Resources.BookmarkMy
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mPlaylistTop"
        mNode.Text = "Random Playlist from Top Tracks"
        mNode.Name = "mPlaylistTop"
        mNode.Image = My.Resources.BookmarkTop
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mPlaylistRandom"
        mNode.Text = "Random Playlist from Database"
        mNode.Name = "mPlaylistRandom"
        mNode.Image = My.Resources.BookmarkRenadom
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastAdded"
        mNode.Text = "Last added Tracks"
        mNode.Name = "mLastAdded"
        mNode.Image = My.Resources.bookmark_silver
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMostPlayed"
        mNode.Text = "Mosted played Tracks"
        mNode.Name = "mMostPlayed"
        mNode.Image = My.Resources.bookmark_blue_up
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mNotPlayed"
        mNode.Text = "Random from not played tracks"
        mNode.Name = "mNotPlayed"
        mNode.Image = My.Resources.BookmarkRenadom
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        'LastFMTree
        mNode = New Node
        mNode.Tag = "mLastFM1"
        mNode.Text = "PelraVex Group"
        mNode.Name = "mLastFM1"
        mNode.Image = My.Resources.blue_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM2"
        mNode.Text = "Suggestions"
        mNode.Name = "mLastFM2"
        mNode.Image = My.Resources.black_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM3"
        mNode.Text = "My Neighbours"
        mNode.Name = "mLastFM3"
        mNode.Image = My.Resources.orange_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM4"
        mNode.Text = "Last Played"
        mNode.Name = "mLastFM4"
        mNode.Image = My.Resources.white_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM5"
        mNode.Text = "My Top Artists"
        mNode.Name = "mLastFM5"
        mNode.Image = My.Resources.purple_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM7"
        mNode.Text = "My Top Albums"
        mNode.Name = "mLastFM7"
        mNode.Image = My.Resources.red_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM9"
        mNode.Text = "My Top Tracks"
        mNode.Name = "mLastFM9"
        mNode.Image = My.Resources.blue_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM6"
        mNode.Text = "My Friends"
        mNode.Name = "mLastFM6"
        mNode.Image = My.Resources.black_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM8"
        mNode.Text = "Global Top Artists"
        mNode.Name = "mLastFM8"
        mNode.Image = My.Resources.orange_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM10"
        mNode.Text = "Global Top Tracks"
        mNode.Name = "mLastFM10"
        mNode.Image = My.Resources.white_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM11"
        mNode.Text = "My Weekly Trackcharts"
        mNode.Name = "mLastFM11"
        mNode.Image = My.Resources.purple_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM12"
        mNode.Text = "Global Tags"
        mNode.Name = "mLastFM12"
        mNode.Image = My.Resources.red_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)
    End Sub
    ''' <summary>
    ''' Clears tvDB and rebuilds it. The roots must exist before FillDBToTree, because children are
    ''' added by root index.
    ''' </summary>
    Public Sub dbRefresh()

        tvDB.Nodes.Clear()

        AddRoots()
        FillDBToTree()
    End Sub
    Sub AddGenreToTree()
        ' Grouping returns one row per distinct Genre, so each value gets exactly one node.
        Dim sSQL As String = "Select * from files group by Genre"
        Dim mTable As DataTable = GetDataTable(sSQL, dbPath)
        For i = 0 To mTable.Rows.Count - 1
            Try
                ' Column ordinal 9 of the files table is taken as Genre. The other fill methods
                ' likewise read Year at 8, Album at 6 and Artist at 5, so any change to the column
                ' order of files shifts all four.
                Dim sGenre As String = mTable.Rows(i).Item(9).ToString
                ' No Name is set on value nodes. A double-click therefore finds them through the
                ' parent's Name, and they never match a fill case in the Select on ssort.
                Dim mNode As New Node
                mNode.Tag = "mGenre"
                mNode.Text = sGenre
                mNode.Image = imgDBTree.Images(3)
                mNode.ExpandVisibility = eNodeExpandVisibility.Visible
                tvDB.Nodes(2).Nodes.Add(mNode)

            Catch ex As Exception

            End Try
        Next i
    End Sub

    Sub AddYearToTree()


        Dim sSQL As String = "Select * from files group by Year"
        Dim mTable As DataTable = GetDataTable(sSQL, dbPath)
        For i = 0 To mTable.Rows.Count - 1
            Try

                Dim sYear As String = mTable.Rows(i).Item(8).ToString
                Dim mNode As New Node
                mNode.Tag = "mYear"
                mNode.Text = sYear
                mNode.Image = imgDBTree.Images(4)
                mNode.ExpandVisibility = eNodeExpandVisibility.Visible
                tvDB.Nodes(3).Nodes.Add(mNode)

            Catch ex As Exception

            End Try
        Next i
    End Sub
    Sub AddAlbumToTree()


        Dim sSQL As String = "Select * from files group by Album"
        Dim mTable As DataTable = GetDataTable(sSQL, dbPath)
        For i = 0 To mTable.Rows.Count - 1
            Try

                Dim sAlbum As String = mTable.Rows(i).Item(6).ToString
                Dim mNode As New Node
                mNode.Tag = "mAlbum"
                mNode.Text = sAlbum
                mNode.Image = imgDBTree.Images(2)
                mNode.ExpandVisibility = eNodeExpandVisibility.Visible
                tvDB.Nodes(1).Nodes.Add(mNode)

            Catch ex As Exception

            End Try
        Next i

    End Sub

    Sub AddArtistToTree()

        Dim sSQL As String = "Select * from files group by Artist"
        Dim mTable As DataTable = GetDataTable(sSQL, dbPath)
        For i = 0 To mTable.Rows.Count - 1
            Try

                Dim sArtist As String = mTable.Rows(i).Item(5).ToString
                Dim mNode As New Node
                mNode.Tag = "mArtist"
                mNode.Text = sArtist
                mNode.Image = imgDBTree.Images("mArtist")
                mNode.ExpandVisibility = eNodeExpandVisibility.Visible
                tvDB.Nodes(0).Nodes.Add(mNode)

            Catch ex As Exception

            End Try
        Next i

    End Sub
    ''' <summary>
    ''' Expands a category on a single click by filling its values from the database when it has
    ''' none yet.
    ''' </summary>
    Private Sub tvDB_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles tvDB.NodeClick
        Dim ssort As String = ""
        Try
            ' SelectedNode can be Nothing here, and the exception leaves ssort empty, so the
            ' handler exits.
            ssort = tvDB.SelectedNode.Name
        Catch ex As Exception

        End Try
        If ssort = "" Then Exit Sub

        ' The wait cursor covers the database fill and is restored afterwards.
        Me.Cursor = __wait

        ' Filling only when the node has no children keeps repeated clicks from appending
        ' duplicate values. The Add...ToTree methods never clear what they add to.
        If Not tvDB.SelectedNode.HasChildNodes Then
            Select Case ssort
                Case "mArtist"
                    AddArtistToTree()
                Case "mAlbum"
                    AddAlbumToTree()
                Case "mGenre"
                    AddGenreToTree()
                Case "mYear"
                    AddYearToTree()
            End Select
        End If

        Me.Cursor = __def
    End Sub

    ''' <summary>
    ''' Fills a category as on a single click. On a value node, it then lists matching tracks, with
    ''' the parent's Name choosing the column.
    ''' </summary>
    Private Sub tvDB_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles tvDB.NodeDoubleClick
        Dim sLastParent As String = ""
        Dim ssort As String = ""
        Dim sRating As String = ""
        Dim ssql As String = ""
        tabPlayGrid.SelectedTab = tabPlayerGrid
        sRating = tvDB.SelectedNode.Text
        Try
            ' Name is read before Parent inside the same Try. On a root node, Parent throws, but
            ' ssort is already set, so the fill below still runs while sLastParent stays "".
            ssort = tvDB.SelectedNode.Name
            sLastParent = tvDB.SelectedNode.Parent.Name
        Catch ex As Exception

        End Try

        Me.Cursor = __wait

        If Not tvDB.SelectedNode.HasChildNodes Then
            Select Case ssort
                Case "mArtist"
                    AddArtistToTree()
                Case "mAlbum"
                    AddAlbumToTree()
                Case "mGenre"
                    AddGenreToTree()
                Case "mYear"
                    AddYearToTree()
            End Select
        End If

        Me.Cursor = __def

        ' Root nodes have no parent and so produce no query. Clicking one only fills its values.
        If sLastParent = "" Then Exit Sub


        Select Case sLastParent

            Case Is = "mAlbum"
                ' Sort1 and Sort2 are joined into the SQL as they are, so they must hold column
                ' names of files. Only the node text is escaped.
                ssql = "Select * from files where Album = " & SqlTextLiteral(tvDB.SelectedNode.Text) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            Case Is = "mArtist"
                ssql = "Select * from files where Artist = " & SqlTextLiteral(tvDB.SelectedNode.Text) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            Case Is = "mGenre"
                ssql = "Select * from files where Genre = " & SqlTextLiteral(tvDB.SelectedNode.Text) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"


            Case Is = "mYear"
                Dim nYear As Long
                Dim sYearValue As String
                ' A numeric year goes in unquoted, in invariant form, so it compares as a number.
                ' Any other text, including an empty year, becomes a quoted literal. For example,
                ' "1999" gives Year = 1999, and "" gives Year = ''.
                If Long.TryParse(tvDB.SelectedNode.Text, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, nYear) Then
                    sYearValue = nYear.ToString(Globalization.CultureInfo.InvariantCulture)
                Else
                    sYearValue = SqlTextLiteral(tvDB.SelectedNode.Text)
                End If
                ssql = "Select * from files where Year = " & sYearValue & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            Case Is = "mRating"
                ' The filter value is the first character of the node text, unquoted, so every
                ' rating node's text must begin with its single digit. For example, "3 - OK"
                ' becomes Rating = 3. The node Name is not used here, and mRating1 carries the
                ' text "3 - OK".
                ssql = "Select * from files where Rating = " & Mid(tvDB.SelectedNode.Text, 1, 1) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            ' Mood nodes are matched by their display text, for example Mood = 'Wild'. Changing a
            ' mood's Text changes which tracks match.
            Case Is = "mMood"
                ssql = "Select * from files where Mood = " & SqlTextLiteral(tvDB.SelectedNode.Text) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            ' The custom and playlist branches load tracks themselves and leave ssql empty, so
            ' FillGrid below is skipped for them.
            Case Is = "mCPlaylist"
                AnalyzeCustomPlaylist(tvDB.SelectedNode.Text)

            Case Is = "mPlaylists"
                Select Case ssort

                    Case "mPlaylistMy"
                        ViewPlaylist()

                    Case Is = "mPlaylistTop"
                        RandomPlaylistTop()

                    Case Is = "mPlaylistRandom"
                        RandomPlaylist()

                    Case Is = "mLastAdded"
                        LastAddedPlaylist()

                    Case Is = "mMostPlayed"
                        MostPlayedPlaylist()

                    Case Is = "mNotPlayed"
                        NotPlayedPlaylist()

                End Select
        End Select

        ' Only the artist, album, genre, year, rating and mood branches produce a query for the
        ' grid.
        If ssql <> "" Then FillGrid(ssql)


    End Sub

    ''' <summary>
    ''' Doubles each single quote and wraps the text in quotes, so text such as O'Brien becomes
    ''' 'O''Brien'.
    ''' </summary>
    Private Shared Function SqlTextLiteral(ByVal value As String) As String
        Return "'" & Replace(value, "'", "''") & "'"
    End Function

    ''' <summary>
    ''' Loads the Last.fm view chosen by the node Name. Nodes without a Name are ignored.
    ''' </summary>
    Private Sub treeLastFM_NodeDoubleClick(sender As Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles treeLastFM.NodeDoubleClick
        Dim ssort As String = ""

        Try
            ssort = treeLastFM.SelectedNode.Name
        Catch ex As Exception

        End Try

        If ssort = "" Then Exit Sub

        Select Case ssort

            Case Is = "mLastFM1"
                loadLastFMGroupArtists()

            Case Is = "mLastFM2"
                loadLastFMRecommandations()

            Case Is = "mLastFM3"
                loadLastFMNachbarn()

            Case Is = "mLastFM4"
                loadLastLastPlayed(My.Settings.lastfm_user)

            Case Is = "mLastFM5"
                loadLstFMmyTopArtists()

            Case Is = "mLastFM6"
                loadLastFMFriends()

            Case Is = "mLastFM7"
                loadLastFMTopAlbums()

            Case Is = "mLastFM8"
                loadLastFMGobalTopArtists()

            Case Is = "mLastFM9"
                loadLastFMMyRopTracks()

            Case Is = "mLastFM10"
                loadLastFMGlobalTracks()

            Case Is = "mLastFM11"
                loadLastFMGetWeeklyTrackChart(My.Settings.lastfm_user)
            Case "mLastFM12"
                loadLastFMTags(My.Settings.lastfm_user)

        End Select
    End Sub
#End Region

#Region "LastFMGrid"
    Private Sub lfInfo_NodeDoubleClick(sender As Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lfInfo.NodeDoubleClick
        Dim sText As String = ""
        Dim sweburl As String

        Try
            sText = lfInfo.SelectedNode.Text
        Catch ex As Exception
            Exit Sub
        End Try

        If sText = "" Then Exit Sub

        ' The node Tag holds the page address to open.
        sweburl = lfInfo.SelectedNodes(0).Tag

        Browser.Navigate(sweburl)
        tabPlayGrid.SelectedTab = tabBrowser

        ' For tag lists, the recommendations are loaded after navigating, and the player grid is
        ' shown again. In that case the browser tab does not stay selected.
        If lfInfo.Tag = "tag" Then
            loadLastTagRecommandations(sText)
            tabPlayGrid.SelectedTab = tabPlayerGrid
        End If

    End Sub

    Sub loadLastTagRecommandations(ByVal mTag As String)

        Dim mTracks As New List(Of TrackInfo)
        Dim myTest As String = "lastfm://usertags/PelraVex/vocal"
        Dim CT As New LastFmLib.Radio.RadioPlaylist
        CT.setSession(My.Settings.lf_sessionKey)
        CT.setBasePath(myTest)
        mTracks = CT.GetTrackList()

        For i As Integer = 0 To mTracks.Count - 1
            MsgBox(mTracks(i).DownloadUriStrings.ToString)
        Next

    End Sub

#End Region
#End Region
End Class
