Imports System.Data.SQLite

''' <summary>
''' Adds one file's row to the files table of the database in dbPath, with the columns of the add
''' files button: its place, size and tags, no rating, play count or mood yet, added and played
''' today. A file already there is left as it is.
''' </summary>
Public Class cAddFileToDB
    Public dbPath As String

    Public Sub AddFileToDB(ByVal fi As IO.FileInfo)
        Dim ra As New GenericTag(fi.FullName)
        ra.ReadFromTag()
        Dim today As String = Format(Now, "yyyy-MM-dd")
        Dim values() As Object = {fi.FullName, fi.Name, fi.DirectoryName, fi.Length, ra.Title, ra.FirstPerformer, ra.Album, _
            Val(ra.Track), Val(ra.Year), ra.FirstGenre, ra.Comment, 0, 0, 0, CInt(ra.Properties.Duration.TotalSeconds), _
            today, today, ra.Properties.AudioSampleRate, ra.Properties.AudioBitrate, " ", " ", ra.Properties.Description}
        GetDataTable("Select count(*) from files", dbPath) ' modSQL makes the tables when missing
        Using mConnection As New SQLiteConnection("Data Source=" & IO.Path.Combine(dbPath, "mygxdb.s3db"))
            mConnection.Open()
            Dim mCommand As New SQLiteCommand(mConnection)
            mCommand.CommandText = "Insert OR IGNORE into files values (@" & String.Join(",@", Enumerable.Range(0, values.Length)) & ")"
            For i As Integer = 0 To values.Length - 1
                mCommand.Parameters.AddWithValue("@" & i, values(i))
            Next
            mCommand.ExecuteNonQuery()
        End Using
    End Sub
End Class
