Imports TagLib
Imports System.Drawing.Imaging

''' <summary>
''' GenericTag's access to TagLib: named texts in the Id3v2, Ape, Apple, Asf and Xiph tags, the
''' Id3v2 popularimeters, and pictures turned into images and back. A Set with "" removes the text.
''' </summary>
Public Class TagLibHelper

    Public Shared Function ContainsTagType(ByVal types As TagTypes, ByVal t As TagTypes) As Boolean
        Return (types And t) = t
    End Function

    ''' <summary>
    ''' The image keeps its own format where there is an encoder for it; others become PNG.
    ''' </summary>
    Public Shared Function ImageToPicture(ByVal img As System.Drawing.Image) As IPicture
        Dim fmt As ImageFormat = img.RawFormat
        If Not ImageCodecInfo.GetImageEncoders.Any(Function(c) c.FormatID = fmt.Guid) Then fmt = ImageFormat.Png
        Using ms As New IO.MemoryStream
            img.Save(ms, fmt)
            Return New Picture(New ByteVector(ms.ToArray))
        End Using
    End Function

    ''' <summary>
    ''' Nothing where the picture data is no image.
    ''' </summary>
    Public Shared Function PictureToImage(ByVal pic As IPicture) As System.Drawing.Image
        Try
            Return System.Drawing.Image.FromStream(New IO.MemoryStream(pic.Data.Data))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A user-defined text in the first of the file's Id3v2, Ape, Apple, Asf or Xiph tags, the
    ''' order SaveToTag uses.
    ''' </summary>
    Public Shared Sub SetTagText(ByVal f As File, ByVal name As String, ByVal text As String)
        If ContainsTagType(f.TagTypes, TagTypes.Id3v2) Then
            SetId3V2UserFrameText(f, name, text)
        ElseIf ContainsTagType(f.TagTypes, TagTypes.Ape) Then
            SetApeFrameText(f, name, text)
        ElseIf ContainsTagType(f.TagTypes, TagTypes.Apple) Then
            SetAppleFrameText(f, name, text)
        ElseIf ContainsTagType(f.TagTypes, TagTypes.Asf) Then
            SetAsfFrameText(f, name, text)
        ElseIf ContainsTagType(f.TagTypes, TagTypes.Xiph) Then
            SetOggFrameText(f, name, text)
        End If
    End Sub

    Public Shared Function GetTagText(ByVal f As File, ByVal name As String) As String
        If ContainsTagType(f.TagTypes, TagTypes.Id3v2) Then Return GetId3V2UserFrameText(f, name)
        If ContainsTagType(f.TagTypes, TagTypes.Ape) Then Return GetApeFrameText(f, name)
        If ContainsTagType(f.TagTypes, TagTypes.Apple) Then Return GetAppleFrameText(f, name)
        If ContainsTagType(f.TagTypes, TagTypes.Asf) Then Return GetAsfFrameText(f, name)
        If ContainsTagType(f.TagTypes, TagTypes.Xiph) Then Return GetOggFrameText(f, name)
        Return ""
    End Function

    Private Shared Function TagOf(Of T As Tag)(ByVal f As File, ByVal type As TagTypes) As T
        Return CType(f.GetTag(type, True), T)
    End Function

    Public Shared Sub SetId3V2TextFrameText(ByVal f As File, ByVal frameId As String, ByVal text As String)
        TagOf(Of Id3v2.Tag)(f, TagTypes.Id3v2).SetTextFrame(frameId, text)
    End Sub

    Public Shared Function GetId3V2TextFrameText(ByVal f As File, ByVal frameId As String) As String
        Return If(TagOf(Of Id3v2.Tag)(f, TagTypes.Id3v2).GetTextAsString(frameId), "")
    End Function

    ''' <summary>
    ''' A PRIV frame of that owner holding the text as UTF-16 with a closing zero.
    ''' </summary>
    Public Shared Sub SetId3V2PrivateFrameText(ByVal f As File, ByVal owner As String, ByVal text As String)
        Dim t As Id3v2.Tag = TagOf(Of Id3v2.Tag)(f, TagTypes.Id3v2)
        Dim p As Id3v2.PrivateFrame = Id3v2.PrivateFrame.Get(t, owner, True)
        If text = "" Then t.RemoveFrame(p) Else p.PrivateData = ByteVector.FromString(text & vbNullChar, StringType.UTF16LE)
    End Sub

    Public Shared Sub SetId3V2UserFrameText(ByVal f As File, ByVal description As String, ByVal text As String)
        TagOf(Of Id3v2.Tag)(f, TagTypes.Id3v2).SetUserTextAsString(description, text)
    End Sub

    Public Shared Function GetId3V2UserFrameText(ByVal f As File, ByVal description As String) As String
        Dim u As Id3v2.UserTextInformationFrame = Id3v2.UserTextInformationFrame.Get(TagOf(Of Id3v2.Tag)(f, TagTypes.Id3v2), description, False)
        Return If(u Is Nothing, "", String.Join("; ", u.Text))
    End Function

    ''' <summary>
    ''' The POPM frames become the list, one per user; SaveToTag writes the list back in their place.
    ''' </summary>
    Public Shared Sub SetId3V2Popularimeter(ByVal f As File, ByVal list As List(Of Popularimeter))
        Dim t As Id3v2.Tag = TagOf(Of Id3v2.Tag)(f, TagTypes.Id3v2)
        t.RemoveFrames("POPM")
        For Each p As Popularimeter In list
            Dim pf As Id3v2.PopularimeterFrame = Id3v2.PopularimeterFrame.Get(t, p.User, True)
            pf.Rating = p.Rating
            pf.PlayCount = p.PlayCount
        Next
    End Sub

    Public Shared Function GetId3V2Popularimeter(ByVal f As File) As List(Of Popularimeter)
        Return TagOf(Of Id3v2.Tag)(f, TagTypes.Id3v2).GetFrames(Of Id3v2.PopularimeterFrame)().Select(Function(pf) New Popularimeter(pf.PlayCount, pf.Rating, pf.User)).ToList
    End Function

    Public Shared Sub SetApeFrameText(ByVal f As File, ByVal key As String, ByVal text As String)
        TagOf(Of Ape.Tag)(f, TagTypes.Ape).SetValue(key, text)
    End Sub

    Public Shared Function GetApeFrameText(ByVal f As File, ByVal key As String) As String
        Dim i As Ape.Item = TagOf(Of Ape.Tag)(f, TagTypes.Ape).GetItem(key)
        Return If(i Is Nothing, "", i.ToString)
    End Function

    ''' <summary>
    ''' A "----" box of mean com.apple.iTunes with that name.
    ''' </summary>
    Public Shared Sub SetAppleFrameText(ByVal f As File, ByVal name As String, ByVal text As String)
        TagOf(Of Mpeg4.AppleTag)(f, TagTypes.Apple).SetDashBox("com.apple.iTunes", name, text)
    End Sub

    Public Shared Function GetAppleFrameText(ByVal f As File, ByVal name As String) As String
        Return If(TagOf(Of Mpeg4.AppleTag)(f, TagTypes.Apple).GetDashBox("com.apple.iTunes", name), "")
    End Function

    Public Shared Sub SetAsfFrameText(ByVal f As File, ByVal name As String, ByVal text As String)
        TagOf(Of Asf.Tag)(f, TagTypes.Asf).SetDescriptorString(text, name)
    End Sub

    Public Shared Function GetAsfFrameText(ByVal f As File, ByVal name As String) As String
        Return If(TagOf(Of Asf.Tag)(f, TagTypes.Asf).GetDescriptorString(name), "")
    End Function

    Public Shared Sub SetOggFrameText(ByVal f As File, ByVal key As String, ByVal text As String)
        TagOf(Of Ogg.XiphComment)(f, TagTypes.Xiph).SetField(key, text)
    End Sub

    Public Shared Function GetOggFrameText(ByVal f As File, ByVal key As String) As String
        Return If(TagOf(Of Ogg.XiphComment)(f, TagTypes.Xiph).GetFirstField(key), "")
    End Function

End Class
