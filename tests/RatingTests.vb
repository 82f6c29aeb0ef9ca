''' <summary>
''' The rating bars (gxRating) as the Player's grid rows host them.
''' </summary>
Public Class RatingTests

    ' A bar drawn as on screen and clicked through its own mouse handling.
    Private Class Bar
        Inherits gxRating.Rating

        ''' <summary>
        ''' The bar is rendered to a bitmap, and the centre of one star is sampled, taking each star
        ''' as a square Height wide laid from the left. With Height 16, star 3 is sampled at x =
        ''' 2·16+8 = 40 and y = 8.
        ''' </summary>
        Function Shown(ByVal star As Integer) As Color
            Using b As New Bitmap(Width, Height)
                DrawToBitmap(b, New Rectangle(0, 0, Width, Height))
                Return b.GetPixel((star - 1) * Height + Height \ 2, Height \ 2)
            End Using
        End Function

        Sub ClickStar(ByVal star As Integer)
            ' The click lands 2 px inside the star's left edge. With Height 16, star 4 is clicked
            ' at x = 50, y = 2.
            OnMouseClick(New MouseEventArgs(MouseButtons.Left, 1, (star - 1) * Height + 2, 2, 0))
        End Sub
    End Class

    Private Shared Function Picture(ByVal name As String) As Color
        ' The method reads pixel (2,2) of the named image embedded in the gxRating assembly. The
        ' color comparisons rely on that pixel differing between the lit and unlit images.
        Dim rm As New Resources.ResourceManager("gxRating.Resources", GetType(gxRating.Rating).Assembly)
        Return CType(rm.GetObject(name), Bitmap).GetPixel(2, 2)
    End Function

    <Fact>
    Public Sub SetValueLightsThatManyStars()
        Using bar As New Bar
            ' A Long value of 3 lights stars 1 to 3 and leaves stars 4 and 5 grey.
            bar.SetValue(3L)
            Assert.Equal({"bYellow", "bYellow", "bYellow", "bGrey", "bGrey"}.Select(AddressOf Picture),
                         Enumerable.Range(1, 5).Select(AddressOf bar.Shown))
            ' DBNull must clear the bar, so even the first star is grey.
            bar.SetValue(DBNull.Value)
            Assert.Equal(Picture("bGrey"), bar.Shown(1))
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnStarRaisesNewValueWithTag()
        Using bar As New Bar With {.mTag = "/music/a.mp3"}
            Dim got As String = Nothing
            ' The handler joins the new value and the bar's mTag with a space.
            AddHandler bar.NewValue, Sub(v, t) got = v & " " & t
            bar.ClickStar(4)
            Assert.Equal("4 /music/a.mp3", got)
            Assert.Equal(Picture("bYellow"), bar.Shown(4))
        End Using
    End Sub

    ' Each file of the Player names BarStyle 1 to 3 (LED, Stars, Stars 3D) its own way.
    <Theory>
    <InlineData("bGrey", New String() {"One", "BigStar", "Star", "gIOS"})>
    <InlineData("star_grey", New String() {"Two", "Heart", "Nuke", "gOSX"})>
    <InlineData("star2_grey", New String() {"Three", "Ladybug", "gVISTA"})>
    Public Sub BarStyleChoicesDrawFromThreeImageFamilies(ByVal unlit As String, ByVal styles As String())
        For Each s In styles
            ' The style name is parsed in sRating.mStyle and the value is cast to Rating.mStyle,
            ' so the two enums must share numeric values. Every name in a row must draw its first
            ' star with that row's unlit image.
            Using bar As New Bar With {.Style = CType([Enum].Parse(GetType(gxRating.sRating.mStyle), s), gxRating.Rating.mStyle)}
                Assert.Equal(Picture(unlit), bar.Shown(1))
            End Using
        Next
    End Sub

End Class
