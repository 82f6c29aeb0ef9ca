' Stand-in for the last.fm service behind LastFmLib (see LastFmLib.vb), on this machine only: the data
' file LastFm/LastFm.xml in the program folder (artists, albums, tracks, users, groups); the store
' LastFmLibNet/store.xml in the user's application data folder, keeping what is sent (session grants,
' scrobbles, now playing, loves, playlist adds); and a small web server on localhost (a free port)
' for the entries' pages and the radio's tracks, which are files on this machine named in the data file.
Imports System.Net

Namespace LastFmLib

    Friend NotInheritable Class LocalData
        Friend Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(LocalData).Assembly.Location), "LastFm")

        Friend Shared Function Root() As XElement
            Return XDocument.Load(IO.Path.Combine(Folder, "LastFm.xml")).Root
        End Function

        Friend Shared Function Named(ByVal list As IEnumerable(Of XElement), ByVal name As String) As XElement
            Return list.FirstOrDefault(Function(e) String.Equals(e.@Name, name, StringComparison.CurrentCultureIgnoreCase))
        End Function

        Friend Shared Function Artist(ByVal name As String) As XElement
            Return Named(Root.<Artist>, name)
        End Function

        Friend Shared Function Album(ByVal artistName As String, ByVal name As String) As XElement
            Dim a As XElement = Artist(artistName)
            Return If(a Is Nothing, Nothing, Named(a.<Album>, name))
        End Function

        ''' <summary>The track of the artist's albums with this title.</summary>
        Friend Shared Function Track(ByVal artistName As String, ByVal title As String) As XElement
            Dim a As XElement = Artist(artistName)
            Return If(a Is Nothing, Nothing, a...<Track>.FirstOrDefault(Function(e) String.Equals(e.Value, title, StringComparison.CurrentCultureIgnoreCase)))
        End Function

        ''' <summary>A file named in the data file, as an address; names are relative to its folder.</summary>
        Friend Shared Function Address(ByVal file As String) As Uri
            Return If(String.IsNullOrEmpty(file), Nothing, New Uri(New Uri(Folder & IO.Path.DirectorySeparatorChar), file))
        End Function

        Friend Shared Function ArtistEntry(ByVal name As String) As API20.Types.ArtistInfo
            Dim a As XElement = Artist(name)
            Dim picture As Uri = If(a Is Nothing, Nothing, Address(a.@Picture))
            Return New API20.Types.ArtistInfo With {.Name = If(a?.@Name, name), .Summary = If(a?.<Wiki>.Value, ""), .Url = Site.Page("music", name), .ImageSmall = picture, .ImageLarge = picture}
        End Function

        ''' <summary>An album of the data file or the store; the data file gives its cover.</summary>
        Friend Shared Function AlbumEntry(ByVal artistName As String, ByVal name As String) As API20.Types.AlbumInfo
            Dim cover As Uri = Address(Album(artistName, name)?.@Cover)
            Return New API20.Types.AlbumInfo With {.Name = name, .AlbumName = name, .Url = Site.Page("music", artistName, name), .ImageSmall = cover, .ImageLarge = cover}
        End Function

        ''' <summary>A track with the cover of its album as its image.</summary>
        Friend Shared Function TrackEntry(Of T As {API20.Types.Track, New})(ByVal artistName As String, ByVal title As String, ByVal albumName As String, Optional ByVal plays As Integer = 0) As T
            Dim cover As Uri = Address(Album(artistName, albumName)?.@Cover)
            Return New T With {.Name = title, .Title = title, .Album = albumName, .Artist = ArtistEntry(artistName), .PlayCount = plays, .Url = Site.Page("music", artistName, "_", title), .ImageSmall = cover, .ImageLarge = cover}
        End Function

        Friend Shared Function UserEntry(Of T As {API20.Types.Entry, New})(ByVal name As String) As T
            Dim picture As Uri = Address(Named(Root.<User>, name)?.@Picture)
            Return New T With {.Name = name, .Url = Site.Page("user", name), .ImageSmall = picture, .ImageLarge = picture}
        End Function

        ''' <summary>The tracks of the data file that have a file, of these artists, as a radio plays them.</summary>
        Friend Shared Function RadioTracks(ByVal artists As IEnumerable(Of String)) As List(Of TypeClasses.TrackInfo)
            Dim list As New List(Of TypeClasses.TrackInfo)
            For Each name In artists.Distinct(StringComparer.CurrentCultureIgnoreCase)
                Dim a As XElement = Artist(name)
                If a Is Nothing Then Continue For
                For Each t In a...<Track>.Where(Function(e) e.@File <> "")
                    Dim info As New TypeClasses.TrackInfo With {.ArtistName = a.@Name, .Title = t.Value, .Album = t.Parent.@Name,
                        .TrackNumber = CStr(t.ElementsBeforeSelf("Track").Count + 1), .PlayCount = CInt(Val(t.Parent.@PlayCount))}
                    info.DownloadUriStrings.Add(Site.Page("radio", a.@Name, t.Value).ToString)
                    list.Add(info)
                Next
            Next
            Return list
        End Function

        ''' <summary>The similar artists of these artists.</summary>
        Friend Shared Function Similar(ByVal artists As IEnumerable(Of String)) As IEnumerable(Of String)
            Return artists.SelectMany(Function(n) If(Artist(n)?.<Similar>.Select(Function(e) e.Value), Enumerable.Empty(Of String)))
        End Function
    End Class

    ''' <summary>What the service was sent, kept in one XML file: an element for each thing kept.</summary>
    Friend NotInheritable Class Store
        Friend Shared ReadOnly File As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "LastFmLibNet", "store.xml")
        Private Shared ReadOnly Gate As New Object

        Private Shared Function Load() As XElement
            Return If(IO.File.Exists(File), XElement.Load(File), New XElement("Store"))
        End Function

        Friend Shared Function Kept(ByVal kind As String) As List(Of XElement)
            SyncLock Gate
                Return Load().Elements(kind).ToList()
            End SyncLock
        End Function

        ''' <summary>Removes what matches (if anything) and adds item (if any).</summary>
        Friend Shared Sub Change(ByVal kind As String, ByVal remove As Func(Of XElement, Boolean), ByVal item As XElement)
            SyncLock Gate
                Dim root As XElement = Load()
                root.Elements(kind).Where(remove).Remove()
                If item IsNot Nothing Then root.Add(item)
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(File))
                ' Written beside it and moved into place, so that no reader sees a half-written store.
                root.Save(File & ".part")
                If IO.File.Exists(File) Then IO.File.Replace(File & ".part", File, Nothing) Else IO.File.Move(File & ".part", File)
            End SyncLock
        End Sub

        Friend Shared Sub Keep(ByVal item As XElement)
            Change(item.Name.LocalName, Function(e) False, item)
        End Sub

        ''' <summary>A track as kept; an album not sent is the one of the data file holding the title.</summary>
        Friend Shared Function Track(ByVal kind As String, ByVal user As String, ByVal t As TypeClasses.TrackInfo) As XElement
            Dim album As String = If(t.Album <> "", t.Album, If(LocalData.Track(t.ArtistName, t.Title)?.Parent.@Name, ""))
            Return New XElement(kind, New XAttribute("User", If(user, "")), New XAttribute("Artist", If(t.ArtistName, "")), New XAttribute("Title", If(t.Title, "")),
                New XAttribute("Album", album), New XAttribute("File", If(t.FileName, "")), New XAttribute("Time", If(t.TimeStamp > 0, t.TimeStamp, DateTimeOffset.UtcNow.ToUnixTimeSeconds())))
        End Function

        ''' <summary>The user's scrobbles, the newest first.</summary>
        Friend Shared Function Scrobbles(ByVal user As String) As IEnumerable(Of XElement)
            Return Kept("Scrobble").Where(Function(e) String.Equals(e.@User, user, StringComparison.CurrentCultureIgnoreCase)).OrderByDescending(Function(e) CLng(e.@Time))
        End Function
    End Class

    ''' <summary>
    ''' The service's web site on this machine: /radio/Artist/Title gives the file of that radio track;
    ''' any other address a page naming its entry (with the biography for /music/Artist).
    ''' </summary>
    Friend NotInheritable Class Site
        Private Shared root As String

        Friend Shared Function Page(ByVal ParamArray path() As String) As Uri
            SyncLock GetType(Site)
                If root Is Nothing Then root = Start()
            End SyncLock
            Return New Uri(root & String.Join("/", path.Select(Function(p) Uri.EscapeDataString(If(p, "")))))
        End Function

        Private Shared Function Start() As String
            Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Dim address As String = "http://localhost:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
            probe.Stop()
            Dim listener As New HttpListener
            listener.Prefixes.Add(address)
            listener.Start()
            Call New Threading.Thread(Sub() Serve(listener)) With {.IsBackground = True}.Start()
            Return address
        End Function

        Private Shared Sub Serve(ByVal listener As HttpListener)
            Do
                Dim c As HttpListenerContext = listener.GetContext()
                Dim body() As Byte = Nothing
                Try
                    Dim path() As String = c.Request.Url.AbsolutePath.Trim("/"c).Split("/"c).Select(AddressOf Uri.UnescapeDataString).ToArray()
                    If path(0) = "radio" Then
                        body = IO.File.ReadAllBytes(IO.Path.Combine(LocalData.Folder, LocalData.Track(path(1), path(2)).@File))
                        c.Response.ContentType = "audio/mpeg"
                    Else
                        Dim wiki As String = If(path(0) = "music" AndAlso path.Length = 2, LocalData.Artist(path(1))?.<Wiki>.Value, "")
                        body = Text.Encoding.UTF8.GetBytes(<html><body><h1><%= String.Join(" - ", path.Skip(1)) %></h1><p><%= If(wiki, "") %></p></body></html>.ToString())
                        c.Response.ContentType = "text/html; charset=utf-8"
                    End If
                Catch ex As Exception
                    c.Response.StatusCode = 404
                End Try
                Try
                    If body IsNot Nothing Then c.Response.OutputStream.Write(body, 0, body.Length)
                    c.Response.Close()
                Catch ex As Exception ' the reader went away
                End Try
            Loop
        End Sub
    End Class

End Namespace
