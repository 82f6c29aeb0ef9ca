' Stand-in for DevComponents DotNetBar (not to be had here): bar items as WinForms tool strip items.
Namespace DevComponents.DotNetBar

    ''' <summary>An item of a bar, ribbon or menu: a tool strip menu item, so that sub items drop down.</summary>
    Partial Public Class BaseItem
        Inherits ToolStripMenuItem

        ''' <summary>
        ''' Items here are WinForms tool strip menu items that their tool strip draws, whereas a
        ''' DotNetBar BaseItem is a component that its bar lays out and paints itself.
        ''' </summary>
        Private mStyle As eButtonStyle

        Public Sub New()
            Overflow = ToolStripItemOverflow.AsNeeded
        End Sub

        Public Sub New(ByVal sItemName As String, ByVal ItemText As String)
            Me.New()
            Text = ItemText
            Name = sItemName
        End Sub

        Public ReadOnly Property SubItems As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property

        Public Property Tooltip As String
            Get
                Return ToolTipText
            End Get
            Set(ByVal value As String)
                ToolTipText = value
            End Set
        End Property

        ''' <summary>Default shows the image only (text where there is none), as the settings combo names it.</summary>
        Public Property ButtonStyle As eButtonStyle
            Get
                Return mStyle
            End Get
            Set(ByVal value As eButtonStyle)
                mStyle = value
                Select Case value
                    Case eButtonStyle.TextOnlyAlways : DisplayStyle = ToolStripItemDisplayStyle.Text
                    Case eButtonStyle.ImageAndText : DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                    Case Else : DisplayStyle = If(Image Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.Image)
                End Select
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            TryCast(Owner, Bar)?.OnItemClick(Me)
        End Sub

        ''' <summary>Item containers only group items: the drop-down shows their items in their place.</summary>
        Protected Overrides Sub OnDropDownShow(ByVal e As EventArgs)
            Dim c As ItemContainer = DropDownItems.OfType(Of ItemContainer)().FirstOrDefault()
            Do While c IsNot Nothing
                Dim i As Integer = DropDownItems.IndexOf(c)
                DropDownItems.Remove(c)
                For Each s As ToolStripItem In c.DropDownItems.Cast(Of ToolStripItem)().ToArray()
                    DropDownItems.Insert(i, s)
                    i += 1
                Next
                c = DropDownItems.OfType(Of ItemContainer)().FirstOrDefault()
            Loop
            MyBase.OnDropDownShow(e)
        End Sub

        ''' <summary>
        ''' BeginGroup and the layout properties below only keep their values: DotNetBar draws a
        ''' separator before an item that begins a group, and this stub draws none.
        ''' </summary>
        Public Property BeginGroup As Boolean
        Public Property Stretch As Boolean
        Public Property CanCustomize As Boolean = True
        Public Property ColorTable As eButtonColor
        Public Property ImageListSizeSelection As eButtonImageListSelection
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ImageFixedSize As Size
        Public Property SubItemsExpandWidth As Integer
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property AutoExpandOnClick As Boolean
        Public Property ShowSubItems As Boolean = True
    End Class

    Partial Public Class ButtonItem
        Inherits BaseItem
        Public Sub New()
        End Sub
        Public Sub New(ByVal sItemName As String, ByVal ItemText As String)
            MyBase.New(sItemName, ItemText)
        End Sub
    End Class

    Partial Public Class LabelItem
        Inherits BaseItem
    End Class

    Partial Public Class QatCustomizeItem
        Inherits BaseItem
    End Class

    Partial Public Class Office2007StartButton
        Inherits ButtonItem
    End Class

    ''' <summary>Groups items; shown in place of its items (see BaseItem.OnDropDownShow).</summary>
    Partial Public Class ItemContainer
        Inherits BaseItem
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property LayoutOrientation As eOrientation
        Public Property ItemSpacing As Integer
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
        Public Property MinimumSize As Size
    End Class

    ''' <summary>A ribbon tab: checking it shows its panel and unchecks the other tabs.</summary>
    Partial Public Class RibbonTabItem
        Inherits ButtonItem

        Private mPanel As RibbonPanel

        Public Property Panel As RibbonPanel
            Get
                Return mPanel
            End Get
            Set(ByVal value As RibbonPanel)
                mPanel = value
                If value IsNot Nothing Then value.Visible = Checked
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If mPanel IsNot Nothing Then mPanel.Visible = Checked
            If Checked AndAlso Owner IsNot Nothing Then
                For Each t As RibbonTabItem In Owner.Items.OfType(Of RibbonTabItem)()
                    If t IsNot Me Then t.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    ''' <summary>A drop-down list as a bar item: its items drop down as menu entries, the chosen one is its text.</summary>
    Partial Public Class ComboBoxItem
        Inherits BaseItem

        ''' <summary>
        ''' A DotNetBar ComboBoxItem hosts a real combo box in the bar; here nothing is hosted, and
        ''' DropDownHeight and ItemHeight only keep their values.
        ''' </summary>
        Private mIndex As Integer = -1

        Public ReadOnly Property Items As New List(Of Object)
        Public Property DropDownHeight As Integer
        Public Property ItemHeight As Integer

        Public Event SelectedIndexChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Return mIndex
            End Get
            Set(ByVal value As Integer)
                mIndex = value
                Text = If(value >= 0, Items(value).ToString(), "")
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property SelectedItem As Object
            Get
                Return If(mIndex >= 0, Items(mIndex), Nothing)
            End Get
        End Property

        Public Overrides ReadOnly Property HasDropDownItems As Boolean
            Get
                Return Items.Count > 0
            End Get
        End Property

        Protected Overrides Sub OnDropDownShow(ByVal e As EventArgs)
            DropDownItems.Clear()
            For i As Integer = 0 To Items.Count - 1
                Dim n As Integer = i
                DropDownItems.Add(Items(i).ToString(), Nothing, Sub() SelectedIndex = n)
            Next
            MyBase.OnDropDownShow(e)
        End Sub
    End Class

End Namespace
