' Fills a dialog with Last.fm details for the artist and album in sArtist and sAlbum when it
' loads. The load handler runs an artist request, then an album request, checking each for success
' before copying its fields into the text boxes, list view and pictures. The album page address is
' kept in the link label's Tag, where the click handler reads it to open it.
Imports LastFmLib.WebRequests
Public Class frmLastFM

    Private Sub frmLastFM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor stays up across both blocking requests and is reset at the end of this
        ' handler.
        Me.Cursor = Cursors.WaitCursor

        Dim artistRequest As ArtistMetadataRequest
        Dim albumRequest As AlbumMetaDataRequest

        Dim strSimilarArtists As String = ""

        artistRequest = New ArtistMetadataRequest(sArtist)
        artistRequest.Start()

        If artistRequest.succeeded Then
            Dim str As String = ""

            ' Every name is followed by a space, so two names "A" and "B" give "A B " with a
            ' trailing space.
            For Each str In artistRequest.Metadata.similarArtists
                strSimilarArtists = strSimilarArtists & str & " "
            Next
            txtSimilarArtist.Text = "Similar Artists : " & strSimilarArtists

            ' A picture that fails to load is ignored, leaving that box empty while the rest of
            ' the form still fills.
            Try
                Dim url As String = artistRequest.Metadata.artistPicUrl.ToString()
                picArtist.Load(url)
            Catch exp As Exception
            End Try
            txtArtistInfo.Text = artistRequest.Metadata.Wiki.ToString()
        Else
            txtSimilarArtist.Text = "Request failed: " & artistRequest.errorMessage
        End If

        ' The same string is reused as scratch text for each album list row.
        strSimilarArtists = ""
        albumRequest = New AlbumMetaDataRequest(sArtist, sAlbum)
        albumRequest.Start()
        If albumRequest.succeeded Then

            strSimilarArtists = "Release Date : " & albumRequest.releaseDate
            lvAlbumInfo.Items.Add(strSimilarArtists)
            strSimilarArtists = "Tracks : " & albumRequest.Tracks.Count
            lvAlbumInfo.Items.Add(strSimilarArtists)
            strSimilarArtists = "Playcount on last.fm : " & albumRequest.PlayCount.ToString
            lvAlbumInfo.Items.Add(strSimilarArtists)
            Try
                Dim url As String = albumRequest.CoverMedium.ToString()
                picAlbum.Load(url)
            Catch exp As Exception
            End Try
            strSimilarArtists = "MusicBrainz-ID : " & albumRequest.mbId.ToString
            lvAlbumInfo.Items.Add(strSimilarArtists)
            ' The Tag is written only when the album request succeeds.
            lnkURL.Tag = albumRequest.Url

        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lnkURL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkURL.LinkClicked
        Try
            ' Passing the address to Process.Start hands it to the system's default handler, and
            ' any failure is ignored.
            Process.Start(lnkURL.Tag.ToString)
        Catch exp As Exception
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
