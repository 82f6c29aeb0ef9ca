Imports System.Data.SQLite
Module modSQL

    ''' <summary>
    ''' The database is always the file mygxdb.s3db inside dbPath; the folder is made when missing.
    ''' </summary>
    Private Function ConString(ByVal dbPath As String) As String
        IO.Directory.CreateDirectory(dbPath)
        Return "Data Source=" & IO.Path.Combine(dbPath, "mygxdb.s3db")
    End Function

    ''' <summary>
    ''' Makes the Player's tables when they are missing: files (one row per file, in the column
    ''' order of the Player's INSERT), Playlist (the files of the playlist) and CustomPlaylist
    ''' (Kind, Name, UserSQL, UserDefine).
    ''' </summary>
    Private Sub MakeTables(ByVal mConnection As SQLiteConnection)
        Dim mCommand As New SQLiteCommand(mConnection)
        mCommand.CommandText = "Create table if not exists files (FullName text primary key, ShortName text, Path text, " & _
            "Size integer, Title text, Artist text, Album text, Track integer, Year integer, Genre text, Comment text, " & _
            "Rating integer, PlayCount integer, Mood integer, Duration integer, LastPlayed text, AddToDB text, " & _
            "SampleRate integer, Bitrate integer, DB text, Extra2 text, AudioType text);" & _
            "Create table if not exists Playlist (FullName text primary key);" & _
            "Create table if not exists CustomPlaylist (Kind text, Name text primary key, UserSQL text, UserDefine text)"
        mCommand.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Runs an SQL statment and returns the outcome in a DataTable
    ''' </summary>
    Public Function GetDataTable(ByVal sql As String, ByVal dbPath As String) As DataTable
        Dim mConnection As SQLiteConnection
        Dim dt As New DataTable
        mConnection = New SQLiteConnection(ConString(dbPath))
        Try
            mConnection.Open()
            MakeTables(mConnection)
            Dim mCommand As New SQLiteCommand(mConnection)
            mCommand.CommandText = sql
            Dim reader As SQLiteDataReader = mCommand.ExecuteReader()
            dt.Load(reader)
            reader.Close()
            mConnection.Close()
        Catch
            ' Any error returns the table as loaded so far, often empty, so a failed query looks
            ' like one with no rows.
            If mConnection.State = ConnectionState.Open Then
                mConnection.Close()
            End If
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Runs a command on the DB
    ''' </summary>
    ''' <param name="sql">SQL command to be run</param>
    ''' <param name="values">the values of its parameters @0, @1 ...</param>
    ''' <returns>Returns the numbers of rows affected</returns>
    Function ExecuteNonQuery(ByVal sql As String, ByVal dbPath As String, ByVal ParamArray values() As Object) As Integer

        Dim mConnection As SQLiteConnection
        mConnection = New SQLiteConnection(ConString(dbPath))
        ' Nothing here is caught; open and SQL errors reach the caller.
        mConnection.Open()
        MakeTables(mConnection)
        Dim mCommand As New SQLiteCommand(mConnection)
        mCommand.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            mCommand.Parameters.AddWithValue("@" & i, values(i))
        Next
        Dim RowsAffected As Integer = mCommand.ExecuteNonQuery()
        mConnection.Close()
        Return RowsAffected
    End Function
    ''' <summary>
    ''' Runs a query on the DB
    ''' </summary>
    Function ExecuteScalar(ByVal sql As String, ByVal dbPath As String) As String
        Dim mConnection As New SQLiteConnection(ConString(dbPath))
        ' Open is outside the Try, so a failure to open throws; only command errors are caught.
        mConnection.Open()
        MakeTables(mConnection)
        Try
            Dim mCommand As New SQLiteCommand(mConnection)
            mCommand.CommandText = sql
            Dim returnValue As Object = mCommand.ExecuteScalar()
            mConnection.Close()

            ' A NULL value comes back as DBNull, not Nothing, and gives an empty string; Nothing
            ' means no row or an error.
            If Not returnValue Is Nothing Then
                'executes fine
                Return returnValue.ToString
            Else
                Return Nothing
            End If
        Catch ex As Exception
            'bad SQL
            If mConnection.State = ConnectionState.Open Then
                mConnection.Close()
            End If
            Return Nothing
        End Try

    End Function

    Public sFileName As String
    Public sArtist As String
    Public sAlbum As String
    Public sTitle As String
    Public mF() As mFields
    Public Structure mFields
        Dim Filename As String
        Dim ShortName As String
        Dim Path As String
        Dim Size As Long
        Dim Title As String
        Dim Artist As String
        Dim Album As String
        Dim Track As String
        Dim Genre As String
        Dim Comment As String
        Dim Rating As Long
        Dim Mood As Long
        Dim Playcount As Long
    End Structure

End Module
