Namespace gxRating

    ''' <summary>
    ''' A bar of five rating images, hosted in the Player's grid rows. SetValue lights that many;
    ''' the image under the mouse shows its "2" picture; a click on the n-th one sets n and raises
    ''' NewValue(n, mTag).
    ''' </summary>
    Public Class Rating
        Inherits Control

        ' The Player's names for its BarStyle setting, by file: 1 (LED) One, BigStar, Star, gIOS draw
        ' the b* images; 2 (Stars) Two, Heart, Nuke, gOSX the star_* images; 3 (Stars 3D) Three,
        ' Ladybug, gVISTA the star2_* images.
        Public Enum mStyle
            One
            BigStar
            Star
            gIOS
            Two
            Heart
            Nuke
            gOSX
            Three
            Ladybug
            gVISTA
        End Enum

        Public Event NewValue(ByVal mValue As Integer, ByVal mTag As String)

        Public mTag As String

        Private Shared ReadOnly Pictures As New Dictionary(Of String, Image)
        Private ReadOnly StarSize As Integer
        Private mStyleValue As mStyle
        Private mValue As Integer
        Private mHover As Integer

        Public Sub New()
            Me.New(24)
        End Sub

        Protected Sub New(ByVal pixels As Integer)
            StarSize = pixels
            DoubleBuffered = True
            Size = New Size(5 * pixels, pixels)
        End Sub

        Public Property Style() As mStyle
            Get
                Return mStyleValue
            End Get
            Set(ByVal value As mStyle)
                mStyleValue = value
                Invalidate()
            End Set
        End Property

        Public Sub SetValue(ByVal value As Object)
            ' A file with no rating in the database (DBNull) shows none lit.
            If IsDBNull(value) Then mValue = 0 Else mValue = CInt(value)
            Invalidate()
        End Sub

        ' Lit images take the colour of the style's name, unlit ones are grey.
        Private Function Picture(ByVal lit As Boolean, ByVal hover As Boolean) As Image
            Dim colour As String = "grey"
            If lit Then
                Select Case mStyleValue
                    Case mStyle.Heart, mStyle.Ladybug
                        colour = "red"
                    Case mStyle.Nuke
                        colour = "green"
                    Case mStyle.gIOS, mStyle.gOSX, mStyle.gVISTA
                        colour = "blue"
                    Case Else
                        colour = "yellow"
                End Select
            End If
            Dim name As String
            Select Case mStyleValue
                Case mStyle.One, mStyle.BigStar, mStyle.Star, mStyle.gIOS
                    name = "b" & StrConv(colour, VbStrConv.ProperCase)
                Case mStyle.Two, mStyle.Heart, mStyle.Nuke, mStyle.gOSX
                    name = "star_" & colour
                Case Else
                    name = "star2_" & colour
            End Select
            If hover Then name &= "2"
            If Not Pictures.ContainsKey(name) Then Pictures(name) = CType(My.Resources.ResourceManager.GetObject(name), Image)
            Return Pictures(name)
        End Function

        Private Function StarAt(ByVal x As Integer) As Integer
            Return Math.Max(1, Math.Min(5, x \ StarSize + 1))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For i As Integer = 1 To 5
                e.Graphics.DrawImage(Picture(i <= mValue, i = mHover), (i - 1) * StarSize, 0, StarSize, StarSize)
            Next
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If StarAt(e.X) <> mHover Then
                mHover = StarAt(e.X)
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            mHover = 0
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            SetValue(StarAt(e.X))
            RaiseEvent NewValue(mValue, mTag)
        End Sub

    End Class

    ''' <summary>
    ''' The smaller rating bar.
    ''' </summary>
    Public Class sRating
        Inherits Rating

        Public Sub New()
            MyBase.New(16)
        End Sub

    End Class

End Namespace
