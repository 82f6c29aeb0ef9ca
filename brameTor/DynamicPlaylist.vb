''' <summary>
''' A form that saves and reloads named dynamic playlists as rows of a customplaylist table, reached
''' through GetDataTable and ExecuteNonQuery with a folder path under My Documents. Its first tab
''' builds a USER playlist from five rows of field, condition and value combos, and its second tab
''' takes raw SQL text. Saving first looks the name up to choose between inserting and, after the
''' user confirms, updating. The form's Load event fills the list of existing names, and the load
''' button reads a stored row and restores whichever tab its Kind column (column 0) names, splitting
''' the comma-joined UserDefine column (column 3) back into the fifteen combos.
''' </summary>
Public Class DynamicPlaylist


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the SQL tab can be tested; on the first tab the button returns without any message, and
    ''' any exception from the query is reported with the same generic error.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click

        If TabControl1.SelectedIndex = 0 Then
            Exit Sub
        End If
        Dim dtTest As DataTable
        ' Each method rebuilds this same folder path, so moving the data location means changing
        ' all four copies.
        Dim DB_Path As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "PelraVexTranscoder")
        Dim SQL As String = txtSQL.Text

        Try
            dtTest = GetDataTable(SQL, DB_Path)
            MsgBox("SQL get " + dtTest.Rows.Count.ToString + " records back.", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            MsgBox("SQL not successfull run.", MsgBoxStyle.Critical, "Error")
        End Try


    End Sub

    Sub GetHelp()
        MsgBox("ToDo", MsgBoxStyle.Information, "Info")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim DB_Path As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "PelraVexTranscoder")
        Dim dtPlaylist As DataTable
        Dim Updating As Boolean = False

        If txtPLSName.Text = "" Then
            MsgBox("Please set a unique playlist name.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        ' Doubling each embedded double quote keeps the name inside the double-quoted literal,
        ' e.g. My"Mix becomes "My""Mix"; a match means the playlist exists, and answering No
        ' returns before anything is written.
        Dim SQLPLS As String = "Select * from customplaylist where name = """ & txtPLSName.Text.Replace("""", """""") & """"
        dtPlaylist = GetDataTable(SQLPLS, DB_Path)

        If dtPlaylist.Rows.Count > 0 Then
            Dim wOk As DialogResult = MsgBox("Update " & txtPLSName.Text & " dynamic playlist?", MsgBoxStyle.YesNo, "Question")
            If wOk = DialogResult.No Then
                Exit Sub
            Else
                Updating = True
            End If
        Else
            Updating = False
        End If

        'Tab 1 = USER
        If TabControl1.SelectedIndex = 0 Then

            Dim proofUserInput As Boolean = ProofInput()
            If Not proofUserInput Then
                MsgBox("Please input all data.", MsgBoxStyle.Critical, "Error")
                Exit Sub
            End If

            Dim SQLPlaylistExist As String
            SQLPlaylistExist = "Select * from customplaylist where name = '" & txtPLSName.Text.Replace("'", "''") & "'"
            Dim dtPLSExist As DataTable
            dtPLSExist = modSQL.GetDataTable(SQLPlaylistExist, DB_Path)

            Dim PlsName As String = txtPLSName.Text
            Dim Kind As String = "USER"
            Dim SQL As String = ""
            Dim UserDefine As String = ""

            ' The fifteen texts are joined by commas in row order field, condition, value, and
            ' empty rows still leave empty slots, so btnLoadPLS_Click can read each value back by
            ' its fixed position 0 to 14.
            UserDefine = cmbField1.Text & "," & cmbCon1.Text & "," & cmbVal1.Text & "," & _
                        cmbField2.Text & "," & cmbCon2.Text & "," & cmbVal2.Text & "," & _
                        cmbField3.Text & "," & cmbCon3.Text & "," & cmbVal3.Text & "," & _
                        cmbField4.Text & "," & cmbCon4.Text & "," & cmbVal4.Text & "," & _
                        cmbField5.Text & "," & cmbCon5.Text & "," & cmbVal5.Text

            ' The values follow the table's column order Kind, Name, SQL, UserDefine; SQL stays
            ' empty for a USER playlist, and every value is double-quoted with inner quotes
            ' doubled.
            Dim Data As String = """" & Kind & """,""" & PlsName.Replace("""", """""") & """,""" & SQL & """,""" & UserDefine.Replace("""", """""") & """"

            Dim Sql_insert As String = ""
            Dim updateExec As Integer

            ' An update rewrites only UserDefine, so the stored Kind and UserSQL of an existing
            ' row are kept as they are.
            If Not Updating Then
                Sql_insert = "Insert OR IGNORE into CustomPlaylist values (" & Data & ")"
            Else
                Sql_insert = "Update CustomPlaylist set UserDefine = """ & UserDefine.Replace("""", """""") & """ where Name = """ & txtPLSName.Text.Replace("""", """""") & """"
            End If

            ' Success is judged by the affected-row count, and insert and update both show the
            ' same "Add" message; an insert that OR IGNORE skips affects zero rows and reports the
            ' error message.
            updateExec = ExecuteNonQuery(Sql_insert, DB_Path)
            If updateExec > 0 Then
                MsgBox("Add dynamic playlist.", MsgBoxStyle.Information, "Info")
            Else
                MsgBox("No playlist added - error in SQL.", MsgBoxStyle.Critical, "Error")
            End If
        Else

            Dim SqlPlaylistExist As String
            SqlPlaylistExist = "Select * from customplaylist where name = '" & txtPLSName.Text.Replace("'", "''") & "'"
            Dim dtPlsExist As DataTable
            dtPlsExist = modSQL.GetDataTable(SqlPlaylistExist, DB_Path)

            Dim PlsName As String = txtPLSName.Text
            Dim Kind As String = "SQL"
            Dim SQL As String = txtSQL.Text
            Dim UserDefine As String = ""

            ' For an SQL playlist the query text goes into the third column and UserDefine stays
            ' empty.
            Dim Data As String = """" & Kind & """,""" & PlsName.Replace("""", """""") & """,""" & SQL.Replace("""", """""") & """,""" & UserDefine & """"

            Dim Sql_insert As String = ""
            Dim updateExec As Integer

            If Not Updating Then
                Sql_insert = "Insert OR IGNORE into CustomPlaylist values (" & Data & ")"
            Else
                ' Only UserSQL is rewritten here, so an existing row keeps its stored Kind and
                ' UserDefine.
                Sql_insert = "Update CustomPlaylist set UserSQL = """ & SQL.Replace("""", """""") & """ where name = """ & txtPLSName.Text.Replace("""", """""") & """"
            End If

            updateExec = ExecuteNonQuery(Sql_insert, DB_Path)

            If updateExec > 0 Then
                MsgBox("Add dynamic playlist.", MsgBoxStyle.Information, "Info")
            Else
                MsgBox("No playlist added - error in SQL.", MsgBoxStyle.Critical, "Error")
            End If


        End If

    End Sub

    ''' <summary>
    ''' A row whose field is empty is skipped; a row with a field needs both a condition and a
    ''' value. All five rows are checked, and one failing row is enough for False, e.g. Field2
    ''' "Genre" with Con2 "=" and Val2 empty. A form with every row empty passes.
    ''' </summary>
    Function ProofInput() As Boolean

        Dim wOK As Boolean = True

        If cmbField1.Text <> "" Then
            If cmbCon1.Text = "" Or cmbVal1.Text = "" Then
                wOK = False
            End If
        End If

        If cmbField2.Text <> "" Then
            If cmbCon2.Text = "" Or cmbVal2.Text = "" Then
                wOK = False
            End If
        End If

        If cmbField3.Text <> "" Then
            If cmbCon3.Text = "" Or cmbVal3.Text = "" Then
                wOK = False
            End If
        End If

        If cmbField4.Text <> "" Then
            If cmbCon4.Text = "" Or cmbVal4.Text = "" Then
                wOK = False
            End If
        End If

        If cmbField5.Text <> "" Then
            If cmbCon5.Text = "" Or cmbVal5.Text = "" Then
                wOK = False
            End If
        End If

        Return wOK

    End Function

    ''' <summary>
    ''' Adds column 1, the playlist name, of every stored row without clearing the list first, so it
    ''' is called once, from the form's Load event.
    ''' </summary>
    Sub LoadExistingToCombo()

        Dim DB_Path As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "PelraVexTranscoder")
        Dim dtExistingPLS As DataTable
        Dim dbCount As Integer
        Dim RowsCount
        Dim SQL As String = "Select * from customplaylist"

        dtExistingPLS = GetDataTable(SQL, DB_Path)
        RowsCount = dtExistingPLS.Rows.Count

        For dbCount = 0 To RowsCount - 1
            cmbExistingPLS.Items.Add(dtExistingPLS.Rows(dbCount).Item(1).ToString)
        Next


    End Sub

    Private Sub DynamicPlaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadExistingToCombo()
    End Sub

    Private Sub btnLoadPLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadPLS.Click

        If cmbExistingPLS.Text = "" Then
            MsgBox("Select a dynamic playlist first.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        ' The name is copied before the lookup, so it stays in the name box even when the row is
        ' not found and a later save targets that name.
        txtPLSName.Text = cmbExistingPLS.Text

        Dim DB_Path As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "PelraVexTranscoder")
        Dim dtLoad As DataTable

        ' This lookup uses a single-quoted literal with doubled single quotes, whereas the save
        ' path uses double quotes.
        Dim SQL As String = "Select * from customplaylist where name = '" & cmbExistingPLS.Text.Replace("'", "''") & "'"
        dtLoad = GetDataTable(SQL, DB_Path)

        If dtLoad.Rows.Count = 0 Then
            MsgBox("Dynamic playlist " & cmbExistingPLS.Text & " not found.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Dim arrSplit As Object()
        ' Kind selects which tab is restored; any value other than SQL or USER leaves both tabs
        ' unchanged.
        Dim Kind As String = dtLoad.Rows(0).Item(0).ToString

        If Kind = "SQL" Then

            ' Index 1 is the SQL tab, matching the Else branch of btnSave_Click.
            TabControl1.SelectedIndex = 1
            txtSQL.Text = dtLoad.Rows(0).Item(2).ToString

        ElseIf Kind = "USER" Then

            TabControl1.SelectedIndex = 0
            Dim UserDefine As String = dtLoad.Rows(0).Item(3).ToString
            ' A string built by btnSave_Click splits into fifteen elements, consecutive triples
            ' feeding rows 1 to 5, e.g. elements 3, 4, 5 fill row 2.
            arrSplit = UserDefine.Split(",")

            cmbField1.Text = arrSplit(0)
            cmbCon1.Text = arrSplit(1)
            cmbVal1.Text = arrSplit(2)

            cmbField2.Text = arrSplit(3)
            cmbCon2.Text = arrSplit(4)
            cmbVal2.Text = arrSplit(5)

            cmbField3.Text = arrSplit(6)
            cmbCon3.Text = arrSplit(7)
            cmbVal3.Text = arrSplit(8)

            cmbField4.Text = arrSplit(9)
            cmbCon4.Text = arrSplit(10)
            cmbVal4.Text = arrSplit(11)

            cmbField5.Text = arrSplit(12)
            cmbCon5.Text = arrSplit(13)
            cmbVal5.Text = arrSplit(14)

        End If


    End Sub

    ''' <summary>
    ''' Opens the help file in the help subfolder of the application directory by starting a process
    ''' on the file name; the Using block disposes the Process object right after starting it,
    ''' without waiting for it to exit.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        Using pc As New Process
            Dim wFile As String

            wFile = My.Application.Info.DirectoryPath + "\help\dpls.chm"

            pc.StartInfo.FileName = wFile
            pc.Start()
        End Using

    End Sub
End Class
