''' <summary>
''' The one tag library (GenericTag, and the AudioGenie2 stand-in) on small files ffmpeg makes.
''' </summary>
Public Class TagTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own unique folder, holding the cover and the generated files.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "tagtests" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' The 32x16 cover is later checked by its width of 32.
        Using b As New Bitmap(32, 16)
            b.Save(Path.Combine(dir, "cover.png"), Imaging.ImageFormat.Png)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' One second of tone with some fields, and the front cover where ffmpeg can put one (not Ogg).
    ''' </summary>
    Private Function Make(ByVal ext As String) As String
        ' For formats other than Ogg, the png becomes a second input. Both streams are mapped, the
        ' image is copied as an attached picture, and it is tagged as a front cover. Ogg gets no
        ' cover, so no front picture is expected there.
        Dim cover = If(ext = "ogg", "", "-i cover.png -map 0 -map 1 -c:v copy -disposition:v attached_pic -metadata:s:v comment=""Cover (front)"" ")
        Dim args = "-v error -f lavfi -i sine=duration=1 " & cover & "-metadata title=T -metadata artist=A -metadata album=Al " &
            "-metadata genre=Rock -metadata track=3/12 -metadata date=2001 -metadata AlbumReview=Great x." & ext
        ' WorkingDirectory makes the relative cover.png and x.ext resolve inside the test folder.
        Process.Start(New ProcessStartInfo("ffmpeg", args) With {.WorkingDirectory = dir, .UseShellExecute = False}).WaitForExit()
        Return Path.Combine(dir, "x." & ext)
    End Function

    <Theory>
    <InlineData("mp3", TagLib.TagTypes.Id3v2)>
    <InlineData("flac", TagLib.TagTypes.Xiph)>
    <InlineData("ogg", TagLib.TagTypes.Xiph)>
    Public Sub ReadFromTagReadsFieldsPicturesAndProperties(ByVal ext As String, ByVal type As TagLib.TagTypes)
        Dim t As New GenericTag(Make(ext))
        t.ReadFromTag()
        Assert.Equal({"T", "A", "Al", "Rock", "Great"}, {t.Title, t.FirstPerformer, t.Album, t.FirstGenre, t.AlbumReview})
        ' "track=3/12" fills both the track number, 3, and the track count, 12.
        Assert.Equal({3, 12, 2001}, {t.Track, t.TrackCount, t.Year})
        Assert.False(t.IsEmpty)
        Assert.True(TagLibHelper.ContainsTagType(t.TagTypes, type))
        Assert.Equal({44100, 1}, {t.Properties.AudioSampleRate, t.Properties.AudioChannels})
        ' The duration must fall between 0.9 and 1.5 seconds around the one second of tone.
        Assert.InRange(t.Properties.Duration.TotalSeconds, 0.9, 1.5)
        Assert.True(t.Properties.AudioBitrate > 0 AndAlso t.Properties.Description <> "")
        If ext <> "ogg" Then
            Assert.Equal(PictureType.COVER_FRONT, t.Pictures.Single.Type)
            Assert.Equal(32, t.Pictures.Single.Image.Width)
        End If
    End Sub

    <Theory>
    <InlineData("mp3")>
    <InlineData("flac")>
    <InlineData("ogg")>
    Public Sub SaveToTagWritesWhatReadFromTagReadsBack(ByVal ext As String)
        Dim file = Make(ext)
        Dim t As New GenericTag(file)
        t.ReadFromTag()
        ' Every text and number field but Album gets a value of its own; Album is left alone.
        Dim fields = GetType(GenericTag).GetProperties.Where(Function(p) p.CanWrite AndAlso p.Name <> "Album" AndAlso p.Name <> "PlayCount" AndAlso
            (p.PropertyType Is GetType(String) OrElse p.PropertyType Is GetType(Integer))).ToList
        For i = 0 To fields.Count - 1
            fields(i).SetValue(t, If(fields(i).PropertyType Is GetType(String), CObj(fields(i).Name & i), CObj(2000 + i)))
        Next
        t.Performers = New List(Of String) From {"P1", "P2"}
        t.Genres = New List(Of String) From {"G"}
        t.IsCompilation = True
        t.Pictures.Add(New TagPicture("back", New Bitmap(20, 20), "image/png", PictureType.COVER_BACK))
        t.Popularimeter.Add(New Popularimeter(7, 196, "me"))
        t.SaveToTag()

        Dim r As New GenericTag(file)
        r.ReadFromTag()
        For Each p In fields
            ' Every chosen field must read back equal to what was set before saving.
            Assert.Equal(p.GetValue(t), p.GetValue(r))
        Next
        Assert.Equal({"P1", "P2"}, r.Performers)
        Assert.Equal({"G"}, r.Genres)
        Assert.True(r.IsCompilation)
        ' Album was never set, so it must keep the value ffmpeg wrote.
        Assert.Equal("Al", r.Album)
        Assert.Equal(20, r.GetPicture(PictureType.COVER_BACK).Image.Width)
        Assert.Equal("back", r.GetPicture(PictureType.COVER_BACK).Description)
        ' The front cover ffmpeg added survives the save in mp3 and flac. The Ogg file never had
        ' one.
        Assert.Equal(ext <> "ogg", r.GetPicture(PictureType.COVER_FRONT) IsNot Nothing)
        ' The play count, rating and user are checked only for mp3.
        If ext = "mp3" Then
            Dim pop = r.Popularimeter.Single
            Assert.Equal({7UL, 196UL}, {pop.PlayCount, CULng(pop.Rating)})
            Assert.Equal("me", pop.User)
        End If
    End Sub

    <Fact>
    Public Sub NoMediaFileReadsAsEmptyTagAndIsLeftAsItIsOnSaveAMissingFileThrows()
        ' Neither file holds media, including the one that carries an mp3 name.
        For Each name In {"notes.txt", "noise.mp3"}
            Dim file = Path.Combine(dir, name)
            IO.File.WriteAllText(file, "no media here")
            Dim t As New GenericTag(file)
            t.ReadFromTag()
            Assert.True(t.IsEmpty)
            Assert.Equal("", t.Title)
            Assert.Empty(t.Performers)
            Assert.Null(t.Properties)
            t.SaveToTag()
            ' Saving a tag to a file that is not media must leave its content untouched.
            Assert.Equal("no media here", IO.File.ReadAllText(file))
        Next
        ' A missing file must throw an IOException or a subclass of it, either in the constructor
        ' or in SaveToTag.
        Assert.ThrowsAny(Of IOException)(Sub() Call New GenericTag(Path.Combine(dir, "gone.mp3")).SaveToTag())
    End Sub

    <Fact>
    Public Sub AudioGenieReadsFieldsAndSavesFrontCover()
        Dim file = Make("mp3")
        Dim ag As New AudioGenie2
        ag.DisablePopupKey("KEY")
        ag.AUDIOAnalyzeFile(file)
        ' The track reads as "3", without the count of 12.
        Assert.Equal({"T", "A", "Al", "3", "2001", "Rock"}, {ag.AUDIOTitle, ag.AUDIOArtist, ag.AUDIOAlbum, ag.AUDIOTrack, ag.AUDIOYear, ag.AUDIOGenre})
        ag.AUDIOTitle = "T2"
        ag.ID3V2SetPicture(Path.Combine(dir, "cover.png"), "by test", 1, PictureType.COVER_FRONT, 0)
        ag.ID3V2SaveChangesToFile(file)
        ag.AUDIOSaveChangesToFile(file)

        ' TagLib reads the file directly here, independent of GenericTag, to check what was saved.
        Dim tag = TagLib.File.Create(file).Tag
        Assert.Equal({"T2", "A"}, {tag.Title, tag.FirstPerformer})
        ' The track count of 12 must survive the save even though it was not read into the track
        ' field.
        Assert.Equal(12UI, tag.TrackCount)
        Assert.Equal("by test", tag.Pictures.Single.Description)
        Assert.Equal(TagLib.PictureType.FrontCover, tag.Pictures.Single.Type)
    End Sub

End Class
