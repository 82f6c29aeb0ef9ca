' Stand-in for DevComponents DotNetBar (not to be had here): bars, ribbon, panels and tabs as WinForms controls.
Namespace DevComponents.DotNetBar

    ''' <summary>A bar of items: a tool strip whose ItemClick names the clicked item as sender.</summary>
    Partial Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize

        Private mOrientation As eOrientation

        Public Event ItemClick As EventHandler

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides Sub OnItemClicked(ByVal e As ToolStripItemClickedEventArgs)
            MyBase.OnItemClicked(e)
            RaiseEvent ItemClick(e.ClickedItem, EventArgs.Empty)
        End Sub

        Public Sub RecalcLayout()
            PerformLayout()
        End Sub

        Public Property LayoutOrientation As eOrientation
            Get
                Return mOrientation
            End Get
            Set(ByVal value As eOrientation)
                mOrientation = value
                LayoutStyle = If(value = eOrientation.Vertical, ToolStripLayoutStyle.VerticalStackWithOverflow, ToolStripLayoutStyle.HorizontalStackWithOverflow)
            End Set
        End Property

        Public Property LicenseKey As String
        Public Property Style As eDotNetBarStyle
        Public Property BarType As eBarType
        Public Property Stretch As Boolean
        Public Property AutoOverflowEnabled As Boolean
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class RibbonBar
        Inherits Bar
        Public Sub New()
            LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
        End Sub
    End Class

    Partial Public Class ItemPanel
        Inherits Bar
    End Class

    ''' <summary>The ribbon: a quick access bar and a strip of tabs above the tabs' panels.</summary>
    Partial Public Class RibbonControl
        Inherits Panel

        Private ReadOnly qat As New MenuStrip With {.Dock = DockStyle.Top}
        Private ReadOnly tabs As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private mScheme As Rendering.eOffice2007ColorScheme

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Controls.Add(tabs)
            Controls.Add(qat)
            Office2007ColorTable = Rendering.eOffice2007ColorScheme.Blue
        End Sub

        Public ReadOnly Property Items As ToolStripItemCollection
            Get
                Return tabs.Items
            End Get
        End Property

        Public ReadOnly Property QuickToolbarItems As ToolStripItemCollection
            Get
                Return qat.Items
            End Get
        End Property

        ''' <summary>The colour scheme: it colours the ribbon, its bars and its panels.</summary>
        Public Property Office2007ColorTable As Rendering.eOffice2007ColorScheme
            Get
                Return mScheme
            End Get
            Set(ByVal value As Rendering.eOffice2007ColorScheme)
                mScheme = value
                BackColor = {Color.FromArgb(191, 219, 255), Color.FromArgb(208, 212, 221), Color.FromArgb(83, 83, 83)}(value)
                ForeColor = If(value = Rendering.eOffice2007ColorScheme.Black, Color.White, Color.Black)
                For Each s As ToolStrip In {qat, tabs}
                    s.BackColor = BackColor
                    s.ForeColor = ForeColor
                Next
            End Set
        End Property

        ''' <summary>Tab panels fill what the two strips leave.</summary>
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            If TypeOf e.Control Is RibbonPanel Then e.Control.BringToFront()
            MyBase.OnControlAdded(e)
        End Sub

        Public Sub RecalcLayout()
            PerformLayout()
        End Sub

        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer
    End Class

    Partial Public Class RibbonPanel
        Inherits Panel
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property ColorSchemeStyle As eDotNetBarStyle
    End Class

    ''' <summary>A panel with a DotNetBar style (PanelEx, GroupPanel's plain relative).</summary>
    Partial Public Class PanelEx
        Inherits Panel
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
    End Class

    Partial Public Class Office2007RibbonForm
        Inherits Form
    End Class

    ''' <summary>Look of an element; kept, not drawn.</summary>
    Partial Public Class ElementStyle
        Inherits Component
        Public Property [Class] As String
        Public Property Name As String
        Public Property Description As String
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BorderColor As Color
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property PaddingTop As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingBottom As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColor As Color
        Public Property TextColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Tabs: a WinForms tab control whose pages are the TabControlPanels, in the order of Tabs.</summary>
    Partial Public Class TabControl
        Inherits System.Windows.Forms.TabControl
        Implements ISupportInitialize

        Private mSelected As Integer

        Public ReadOnly Property Tabs As New List(Of TabItem)

        Public Property SelectedTabIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                mSelected = value
                SelectedIndex = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For i As Integer = 0 To Tabs.Count - 1
                Dim page As TabPage = TryCast(Tabs(i).AttachedControl, TabPage)
                If page Is Nothing Then Continue For
                TabPages.Remove(page)
                TabPages.Insert(i, page)
                page.Text = Tabs(i).Text
            Next
            If mSelected < TabCount Then SelectedIndex = mSelected
        End Sub

        Public Property CanReorderTabs As Boolean
        Public Property SelectedTabFont As Font
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
    End Class

    Partial Public Class TabControlPanel
        Inherits TabPage
        Public Property TabItem As TabItem
        Public ReadOnly Property Style As New TabPanelStyle
    End Class

    Partial Public Class TabPanelStyle
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

    Partial Public Class ColorEx
        Public Property Color As Color
    End Class

    ''' <summary>A tab: its text is the text of its attached page.</summary>
    Partial Public Class TabItem
        Inherits Component

        Private mText As String
        Private mControl As Control

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = value
                If mControl IsNot Nothing Then mControl.Text = value
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return mControl
            End Get
            Set(ByVal value As Control)
                mControl = value
                If value IsNot Nothing AndAlso mText IsNot Nothing Then value.Text = mText
            End Set
        End Property

        Public Property Name As String
        Public Property Image As Image
        Public Property Tag As Object
    End Class

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        VS2005
        Office2007
    End Enum
    Public Enum eButtonStyle
        [Default]
        TextOnlyAlways
        ImageAndText
    End Enum
    Public Enum eButtonColor
        None
        BlueWithBackground
        Flat
        Magenta
        MagentaWithBackground
        Office2007WithBackground
        Orange
        OrangeWithBackground
        Blue
        BlueOrb
    End Enum
    Public Enum eButtonImageListSelection
        NotSet
        [Default]
        Medium
        Large
    End Enum
    Public Enum eHotTrackingStyle
        [Default]
        None
        Color
        Image
    End Enum
    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum
    Public Enum eHorizontalItemsAlignment
        Left
        Center
        Right
        Far
    End Enum
    Public Enum eBarType
        Toolbar
        StatusBar
        MenuBar
        DockWindow
    End Enum
    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        BarBackground
        BarBackground2
        ItemText
    End Enum
    Public Enum eStyleBorderType
        None
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
        [Double]
        Etched
    End Enum
    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum
    Public Enum eCornerType
        Inherit
        Square
        Rounded
        Diagonal
    End Enum
    Public Enum eBorderType
        None
        SingleLine
        DoubleLine
        Raised
        Sunken
        Etched
        Bump
    End Enum
    <Flags> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum
    Public Enum eTabStripStyle
        Flat
        Office2003
        OneNote
        VS2005
        VS2005Document
        VS2005Dock
        Office2007Document
        Office2007Dock
        SimulatedTheme
        Classic
    End Enum
    Public Enum eTabLayoutType
        FitContainer
        FixedWithNavigationBox
        MultilineNoNavigationBox
        MultilineWithNavigationBox
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Rendering
    Public Enum eOffice2007ColorScheme
        Blue
        Silver
        Black
    End Enum
End Namespace

Namespace DevComponents.DotNetBar.Ribbon
    Partial Public Class RibbonClientPanel
        Inherits PanelEx
    End Class
End Namespace
