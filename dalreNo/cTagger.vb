' Holds one file's basic tag values in public fields and moves them between the file and those
' fields. readTag fills the fields from mFile and writeTag writes them back, so mFile must be set
' first. Both methods choose a back end by the lower-cased extension: GenericTag for a fixed list
' of formats and AudioGenie2 for every other extension. Values are kept as strings, and track and
' year are parsed to numbers only when written through GenericTag.
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Drawing

Public Class cTagger
    ''' <summary>
    ''' Path of the file both methods act on; an empty value makes either method return False
    ''' without touching the fields.
    ''' </summary>
    Public mFile As String

    'Basic Tags
    Public mTitle As String
    Public mAlbum As String
    Public mArtist As String
    Public mTrack As String
    Public mComment As String
    Public mYear As String
    Public mGenre As String
    Public miGenre As Integer
    Public mTrackCount As Integer
    Public imgCover As Image

    Public Function readTag() As Boolean
        If mFile = "" Then Return False

        Dim finfo As New FileInfo(mFile)
        Dim strex As String = LCase(finfo.Extension)

        ' writeTag uses the same extension list, so a format added in one method must be added in
        ' the other to keep reading and writing on the same back end.
        Select Case strex
            Case ".mp3", ".wv", ".mp4", ".m4a", ".wma", ".asf", ".ogg", ".wav", ".avi", ".flac", ".mpc", ".mpp"

                'Read tags the Lib way
                Dim objGTAg As New GenericTag(finfo.FullName)
                objGTAg.ReadFromTag()
                mTitle = objGTAg.Title
                ' Only the first performer and the first genre are kept; writeTag saves each as a
                ' one-item list, so extra values are lost on a read followed by a write.
                mArtist = objGTAg.FirstPerformer
                mAlbum = objGTAg.Album
                mTrack = objGTAg.Track
                ' TrackCount is read only on this path; the AudioGenie path sets it to 0.
                mTrackCount = objGTAg.TrackCount
                mGenre = objGTAg.FirstGenre
                mComment = objGTAg.Comment
                mYear = objGTAg.Year
                Return True
            Case Else
                'Read tags via AudioGenie
                Dim AG2 As New AudioGenie2
                Call AG2.DisablePopupKey("YOUR-AUDIOGENIE-KEY")
                Call AG2.AUDIOAnalyzeFile(mFile)
                mTitle = AG2.AUDIOTitle
                mArtist = AG2.AUDIOArtist
                mAlbum = AG2.AUDIOAlbum
                mTrack = AG2.AUDIOTrack
                mYear = AG2.AUDIOYear
                mGenre = AG2.AUDIOGenre
                mComment = AG2.AUDIOComment
                mTrackCount = 0
                Return True
        End Select
    End Function
    Public Function writeTag() As Boolean
        If mFile = "" Then Return False

        Try
            Dim finfo As New FileInfo(mFile)
            Dim strex As String = LCase(finfo.Extension)
            Select Case strex
                Case ".mp3", ".wv", ".mp4", ".m4a", ".wma", ".asf", ".ogg", ".wav", ".avi", ".flac", ".mpc", ".mpp"

                    'Write tags the Lib way
                    Dim lstartist As New List(Of String)
                    Dim lstGenre As New List(Of String)



                    Dim objGTAg As New GenericTag(finfo.FullName)
                    ' Reading first means that tag values this method does not assign keep what
                    ' was read when the tag is saved.
                    objGTAg.ReadFromTag()
                    objGTAg.Title = mTitle
                    objGTAg.Album = mAlbum
                    objGTAg.Comment = mComment
                    ' Val takes the leading number, so "2004" gives 2004, a track of "3/12" gives
                    ' 3, and an empty string gives 0.
                    objGTAg.Year = Val(mYear)
                    objGTAg.Track = Val(mTrack)

                    ' The same one-item list is assigned to both AlbumArtists and Performers, so
                    ' the album artist always becomes the track artist.
                    lstartist.Add(mArtist)
                    lstGenre.Add(mGenre)


                    objGTAg.AlbumArtists = lstartist
                    objGTAg.Genres = lstGenre
                    objGTAg.Performers = lstartist
                    objGTAg.TrackCount = mTrackCount

                    ' A failed save returns False.
                    Try
                        objGTAg.SaveToTag()
                    Catch ex As Exception
                        Return False
                    End Try
                    Return True
                Case Else
                    'Write tags via AudioGenie
                    Dim AG2 As New AudioGenie2
                    Call AG2.DisablePopupKey("YOUR-AUDIOGENIE-KEY")
                    ' TrackCount is not written on this route, so mTrackCount has no effect for
                    ' these formats.
                    Call AG2.AUDIOAnalyzeFile(mFile)

                    AG2.AUDIOArtist = mArtist
                    AG2.AUDIOGenre = mGenre
                    AG2.AUDIOAlbum = mAlbum
                    AG2.AUDIOTrack = mTrack
                    AG2.AUDIOYear = mYear
                    AG2.AUDIOComment = mComment
                    AG2.AUDIOTitle = mTitle

                    ' An exception here or anywhere above is caught by the outer Try and reported
                    ' as False.
                    Call AG2.AUDIOSaveChangesToFile(mFile)
                    Return True
            End Select
        Catch ex As Exception
            Return False
        End Try

    End Function
End Class
