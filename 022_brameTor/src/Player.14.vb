#Region "Imports"
Imports Bass.Net
Imports lanvaRex
Imports TagLib
Imports System.Data
Imports System.Data.SQLite
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Controls
Imports dalreNo
Imports System.Collections.Generic
Imports gxRating
Imports System.Security.Cryptography
Imports RattleSoft.UI
Imports System.Runtime.CompilerServices
#End Region

Partial Public Class Player
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"

#End Region

    ''' <summary>
    ''' Replaces the list with RandomPlaylistCount tracks drawn from files rated above 3.
    ''' </summary>
    Sub RandomPlaylistTop()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim dt As DataTable
        Dim strSQL As String

        ' On the 0 to 5 scale used below, this keeps ratings 4 and 5.
        strSQL = "Select * from files where rating > 3"

        dt = modSQL.GetDataTable(strSQL, dbPath)
        ' An empty result leaves the list cleared.
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim max As Long = dt.Rows.Count

        ' A count below 1 also leaves the list empty.
        For i As Integer = 1 To My.Settings.RandomPlaylistCount
            Randomize()
            ' Rnd gives 0 to just under 1, and assigning to a Long rounds, so n spans 0 to max-1.
            ' With 10 rows, 0.97 * 9 = 8.73 becomes row 9. Rows are drawn with replacement, so a
            ' track can appear more than once.
            Dim n As Long = Rnd(1) * (max - 1)

            Dim node As New Node
            ' Select * ties these indexes to the column order of files: 0 id, 4 album, 5 artist, 6
            ' genre, 7 track, 11 rating, 13 year, 14 length in seconds.
            node.Tag = dt.Rows(n).Item(0).ToString
            node.Text = dt.Rows(n).Item(11).ToString

            'Search Columns

            'track
            Try
                ' A numeric track is normalised, so "03" shows as "3". Text CInt cannot parse,
                ' such as "3/12", falls to the catch and is shown as stored.
                node.Cells.Add(New Cell(CStr(CInt(dt.Rows(n).Item(7).ToString))))
            Catch EX As Exception
                node.Cells.Add(New Cell(dt.Rows(n).Item(7).ToString))
            End Try

            'artist
            node.Cells.Add(New Cell(dt.Rows(n).Item(5).ToString))

            'album
            node.Cells.Add(New Cell(dt.Rows(n).Item(4).ToString))

            ' Rating style 0 shows the number, 1 a coloured pin, 2 a node colour, and 3 and 4 a
            ' hosted rating control. Styles 3 and 4 keep the numeric text set above.
            Select Case My.Settings.Rating
                Case 0
                    node.Text = dt.Rows(n).Item(11).ToString
                Case 1
                    node.Text = ""
                    Select Case dt.Rows(n).Item(11)
                        Case 0
                            node.Image = My.Resources.pin_grey
                        Case 1
                            node.Image = My.Resources.pin_red
                        Case 2
                            node.Image = My.Resources.pin_orange
                        Case 3
                            node.Image = My.Resources.pin_yellow
                        Case 4
                            node.Image = My.Resources.pin_blue
                        Case 5
                            node.Image = My.Resources.pin_green
                    End Select
                Case 2
                    node.Text = ""
                    Select Case dt.Rows(n).Item(11)
                        ' A rating of 0 keeps the default node style.
                        Case 0
                        Case 1
                            node.Style = NodeStyles.Red
                        Case 2
                            node.Style = NodeStyles.Orange
                        Case 3
                            node.Style = NodeStyles.Yellow
                        Case 4
                            node.Style = NodeStyles.Blue
                        Case 5
                            node.Style = NodeStyles.Green
                    End Select

                Case 3
                    Dim sPin As New Rating
                    ' A BarStyle outside 1 to 3 leaves the control's default style.
                    Select Case My.Settings.BarStyle
                        Case 1
                            sPin.Style = Rating.mStyle.Star
                        Case 2
                            sPin.Style = Rating.mStyle.Nuke
                        Case 3
                            sPin.Style = Rating.mStyle.Heart
                    End Select
                    sPin.SetValue(dt.Rows(n).Item(11))
                    ' mTag carries the file's id for the sValue handler.
                    sPin.mTag = dt.Rows(n).Item(0).ToString
                    AddHandler sPin.NewValue, AddressOf sValue
                    node.HostedControl = sPin
                Case 4
                    Dim sPin As New sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sPin.Style = sRating.mStyle.Star
                        Case 2
                            sPin.Style = sRating.mStyle.Nuke
                        Case 3
                            sPin.Style = sRating.mStyle.Heart
                    End Select
                    sPin.SetValue(dt.Rows(n).Item(11))
                    sPin.mTag = dt.Rows(n).Item(0).ToString
                    AddHandler sPin.NewValue, AddressOf sValue
                    node.HostedControl = sPin
            End Select

            'genre
            node.Cells.Add(New Cell(dt.Rows(n).Item(6).ToString))

            'length
            node.Cells.Add(New Cell(SecToMin(CInt(dt.Rows(n).Item(14).ToString))))

            'year
            node.Cells.Add(New Cell(dt.Rows(n).Item(13).ToString))

            'id
            node.Cells.Add(New Cell(dt.Rows(n).Item(0).ToString))
            lView.Nodes.Add(node)


            Select Case My.Settings.Rating
                Case 0

                    ' Column 0 holds the rating display, so its width follows the style: 140 or
                    ' 110 for the hosted controls, 70 for pins and colours, 50 for a bare number.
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


    ''' <summary>
    ''' Same as RandomPlaylistTop, but draws from every file.
    ''' </summary>
    Sub RandomPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim dt As DataTable
        Dim strSQL As String

        strSQL = "Select * from files"

        dt = modSQL.GetDataTable(strSQL, dbPath)
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim max As Long = dt.Rows.Count

        For i As Integer = 1 To My.Settings.RandomPlaylistCount
            Randomize()
            ' Same index range as in RandomPlaylistTop: 0 to max-1, with a row able to repeat.
            Dim n As Long = Rnd(1) * (max - 1)

            Dim node As New Node
            node.Tag = dt.Rows(n).Item(0).ToString
            node.Text = dt.Rows(n).Item(11).ToString

            'Search Columns

            'track
            Try
                node.Cells.Add(New Cell(CStr(CInt(dt.Rows(n).Item(7).ToString))))
            Catch EX As Exception
                node.Cells.Add(New Cell(dt.Rows(n).Item(7).ToString))
            End Try

            'artist
            node.Cells.Add(New Cell(dt.Rows(n).Item(5).ToString))

            'album
            node.Cells.Add(New Cell(dt.Rows(n).Item(4).ToString))

            Select Case My.Settings.Rating
                Case 0
                    node.Text = dt.Rows(n).Item(11).ToString
                Case 1
                    node.Text = ""
                    Select Case dt.Rows(n).Item(11)
                        Case 0
                            node.Image = My.Resources.pin_grey
                        Case 1
                            node.Image = My.Resources.pin_red
                        Case 2
                            node.Image = My.Resources.pin_orange
                        Case 3
                            node.Image = My.Resources.pin_yellow
                        Case 4
                            node.Image = My.Resources.pin_blue
                        Case 5
                            node.Image = My.Resources.pin_green
                    End Select
                Case 2
                    node.Text = ""
                    Select Case dt.Rows(n).Item(11)
                        Case 0
                        Case 1
                            node.Style = NodeStyles.Red
                        Case 2
                            node.Style = NodeStyles.Orange
                        Case 3
                            node.Style = NodeStyles.Yellow
                        Case 4
                            node.Style = NodeStyles.Blue
                        Case 5
                            node.Style = NodeStyles.Green
                    End Select

                Case 3
                    Dim sPin As New Rating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sPin.Style = Rating.mStyle.Star
                        Case 2
                            sPin.Style = Rating.mStyle.Nuke
                        Case 3
                            sPin.Style = Rating.mStyle.Heart
                    End Select
                    sPin.SetValue(dt.Rows(n).Item(11))
                    sPin.mTag = dt.Rows(n).Item(0).ToString
                    AddHandler sPin.NewValue, AddressOf sValue
                    node.HostedControl = sPin
                Case 4
                    Dim sPin As New sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sPin.Style = sRating.mStyle.Star
                        Case 2
                            sPin.Style = sRating.mStyle.Nuke
                        Case 3
                            sPin.Style = sRating.mStyle.Heart
                    End Select
                    sPin.SetValue(dt.Rows(n).Item(11))
                    sPin.mTag = dt.Rows(n).Item(0).ToString
                    AddHandler sPin.NewValue, AddressOf sValue
                    node.HostedControl = sPin
            End Select

            'genre
            node.Cells.Add(New Cell(dt.Rows(n).Item(6).ToString))

            'length
            node.Cells.Add(New Cell(SecToMin(CInt(dt.Rows(n).Item(14).ToString))))

            'year
            node.Cells.Add(New Cell(dt.Rows(n).Item(13).ToString))

            'id
            node.Cells.Add(New Cell(dt.Rows(n).Item(0).ToString))
            lView.Nodes.Add(node)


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

    ''' <summary>
    ''' Loads the named playlist. Column 0 of customPlaylist gives its type. SQL keeps a ready query
    ''' in column 2, and USER keeps a filter in column 3 that GenerateSQL turns into a query. Any
    ''' other type does nothing.
    ''' </summary>
    Sub AnalyzeCustomPlaylist(ByVal strNode As String)
        Dim dt As DataTable
        Dim strSQL As String
        Dim strSQLText As String
        Dim strNodeType As Object
        Dim strNodeSQL As String
        Dim strNodeUSER As String

        ' Doubling single quotes keeps a name like "Rock 'n' Roll" inside the SQL string literal.
        strSQL = "Select * from customPlaylist where Name = '" & Replace(strNode, "'", "''") & "'"
        dt = modSQL.GetDataTable(strSQL, dbPath)
        ' An unknown name shows an error and leaves the list as it was.
        If dt.Rows.Count = 0 Then
            MsgBox(lstTrans(21), MsgBoxStyle.Critical, lstTrans(22))
            Exit Sub
        End If
        strNodeType = dt.Rows(0).Item(0).ToString

        Select Case strNodeType
            Case "SQL"
                strSQL = "Select * from customPlaylist where Name = '" & Replace(strNode, "'", "''") & "'"
                dt = modSQL.GetDataTable(strSQL, dbPath)
                If dt.Rows.Count = 0 Then
                    MsgBox(lstTrans(21), MsgBoxStyle.Critical, lstTrans(22))
                    Exit Sub
                End If
                strNodeSQL = dt.Rows(0).Item(2).ToString
                ' An empty query leaves the list as it was.
                If strNodeSQL <> "" Then
                    FillGrid(strNodeSQL)
                End If
            Case "USER"
                strSQL = "Select * from customPlaylist where Name = '" & Replace(strNode, "'", "''") & "'"
                dt = modSQL.GetDataTable(strSQL, dbPath)
                If dt.Rows.Count = 0 Then
                    MsgBox(lstTrans(21), MsgBoxStyle.Critical, lstTrans(22))
                    Exit Sub
                End If
                strNodeUSER = dt.Rows(0).Item(3).ToString
                strSQLText = GenerateSQL(strNodeUSER)
                ' An empty generated query also leaves the list unchanged.
                If strSQLText <> "" Then
                    FillGrid(strSQLText)
                End If
        End Select


    End Sub

End Class
