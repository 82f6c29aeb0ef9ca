#Region "Imports"

Imports System.IO
Imports lanvaRex
Imports LastFmLibNet
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar

Imports LyricsWikiAPI

Imports System.ComponentModel
Imports System.Text

Imports System.Threading

Imports System.Net
Imports System.Net.Sockets

#End Region

Partial Public Class Player
    Inherits System.Windows.Forms.Form

#Region "RecursiveSearch"

    Private Sub RecursiveSearch(ByVal strPath As String, ByVal strPattern As String, ByRef lstFiles As List(Of FileInfo))

        ' These two calls are outside the Try. An access error here leaves the whole recursive
        ' search.
        Dim arrDirs As String() = Directory.GetDirectories(strPath)
        Dim arrFiles As String() = Directory.GetFiles(strPath, strPattern)
        Dim fiCurFile As FileInfo
        Dim packFile As String

        Try
            For Each packFile In arrFiles
                fiCurFile = New FileInfo(packFile)
                lstFiles.Add(fiCurFile)
            Next
        Catch excpt As Exception
        End Try

        For Each packDir As String In arrDirs
            ' The same list is passed down, so each folder's files come before its subfolders'
            ' files.
            RecursiveSearch(packDir, strPattern, lstFiles)
        Next

    End Sub

#End Region

#Region "PlayModes"

    Private Sub btnRepeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepeat.Click
        ChangePlayMode(1)
    End Sub

    Private Sub btnRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRandom.Click
        ChangePlayMode(2)
    End Sub

    ''' <summary>
    ''' 1 toggles repeat and 2 toggles random. Turning one on turns the other off, and turning one
    ''' off leaves the other as it is. The change is saved at once.
    ''' </summary>
    Private Sub ChangePlayMode(ByVal mItem As Integer)
        If mItem = 1 Then
            If My.Settings.playRepeat = False Then
                My.Settings.playRepeat = True
                My.Settings.playRandom = False
            Else
                My.Settings.playRepeat = False
            End If
        End If
        If mItem = 2 Then
            If My.Settings.playRandom = False Then
                My.Settings.playRandom = True
                My.Settings.playRepeat = False
            Else
                My.Settings.playRandom = False
            End If
        End If

        If My.Settings.playRepeat = True Then
            btnRepeat.Image = My.Resources.repeatYes
        End If
        If My.Settings.playRepeat = False Then
            btnRepeat.Image = My.Resources.repeatNo
        End If

        If My.Settings.playRandom = True Then
            btnRandom.Image = My.Resources.randomYes
        End If
        If My.Settings.playRandom = False Then
            btnRandom.Image = My.Resources.randomNO
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Shows the saved modes without changing them.
    ''' </summary>
    Public Sub SetPlayButton()
        If My.Settings.playRepeat = True Then
            btnRepeat.Image = My.Resources.repeatYes
        End If
        If My.Settings.playRepeat = False Then
            btnRepeat.Image = My.Resources.repeatNo
        End If

        If My.Settings.playRandom = True Then
            btnRandom.Image = My.Resources.randomYes
        End If
        If My.Settings.playRandom = False Then
            btnRandom.Image = My.Resources.randomNO
        End If
    End Sub

#End Region

#Region "Plugin"

    Private Sub mnuAddToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddToPlaylist.Click

        If lView.SelectedNodes.Count = 0 Then
            Return
        End If

        Dim sqlString As String = ""
        Dim cpNode As New Node

        ' One statement runs per selected row. Cells(7) holds the full path, the last of the seven
        ' cells FillGrid2 adds.
        For Each cpNode In lView.Nodes
            If cpNode.IsSelected Then
                ' Doubling each double quote keeps the path inside the double-quoted SQL literal,
                ' for example a"b becomes "a""b". OR IGNORE skips a row that breaks a table
                ' constraint instead of failing.
                sqlString = "Insert OR IGNORE into Playlist values (""" & Replace(cpNode.Cells(7).Text, """", """""") & """)"
                ExecuteNonQuery(sqlString, dbPath)
            End If
        Next

    End Sub

    Private Sub RemoveFromPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveFromPlaylistToolStripMenuItem.Click

        If lView.SelectedNodes.Count = 0 Then
            Return
        End If

        Dim sqlString As String = ""
        Dim cpNode As New Node

        For Each cpNode In lView.Nodes
            If cpNode.IsSelected Then
                sqlString = "Delete  from Playlist where Fullname = """ & Replace(cpNode.Cells(7).Text, """", """""") & """"
                ExecuteNonQuery(sqlString, dbPath)
            End If
        Next

    End Sub

    Private Sub btnAddPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPlaylist.Click

        If lView.SelectedNodes.Count = 0 Then
            Return
        End If

        Dim sqlString As String = ""
        Dim cpNode As New Node

        For Each cpNode In lView.Nodes
            If cpNode.IsSelected Then
                sqlString = "Insert OR IGNORE into Playlist values (""" & Replace(cpNode.Cells(7).Text, """", """""") & """)"
                ExecuteNonQuery(sqlString, dbPath)
            End If
        Next

    End Sub

    Private Sub btnRemovePlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePlaylist.Click

        If lView.SelectedNodes.Count = 0 Then
            Return
        End If

        Dim sqlString As String = ""
        Dim cpNode As New Node

        For Each cpNode In lView.Nodes
            If cpNode.IsSelected Then
                sqlString = "Delete from Playlist where Fullname = """ & Replace(cpNode.Cells(7).Text, """", """""") & """"
                ExecuteNonQuery(sqlString, dbPath)
            End If
        Next

    End Sub

    Public Sub ViewPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim dt As DataTable, i As Integer
        Dim sqlString As String = "Select * from Playlist"
        dt = GetDataTable(sqlString, dbPath)

        For i = 0 To dt.Rows.Count - 1
            Dim ffile = dt.Rows(i)(0).ToString

            ' Paths found in the files table are shown from their stored columns. Others go
            ' through LoadFileToList.
            If IsInDB(ffile) Then
                FillGrid2("Select * from files where Fullname = """ & Replace(ffile, """", """""") & """")
            Else
                LoadFileToList(ffile)
            End If
        Next
    End Sub

    Public Function IsInDB(ByVal strFile As String) As Boolean
        Dim dt As DataTable, mBool As Boolean, sqlString As String = "Select * from files where FullName = """ & Replace(strFile, """", """""") & """"
        dt = GetDataTable(sqlString, dbPath)

        If dt.Rows.Count > 0 Then
            mBool = True
        Else
            mBool = False
        End If

        Return mBool
    End Function

    Public Sub FillGrid2(ByVal strSQL As String)
        Dim dt As DataTable, i As Integer
        dt = GetDataTable(strSQL, dbPath)

        For i = 0 To dt.Rows.Count - 1
            Dim nodeSong As New Node

            '0 FullName
            nodeSong.Tag = dt.Rows(i)(0).ToString

            nodeSong.Text = dt.Rows(i)(11).ToString

            Try
                ' Numeric text is normalised, for example "07" becomes "7". Text CInt rejects is
                ' shown as stored.
                nodeSong.Cells.Add(New Cell(CStr(CInt(dt.Rows(i)(7).ToString))))
            Catch ex As Exception
                nodeSong.Cells.Add(New Cell(dt.Rows(i)(7).ToString))
            End Try
            nodeSong.Cells.Add(New Cell(dt.Rows(i)(5).ToString))
            nodeSong.Cells.Add(New Cell(dt.Rows(i)(4).ToString))

            ' Rating settings: 0 shows text, 1 a pin, 2 a node colour, 3 and 4 a hosted rating
            ' bar. Values outside 0 to 5 get no pin or colour.
            Select Case My.Settings.Rating
                Case 0

                    nodeSong.Text = dt.Rows(i)(11).ToString

                Case 1
                    nodeSong.Text = ""

                    Select Case dt.Rows(i)(11)
                        Case 0
                            nodeSong.Image = My.Resources.pin_grey
                        Case 1
                            nodeSong.Image = My.Resources.pin_red
                        Case 2
                            nodeSong.Image = My.Resources.pin_orange
                        Case 3
                            nodeSong.Image = My.Resources.pin_yellow
                        Case 4
                            nodeSong.Image = My.Resources.pin_blue
                        Case 5
                            nodeSong.Image = My.Resources.pin_green
                    End Select

                Case 2

                    nodeSong.Text = ""

                    Select Case dt.Rows(i)(11)
                        Case 0
                        Case 1
                            nodeSong.Style = NodeStyles.Red
                        Case 2
                            nodeSong.Style = NodeStyles.Orange
                        Case 3
                            nodeSong.Style = NodeStyles.Yellow
                        Case 4
                            nodeSong.Style = NodeStyles.Blue
                        Case 5
                            nodeSong.Style = NodeStyles.Green
                    End Select

                Case 3

                    Dim nRate As New gxRating.Rating

                    Select Case My.Settings.BarStyle
                        Case 1
                            nRate.Style = gxRating.Rating.mStyle.gIOS
                        Case 2
                            nRate.Style = gxRating.Rating.mStyle.gOSX
                        Case 3
                            nRate.Style = gxRating.Rating.mStyle.gVISTA
                    End Select
                    nRate.SetValue(dt.Rows(i)(11))
                    ' mTag carries the file's full path so the NewValue handler can tell which
                    ' file the bar belongs to.
                    nRate.mTag = dt.Rows(i)(0).ToString
                    AddHandler nRate.NewValue, AddressOf sValue
                    nodeSong.HostedControl = nRate

                Case 4

                    Dim nRate As New gxRating.sRating

                    Select Case My.Settings.BarStyle
                        Case 1
                            nRate.Style = gxRating.sRating.mStyle.gIOS
                        Case 2
                            nRate.Style = gxRating.sRating.mStyle.gOSX
                        Case 3
                            nRate.Style = gxRating.sRating.mStyle.gVISTA
                    End Select

                    nRate.SetValue(dt.Rows(i)(11))
                    nRate.mTag = dt.Rows(i)(0).ToString
                    AddHandler nRate.NewValue, AddressOf sValue
                    nodeSong.HostedControl = nRate

            End Select

            nodeSong.Cells.Add(New Cell(dt.Rows(i)(6).ToString))
            ' Column 14 must hold whole seconds. CInt throws otherwise, and that is not caught
            ' here.
            nodeSong.Cells.Add(New Cell(SecToMin(CInt(dt.Rows(i)(14).ToString))))
            nodeSong.Cells.Add(New Cell(dt.Rows(i)(13).ToString))
            nodeSong.Cells.Add(New Cell(dt.Rows(i)(0).ToString))

            lView.Nodes.Add(nodeSong)

            ' The first column is widened to fit the chosen rating display. It runs per row, so an
            ' empty table leaves the width unchanged.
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

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimular.Click
        GetLastFMPlaylist()
    End Sub

    'SAVE FILE Download

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click

        Dim tDownload As Thread = New Thread(AddressOf DownloadTrack)
        tDownload.Start()

    End Sub

    Public Sub DownloadTrack()

        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        If lView.SelectedNodes.Count = 0 Then Return

        ' Only one download runs at a time, because the dl* fields hold that one download's data
        ' for the completion handler.
        If dlStart = True Then
            Return
        End If

        Dim strFile As String = lView.SelectedNodes(0).Cells(7).Text

        If InStr(strFile, "http://") = 0 Then
            Exit Sub
        End If

        ' The row index is kept so progress goes into the same row. It must still point at that
        ' row until the download ends.
        dlLine = lView.SelectedNodes(0).Index

        Dim Remotefile As New Uri(strFile)
        Dim wClient As New WebClient()

        AddHandler wClient.DownloadFileCompleted, AddressOf client_DownloadFileCompleted
        AddHandler wClient.DownloadProgressChanged, AddressOf client_DownloadProgressChanged

        ' Download the file

        Dim dldir As String
        dldir = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\PelraVexTranscoder\Downloads\"
        Try
            ' MkDir throws when the folder already exists. The error is ignored so later downloads
            ' go on.
            MkDir(dldir)
        Catch ex As Exception

        End Try
        ' For example, title "Song", artist "Band", album "LP" gives "Song - Band - LP.mp3" in the
        ' downloads folder.
        dlFile = dldir & txtIDTitle.Text & " - " & txtIDArtist.Text & " - " & txtIDAlbum.Text & ".mp3"
        ' The full path must stay inside the downloads folder, or nothing is downloaded.
        ' Characters not allowed in a path make GetFullPath throw.
        If Not Path.GetFullPath(dlFile).StartsWith(Path.GetFullPath(dldir), StringComparison.OrdinalIgnoreCase) Then
            Return
        End If
        ' The box values are copied now because the completion handler runs later, when the boxes
        ' may have changed.
        dlArtist = txtIDArtist.Text
        dlTitle = txtIDTitle.Text
        dlAlbum = txtIDAlbum.Text

        dlStart = True

        wClient.DownloadFileAsync(Remotefile, dlFile)

    End Sub

    Private Sub client_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Cleared first so another download can start.
        dlStart = False

        Dim myTag As New GenericTag(dlFile)
        myTag.ReadFromTag()
        Dim mArtist As New List(Of String)
        mArtist.Add(dlArtist)
        ' The one artist is written as both album artist and performer.
        myTag.AlbumArtists = mArtist
        myTag.Performers = mArtist
        myTag.Title = dlTitle
        myTag.Album = dlAlbum
        myTag.SaveToTag()
    End Sub


    Private Sub client_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        SetText(e.ProgressPercentage)
    End Sub

#Region "Safe_Threads"

    Private Sub SetText(ByVal cValue As Long)
        ' Progress events can arrive off the form's thread. Invoke re-enters this method on the
        ' form's thread.
        If Me.lView.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {cValue})
        Else
            ' "n%" replaces the rating text in the first column of the remembered row.
            lView.Nodes(CInt(dlLine)).Text = cValue & "%"

        End If
    End Sub

    Private Sub addItemToPlaylists(ByVal itemText As String)
        If Me.InvokeRequired Then
            Dim d As New textDelegate(AddressOf addItemToPlaylists)
            Me.Invoke(d, New Object() {itemText})
        Else
            Dim item As New DevComponents.AdvTree.Node
            item.Text = itemText
            treeItunes.Nodes.Add(item)
        End If
    End Sub
    Private Sub addItemToSongs(ByVal item As DevComponents.AdvTree.Node)
        If Me.InvokeRequired Then
            Dim d As New addItemToSongsDelegate(AddressOf addItemToSongs)
            Me.Invoke(d, New Object() {item})
        Else
            lView.Nodes.Add(item)
        End If
    End Sub

    Private Sub clearPlaylists()
        If Me.InvokeRequired Then
            Dim d As New clearListDelegate(AddressOf clearPlaylists)
            Me.Invoke(d, New Object() {})
        Else
            treeItunes.SelectedNodes.Clear()
            treeItunes.Nodes.Clear()
        End If
    End Sub

    Private Sub clearSongs()
        If Me.InvokeRequired Then
            Dim d As New clearListDelegate(AddressOf clearSongs)
            Me.Invoke(d, New Object() {})
        Else
            lView.SelectedNodes.Clear()
            lView.Nodes.Clear()
        End If
    End Sub

#End Region

#End Region

#Region "Remote"

    Private Sub action(ByVal ac As Integer)
        ' Does nothing while not connected. Codes with no Case here send nothing.
        If Not connected Then Return

        Select Case ac
            Case 0
                sock.Send(System.Text.Encoding.UTF8.GetBytes("p$"))
            Case 1
                sock.Send(System.Text.Encoding.UTF8.GetBytes("b$"))
            Case 2
                sock.Send(System.Text.Encoding.UTF8.GetBytes("r$"))
            Case 3
                sock.Send(System.Text.Encoding.UTF8.GetBytes("f$"))
            Case 4
                sock.Send(System.Text.Encoding.UTF8.GetBytes("n$"))
            Case 6
                sock.Send(System.Text.Encoding.UTF8.GetBytes("s$"))
            Case 9
                sock.Send(System.Text.Encoding.UTF8.GetBytes("l$"))
            Case 10
                sock.Send(System.Text.Encoding.UTF8.GetBytes("e$"))
        End Select

    End Sub

    Private Sub action(ByVal ac As Integer, ByVal arg As Integer)
        If Not connected Then Return
        Select Case ac
            Case 5
                sock.Send(System.Text.Encoding.UTF8.GetBytes(String.Format("v{0}$", arg)))
            Case 7
                sock.Send(System.Text.Encoding.UTF8.GetBytes(String.Format("P{0}$", arg)))
            Case 8
                sock.Send(System.Text.Encoding.UTF8.GetBytes(String.Format("@{0}$", arg)))
        End Select
    End Sub

    Public Function connect() As Boolean

        port = CInt(My.Settings.it_port)
        host = My.Settings.it_ip
        ' An existing link is told "D$" and disconnected before a new socket is opened. A socket
        ' error here is ignored so the reconnect still runs.
        If connected Then
            Try
                sock.Send(System.Text.Encoding.UTF8.GetBytes("D$"))
                sock.Disconnect(True)
            Catch ex As System.Net.Sockets.SocketException
                ex.GetType()
            End Try
        End If

        Try
            sock = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

            ' IPAddress.Parse only accepts a numeric address and throws FormatException on a host
            ' name. That is caught below.
            Dim ipAddr As IPAddress = IPAddress.Parse(host)
            Dim packEndPoint As IPEndPoint = New IPEndPoint(ipAddr, port)

            sock.Connect(packEndPoint)
        Catch ex As SocketException
            Return connected = False
        Catch ex As System.FormatException
            Return connected = False
        End Try

        Return True

    End Function

    Public Function updatelists() As Boolean
        ' A second call while one is in progress returns False at once.
        If ulIsRunning Then
            Return False
        End If
        ulIsRunning = True

        If connect() = False Then
            Return connected = False
        End If

        Dim utfDecoder As Decoder = System.Text.Encoding.UTF8.GetDecoder()

        Try
            ' The buffer holds 4 * 1024 * 1024 = 4,194,304 bytes. Only one Receive is made, so
            ' only what has arrived by then, up to this size, is parsed.
            Dim recv(4 * 1024 * 1024 - 1) As Byte
            ' Seven commands go out in one batch, each ending in "$". Their answers are read back
            ' in the same order as null-separated sections 1 to 7, so at least eight elements must
            ' come back.
            sock.Send(System.Text.Encoding.UTF8.GetBytes("L$K$E$d$?$V$^$"))
            ' This pause gives the peer time to answer all seven commands before the single read.
            Thread.Sleep(1000)
            Dim receivedLength As Integer = sock.Receive(recv)
            Dim chars(receivedLength) As Char
            ' The decoder writes from index 1, so chars(0) keeps its default null character and
            ' the array is one longer than the bytes read. After the split, element 0 is always
            ' empty and the first reply section lands at index 1.
            utfDecoder.GetChars(recv, 0, receivedLength, chars, 1)
            Dim s As New String(chars)
            ' UTF-8 can decode to fewer characters than bytes, leaving trailing null characters.
            ' These become extra empty elements at the end of splitted.
            Dim splitted As String() = s.Split(CChar(vbNullChar))

            l_playlists = splitted(1).Split(CChar(vbLf))
            l_tracks = splitted(2).Split(CChar(vbLf))
            l_artists = splitted(3).Split(CChar(vbLf))
            l_durations = splitted(4).Split(CChar(vbLf))
            l_ratings = splitted(5).Split(CChar(vbLf))

            Dim l_state As String = splitted(6)
            Dim l_current As String = splitted(7)

            playlistno = l_playlists.Length()
            songno = l_tracks.Length()


            clearPlaylists()
            addItemToPlaylists("Library")

            ' Element 0 and the last element are both skipped. With 4 elements, only indexes 1 and
            ' 2 are shown. "Library" is always added first, so it sits at tree index 0.
            For i As Integer = 1 To playlistno - 2 '- nothing last - empty
                addItemToPlaylists(l_playlists(i))
            Next

            clearSongs()

            ' The artist, duration and rating lists must have at least as many entries as the
            ' track list, or indexing them throws.
            For i As Integer = 1 To songno - 2 '- nothing last - empty
                Dim songNode = New DevComponents.AdvTree.Node
                songNode.Text = l_ratings(i)
                ' The number shown is the array index plus one.
                songNode.Cells.Add(New Cell(String.Format("{0}", i + 1)))
                songNode.Cells.Add(New Cell(l_artists(i)))
                songNode.Cells.Add(New Cell(l_tracks(i)))
                songNode.Cells.Add(New Cell(""))
                songNode.Cells.Add(New Cell(l_durations(i)))
                songNode.Cells.Add(New Cell("0"))
                ' Remote rows put this marker where library rows keep the full path (cell 7 and
                ' Tag).
                songNode.Cells.Add(New Cell("//:iTunes"))
                songNode.Tag = "//:iTunes"
                addItemToSongs(songNode)
            Next
        Catch ex As SocketException
            Return connected = False
        Catch ex As System.FormatException
            Return connected = False
        End Try

        ulIsRunning = False
        Return connected

    End Function

    Public Sub settingschanged()
        ' Marks first run as done so InitItunesRemote no longer overwrites the entered address.
        My.Settings.it_firsttime = False
        My.Settings.Save()
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub ulthread()
        updatelists()
    End Sub

    Private Sub InitItunesRemote()

        ' Reload drops unsaved in-memory changes and reads the stored settings.
        My.Settings.Reload()
        ' First-run defaults: loopback address, port 9166. They persist only once Save runs, as in
        ' iTunesExit.
        If My.Settings.it_firsttime Then
            My.Settings.it_ip = "127.0.0.1"
            My.Settings.it_port = 9166
            My.Settings.it_firsttime = False
        End If

        BackgroundWorker1.RunWorkerAsync()


    End Sub

    Private Sub iTunesExit()

        If connected Then
            ' A send error is ignored so closing still saves the settings.
            Try
                sock.Send(System.Text.Encoding.UTF8.GetBytes("D$"))
            Catch ex As Exception
                ex.GetType()
            End Try
        End If

        My.Settings.Save()
    End Sub
    Private Sub songs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub __playlistChange(ByVal mVal As Integer)
        Try

            Select Case mVal
                ' Index 0 is the "Library" entry added first in updatelists, so it uses its own
                ' command. Other indexes are sent shifted by one.
                Case 0
                    action(9)
                Case Else
                    action(8, mVal + 1)
            End Select
            ' RunWorkerAsync throws if the worker is already busy, so a refresh is only started
            ' when it is idle.
            If Not BackgroundWorker1.IsBusy Then
                BackgroundWorker1.RunWorkerAsync()
            End If
        Catch ex As ArgumentOutOfRangeException
            ex.GetType()
        End Try

    End Sub

    Private Sub __selectSong(ByVal mVal As Long)
        ' Short.Parse throws OverflowException for values outside -32768..32767, for example
        ' 40000, and nothing is sent.
        action(7, Short.Parse(CStr(mVal)))
    End Sub

    Private Sub __changeVol(ByVal mValue As Integer)
        action(5, mValue)
    End Sub

    Private Sub __Back()
        action(1)
    End Sub

    Private Sub __Rew()
        action(2)
    End Sub

    Private Sub __Pause()
        action(0)
    End Sub

    Private Sub __FFW()
        action(3)
    End Sub

    Private Sub __Next()
        action(4)
    End Sub

    Private Sub __Stop()
        action(6)
    End Sub

#End Region

#Region "BackgroundWorker"

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        updatelists()
    End Sub

#End Region

End Class
