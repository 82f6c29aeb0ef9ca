' Stand-in for DevComponents DotNetBar (not to be had here): the controls and events only the Player
' (brameTor) uses.
Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A slider: a track bar with the slider's orientation and label.</summary>
    Partial Public Class Slider
        Inherits TrackBar
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            AutoSize = False ' keeps the designed size, also when turned upright
            Maximum = 100
            TickStyle = TickStyle.None
        End Sub
        Public Property SliderOrientation As eOrientation
            Get
                Return If(Orientation = Orientation.Vertical, eOrientation.Vertical, eOrientation.Horizontal)
            End Get
            Set(ByVal value As eOrientation)
                Orientation = If(value = eOrientation.Vertical, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property
        ''' <summary>
        ''' No label is drawn: LabelVisible and LabelWidth only keep their values, whereas the
        ''' DotNetBar slider shows its text in a label beside the track.
        ''' </summary>
        Public Property LabelVisible As Boolean = True
        Public Property LabelWidth As Integer
    End Class

    Partial Public Class ReflectionImage
        Inherits PictureBox
        ''' <summary>
        ''' The image shows as in a plain picture box, without the reflection DotNetBar draws under
        ''' it, and BackgroundStyle only keeps a style.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    Partial Public Class TextBoxX
        ''' <summary>
        ''' Only kept: DotNetBar shows the watermark as a hint while the box is empty, and this stub
        ''' shows nothing.
        ''' </summary>
        Public Property WatermarkText As String
    End Class

    ''' <summary>CheckedChanging and CheckValueChanged follow each change of the check.</summary>
    Partial Public Class CheckBoxX
        Public Event CheckedChanging As EventHandler
        Public Event CheckValueChanged As EventHandler
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            MyBase.OnCheckedChanged(e)
            ' In DotNetBar, CheckedChanging comes before the change, and its handler can cancel
            ' it; here it comes after the change with plain EventArgs, so nothing can be
            ' cancelled.
            RaiseEvent CheckedChanging(Me, e)
            RaiseEvent CheckValueChanged(Me, e)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar

    ''' <summary>The sub items of a button drop down under it when it is clicked.</summary>
    Partial Public Class ButtonX
        Private ReadOnly mMenu As New ContextMenuStrip
        Public ReadOnly Property SubItems As ToolStripItemCollection
            Get
                Return mMenu.Items
            End Get
        End Property
        Public Property ImageFixedSize As Size
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If mMenu.Items.Count > 0 Then mMenu.Show(Me, 0, Height)
        End Sub
    End Class

    Partial Public Class ButtonItem
        Public Property ImageSmall As Image
    End Class

    ''' <summary>TextAlignment places the text as the label's alignment does.</summary>
    Partial Public Class LabelX
        Public Property TextAlignment As StringAlignment
            Get
                Return If(TextAlign = ContentAlignment.MiddleRight, StringAlignment.Far, If(TextAlign = ContentAlignment.MiddleCenter, StringAlignment.Center, StringAlignment.Near))
            End Get
            Set(ByVal value As StringAlignment)
                TextAlign = If(value = StringAlignment.Far, ContentAlignment.MiddleRight, If(value = StringAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
            End Set
        End Property
    End Class

    ''' <summary>SelectedTab is the tab item of the page shown.</summary>
    Partial Public Class TabControl
        Public Shadows Property SelectedTab As TabItem
            Get
                Return Tabs.FirstOrDefault(Function(t) t.AttachedControl Is MyBase.SelectedTab)
            End Get
            Set(ByVal value As TabItem)
                MyBase.SelectedTab = TryCast(value.AttachedControl, TabPage)
            End Set
        End Property
        Public Property AutoHideSystemBox As Boolean
    End Class

    Partial Public Class TabItem
        Public Property Visible As Boolean = True
    End Class

    Partial Public Class ElementStyle
        Public Property BackgroundImagePosition As eStyleBackgroundImage
        Public Property BackgroundImageAlpha As Byte
    End Class

    Public Enum eStyleBackgroundImage
        Stretch
        CenterLeft
        TopLeft
        Tile
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Ribbon
    Partial Public Class RibbonClientPanel
        Public Property IsShadowEnabled As Boolean
    End Class
End Namespace

Namespace DevComponents.Editors

    ''' <summary>An integer box without limits unless MinValue and MaxValue are set.</summary>
    Partial Public Class IntegerInput
        Inherits NumericUpDown
        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
        End Sub
        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(ByVal value As Integer)
                MyBase.Value = value
            End Set
        End Property
        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(ByVal value As Integer)
                Minimum = value
            End Set
        End Property
        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(ByVal value As Integer)
                Maximum = value
            End Set
        End Property
        ''' <summary>
        ''' Only kept: the up-down arrows of NumericUpDown always show, whereas DotNetBar shows them
        ''' only when ShowUpDown is true.
        ''' </summary>
        Public Property ShowUpDown As Boolean
        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
    End Class

End Namespace

Namespace DevComponents.AdvTree

    ''' <summary>The colours of the node styles the Player gives its rows.</summary>
    Public NotInheritable Class NodeStyles
        Public Shared ReadOnly Property Red As New DotNetBar.ElementStyle With {.BackColor = Color.MistyRose}
        Public Shared ReadOnly Property Orange As New DotNetBar.ElementStyle With {.BackColor = Color.PeachPuff}
        Public Shared ReadOnly Property Yellow As New DotNetBar.ElementStyle With {.BackColor = Color.LightYellow}
        Public Shared ReadOnly Property Green As New DotNetBar.ElementStyle With {.BackColor = Color.Honeydew}
        Public Shared ReadOnly Property Blue As New DotNetBar.ElementStyle With {.BackColor = Color.AliceBlue}
    End Class

    Partial Public Class Node
        Private mStyle As DotNetBar.ElementStyle

        ''' <summary>The style's back colour is the row's.</summary>
        Public Property Style As DotNetBar.ElementStyle
            Get
                Return mStyle
            End Get
            Set(ByVal value As DotNetBar.ElementStyle)
                mStyle = value
                BackColor = If(value Is Nothing, Color.Empty, value.BackColor)
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(ByVal value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property

        Public ReadOnly Property HasChildNodes As Boolean
            Get
                Return Nodes.Count > 0
            End Get
        End Property

        ''' <summary>
        ''' Only kept: no control is placed in the node, unlike AdvTree, which shows the hosted
        ''' control in the node's cell.
        ''' </summary>
        Public Property HostedControl As Control

        Private mVisible As Boolean = True

        ''' <summary>A node made not visible leaves the view; made visible, it comes back among its visible siblings.</summary>
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If value = mVisible Then Return
                mVisible = value
                If Owner Is Nothing OrElse Owner.mView Is Nothing Then Return
                If value Then Owner.mView.Insert(Owner.Cast(Of Node).TakeWhile(Function(n) n IsNot Me).Count(Function(n) n.Visible), Me) Else Remove()
            End Set
        End Property
    End Class

    Public Enum eExpandButtonType
        Rectangle
        Ellipse
        Triangle
        Image
    End Enum

    ''' <summary>NodeMouseUp tells which node the mouse button was let go over.</summary>
    Partial Public Class AdvTree
        Public Event NodeMouseUp(ByVal sender As Object, ByVal e As TreeNodeMouseEventArgs)
        Public Property ExpandButtonType As eExpandButtonType
        Public Property ExpandWidth As Integer
        Public Property ColumnsBackgroundStyle As DotNetBar.ElementStyle
        Public Property ColumnStyleNormal As DotNetBar.ElementStyle
        Public Property ColumnStyleMouseOver As DotNetBar.ElementStyle
        Public Property ColumnStyleMouseDown As DotNetBar.ElementStyle
        Public Property CellStyleDefault As DotNetBar.ElementStyle
        Public Property CellStyleSelected As DotNetBar.ElementStyle
        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim node As Node = TryCast(GetNodeAt(e.Location), Node)
            If node IsNot Nothing Then RaiseEvent NodeMouseUp(Me, New TreeNodeMouseEventArgs(node, e))
        End Sub
    End Class

End Namespace
