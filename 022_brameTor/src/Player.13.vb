Imports System.Data.SQLite
Partial Public Class Player
    Inherits System.Windows.Forms.Form

    Public Sub loadLastLastPlayed(ByVal mUser As String)
        ' Comparing a String with Nothing in Visual Basic is also true for "", so both a missing
        ' and an empty user fall back to the saved lastfm_user setting.
        If mUser = Nothing Then mUser = My.Settings.lastfm_user

        Dim ut As New LastFmLib.API20.User.UserGetRecentTracks(mUser, 0)
        ' Synchronous mode makes Start block until the request is done, which is why succeeded and
        ' Result can be read straight after it.
        ut.RequestMode = LastFmLib.API20.modEnums.RequestMode.Synchronous
        Me.Cursor = __wait
        ut.Start()
        ' The old list is cleared only after the request returns, so it stays visible while
        ' waiting. On failure the tree is left empty and the header keeps its old text.
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()

        If ut.succeeded = True Then
            colLFMInfo.Text = "My Last Played Tracks"
            Dim track As New LastFmLib.API20.Types.RecentTrack
            Dim mNode2 As DevComponents.AdvTree.Node
            ' Maximum equals the track count, so the bar is full exactly when the last track is
            ' added.
            pgLF.Maximum = ut.Result.Count
            pgLF.Value = 0
            For Each track In ut.Result
                pgLF.Value += 1
                ' The loop runs on the UI thread, so the bar is repainted by hand for each track.
                pgLF.Refresh()
                mNode2 = New DevComponents.AdvTree.Node()
                mNode2.Text = track.ArtistName & "/" & track.Album & "/" & track.Title
                mNode2.Tag = track.Url.ToString
                ' A thumbnail is fetched only when the track has a small image and images are not
                ' turned off in settings. Otherwise the node has no image.
                If track.ImageSmall IsNot Nothing And My.Settings.NoImageLastFM = False Then
                    ' picTempCover serves as a staging box. The thumbnail is loaded into it and
                    ' then read back for resizing.
                    LoadWebImageToPictureBox(picTempCover, track.ImageSmall.ToString)
                    mNode2.Image = ResizeImage(picTempCover.Image)
                End If
                lfInfo.Nodes.Add(mNode2)
                ' Set only when at least one track came back.
                lfInfo.Tag = "title"
            Next
        End If
        Me.Cursor = __def
    End Sub
    Public Sub NotPlayedPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim td As System.Data.DataTable
        ' Fields below are read by column position (0, 4, 5, 6, 7, 11, 13, 14) from "Select *", so
        ' every one of them depends on the column order of the files table. The row cap is
        ' RandomPlaylistCount, appended as it stands.
        Dim __sql As String = "Select * from files where PlayCount = 0 order by PlayCount asc limit " & My.Settings.RandomPlaylistCount
        td = modSQL.GetDataTable(__sql, dbPath)
        ' With no rows the list stays cleared and the first column keeps its previous width.
        If td.Rows.Count = 0 Then Exit Sub
        Dim total As Long = td.Rows.Count

        Dim i As Integer

        For i = 0 To td.Rows.Count - 1
            Dim mIndex As Long = i
            Dim Node1 As New DevComponents.AdvTree.Node
            ' Column 0 is the file id. It is also kept as the last cell.
            Node1.Tag = (td.Rows(mIndex).Item(0)).ToString
            Node1.Text = (td.Rows(mIndex).Item(11)).ToString
            ' A value CInt can convert is shown in integer form, e.g. "07" becomes "7". Text it
            ' cannot convert, such as "3/12", is shown unchanged.
            Try
                Node1.Cells.Add(New DevComponents.AdvTree.Cell(CInt((td.Rows(mIndex).Item(7)).ToString)))
            Catch ex As Exception
                Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(7)).ToString))
            End Try

            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(5)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(4)).ToString))
            ' Column 11 is the rating. Mode 0 shows it as text, 1 as a coloured pin, 2 as a row
            ' style, and 3 and 4 as a hosted rating control. A rating outside 0 to 5 gets no pin
            ' or style.
            Select Case My.Settings.Rating
                Case 0
                    Node1.Text = (td.Rows(mIndex).Item(11)).ToString
                Case 1
                    ' The text is blanked so the number does not show beside the pin.
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                            Node1.Image = My.Resources.pin_grey
                        Case 1
                            Node1.Image = My.Resources.pin_red
                        Case 2
                            Node1.Image = My.Resources.pin_orange
                        Case 3
                            Node1.Image = My.Resources.pin_yellow
                        Case 4
                            Node1.Image = My.Resources.pin_blue
                        Case 5
                            Node1.Image = My.Resources.pin_green
                    End Select
                Case 2
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        ' An unrated row keeps the default style.
                        Case 0
                        Case 1
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Red
                        Case 2
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Orange
                        Case 3
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Yellow
                        Case 4
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Blue
                        Case 5
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Green
                    End Select
                Case 3
                    Dim sta As New gxRating.Rating
                    ' A BarStyle other than 1 to 3 leaves the control's default style.
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.Rating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.Rating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.Rating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    ' The file id in mTag lets sValue tell which row's rating was changed.
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
                Case 4
                    Dim sta As New gxRating.sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.sRating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.sRating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.sRating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
            End Select
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(6)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell(SecToMin(CInt((td.Rows(mIndex).Item(14)).ToString))))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(13)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(0)).ToString))

            lView.Nodes.Add(Node1)
            ' The width depends only on the rating mode, so setting it on every row gives the same
            ' result: 50 for text, 70 for pins or colours, 140 for Rating and 110 for sRating.
            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 70 * 2
                Case 4
                    lView.Columns(0).Width.Absolute = 55 * 2
            End Select
        Next
    End Sub

    Public Sub MostPlayedPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim td As System.Data.DataTable
        ' Highest play count first, capped at RandomPlaylistCount rows.
        Dim __sql As String = "Select * from files order by PlayCount desc limit " & My.Settings.RandomPlaylistCount
        td = modSQL.GetDataTable(__sql, dbPath)
        If td.Rows.Count = 0 Then Exit Sub
        Dim total As Long = td.Rows.Count

        Dim i As Integer

        For i = 0 To td.Rows.Count - 1
            Dim mIndex As Long = i
            Dim Node1 As New DevComponents.AdvTree.Node
            ' Rows are built exactly as in NotPlayedPlaylist, so any change to the column layout
            ' must be made in all three methods.
            Node1.Tag = (td.Rows(mIndex).Item(0)).ToString
            Node1.Text = (td.Rows(mIndex).Item(11)).ToString
            Try
                Node1.Cells.Add(New DevComponents.AdvTree.Cell(CInt((td.Rows(mIndex).Item(7)).ToString)))
            Catch ex As Exception
                Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(7)).ToString))
            End Try

            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(5)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(4)).ToString))
            Select Case My.Settings.Rating
                Case 0
                    Node1.Text = (td.Rows(mIndex).Item(11)).ToString
                Case 1
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                            Node1.Image = My.Resources.pin_grey
                        Case 1
                            Node1.Image = My.Resources.pin_red
                        Case 2
                            Node1.Image = My.Resources.pin_orange
                        Case 3
                            Node1.Image = My.Resources.pin_yellow
                        Case 4
                            Node1.Image = My.Resources.pin_blue
                        Case 5
                            Node1.Image = My.Resources.pin_green
                    End Select
                Case 2
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                        Case 1
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Red
                        Case 2
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Orange
                        Case 3
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Yellow
                        Case 4
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Blue
                        Case 5
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Green
                    End Select
                Case 3
                    Dim sta As New gxRating.Rating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.Rating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.Rating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.Rating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
                Case 4
                    Dim sta As New gxRating.sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.sRating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.sRating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.sRating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
            End Select
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(6)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell(SecToMin(CInt((td.Rows(mIndex).Item(14)).ToString))))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(13)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(0)).ToString))

            lView.Nodes.Add(Node1)
            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 70 * 2
                Case 4
                    lView.Columns(0).Width.Absolute = 55 * 2
            End Select
        Next
    End Sub
    Public Sub LastAddedPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim td As System.Data.DataTable
        ' Ordered by AddToDB descending, capped at RandomPlaylistCount rows.
        Dim __sql As String = "Select * from files order by AddToDB desc limit " & My.Settings.RandomPlaylistCount
        td = modSQL.GetDataTable(__sql, dbPath)
        If td.Rows.Count = 0 Then Exit Sub
        Dim total As Long = td.Rows.Count

        Dim i As Integer

        For i = 0 To td.Rows.Count - 1
            Dim mIndex As Long = i
            Dim Node1 As New DevComponents.AdvTree.Node
            ' Same row layout as NotPlayedPlaylist and MostPlayedPlaylist.
            Node1.Tag = (td.Rows(mIndex).Item(0)).ToString
            Node1.Text = (td.Rows(mIndex).Item(11)).ToString
            Try
                Node1.Cells.Add(New DevComponents.AdvTree.Cell(CInt((td.Rows(mIndex).Item(7)).ToString)))
            Catch ex As Exception
                Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(7)).ToString))
            End Try

            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(5)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(4)).ToString))
            Select Case My.Settings.Rating
                Case 0
                    Node1.Text = (td.Rows(mIndex).Item(11)).ToString
                Case 1
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                            Node1.Image = My.Resources.pin_grey
                        Case 1
                            Node1.Image = My.Resources.pin_red
                        Case 2
                            Node1.Image = My.Resources.pin_orange
                        Case 3
                            Node1.Image = My.Resources.pin_yellow
                        Case 4
                            Node1.Image = My.Resources.pin_blue
                        Case 5
                            Node1.Image = My.Resources.pin_green
                    End Select
                Case 2
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                        Case 1
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Red
                        Case 2
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Orange
                        Case 3
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Yellow
                        Case 4
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Blue
                        Case 5
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Green
                    End Select
                Case 3
                    Dim sta As New gxRating.Rating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.Rating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.Rating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.Rating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
                Case 4
                    Dim sta As New gxRating.sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.sRating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.sRating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.sRating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
            End Select
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(6)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell(SecToMin(CInt((td.Rows(mIndex).Item(14)).ToString))))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(13)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(0)).ToString))

            lView.Nodes.Add(Node1)
            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 70 * 2
                Case 4
                    lView.Columns(0).Width.Absolute = 55 * 2
            End Select
        Next
    End Sub
End Class
