Imports DevComponents.DotNetBar
Imports System.Drawing.Imaging
Imports System.IO
Imports LastFmLib
Imports LastFmLib.API20.Types
Imports LastFmLib.API20.Methods
Imports System.ComponentModel
Imports System.text.RegularExpressions
Imports TagLib
Imports Matizha.AmazonECSNet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Tagger
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ElementStyle3 is the style treeFile uses for selected nodes; InitializeComponent gives it a
    ''' blue gradient fill, a one-pixel dark gray border on every side and rounded corners.
    ''' </summary>
    Friend WithEvents ElementStyle3 As DevComponents.DotNetBar.ElementStyle
    ''' <summary>
    ''' btnGetLastFMCover is the last item on Bar1 and is handled by btnGetLastFMCover_Click, which
    ''' loads a last.fm image into the preview box.
    ''' </summary>
    Friend WithEvents btnGetLastFMCover As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The three optLastFMImage buttons stand for the LastFMImage setting: optLastFMImage1 is 0,
    ''' optLastFMImage2 is 1 and optLastFMImage3 is 2, both when Tagger_Load reads the setting and
    ''' when btnSaveSettings_Click writes it.
    ''' </summary>
    Friend WithEvents optLastFMImage3 As System.Windows.Forms.RadioButton
    Friend WithEvents optLastFMImage2 As System.Windows.Forms.RadioButton
    Friend WithEvents optLastFMImage1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' optWS1 to optWS6 stand for Webservice values 1 to 6, which btnCoverSearch_Click maps to the
    ''' Canada, Germany, France, Japan, United Kingdom and United States store searches.
    ''' </summary>
    Friend WithEvents optWS6 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS5 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS4 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS3 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS2 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The six web service buttons sit in their own panel because radio buttons exclude each other
    ''' only within one container; without the panel they would form one group with the optCover
    ''' buttons in GroupPanel2.
    ''' </summary>
    Friend WithEvents pnlWebservice As System.Windows.Forms.Panel
    ''' <summary>
    ''' btnApply and btnSaveSettings run the same handler, and only the sender decides whether the
    ''' settings are also written to disk.
    ''' </summary>
    Friend WithEvents btnApply As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' CopyTag is filled by btnCopy_Click and read back by btnPaste_Click. As a structure field it
    ''' starts with every string set to Nothing, so a Paste before any Copy sets the text boxes to
    ''' Nothing, which a text box shows as empty.
    ''' </summary>
    Private CopyTag As copyT

    ''' <summary>
    ''' The fields Copy keeps for Paste.
    ''' </summary>
    Private Structure copyT
        ''' <summary>
        ''' Track and Tracks are held as the text typed in the form, so Copy and Paste never parse
        ''' or check them.
        ''' </summary>
        Dim Album, Artist, Comment, Genre, Title, Track, Tracks, Year As String
    End Structure

    ''' <summary>
    ''' _imgPath stays Nothing until Tagger_Load sets it to the tmp folder beside the executable.
    ''' The cover searches save downloaded JPEGs there, and SaveTag writes simage.jpg there.
    ''' </summary>
    Private _imgPath As String

#Region "Constants"

    ''' <summary>
    ''' Being a Const, this value is compiled into each place in the class that uses it, and it
    ''' cannot be changed at run time.
    ''' </summary>
    Private Const MaxLevel As Integer = 2

#End Region
#Region "Private fields"

    ''' <summary>
    ''' This style is created once at the end of LoadTree and shared by every file size cell that
    ''' AddOneFile makes, so changing it restyles all of those cells at once.
    ''' </summary>
    Private _RightAlignFileSizeStyle As ElementStyle

#End Region

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor. InitializeComponent must
    ''' run before anything reads the control fields above, because they stay Nothing until it
    ''' creates them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components container
        ' throws, so the form's handle and child controls are still released.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' not be touched then. components can also be Nothing, so both checks are needed
            ' before calling into it.
            If disposing AndAlso components IsNot Nothing Then
                ' The container owns the components that were built with Me.components, such as
                ' imgDir, picList, mnuSelect and the TabItems, so disposing it disposes those too.
                components.Dispose()
            End If
        Finally
            ' The base Form disposes its child controls here, so the WithEvents controls above
            ' don't need disposing one by one.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tagger))
        Me.imgDir = New System.Windows.Forms.ImageList(Me.components)
        Me.txtArtistInfo = New System.Windows.Forms.RichTextBox
        Me.lblFileProperties = New System.Windows.Forms.Label
        Me.picView = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.mnuSelect = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contextSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.contextSelectNone = New System.Windows.Forms.ToolStripMenuItem
        Me.picList = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.sysTree = New DevComponents.AdvTree.AdvTree
        Me.colName = New DevComponents.AdvTree.ColumnHeader
        Me.colType = New DevComponents.AdvTree.ColumnHeader
        Me.colSize = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle
        Me.treeFile = New DevComponents.AdvTree.AdvTree
        Me.columnFile = New DevComponents.AdvTree.ColumnHeader
        Me.columnSize = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnRefresh = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopy = New DevComponents.DotNetBar.ButtonItem
        Me.btnPaste = New DevComponents.DotNetBar.ButtonItem
        Me.btnSelectAll = New DevComponents.DotNetBar.ButtonItem
        Me.btnSelectNone = New DevComponents.DotNetBar.ButtonItem
        Me.btnCoverSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnCoverAdd = New DevComponents.DotNetBar.ButtonItem
        Me.btnCoverEdit = New DevComponents.DotNetBar.ButtonItem
        Me.btnCoverSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnTrackAssist = New DevComponents.DotNetBar.ButtonItem
        Me.btnTagScrobbler = New DevComponents.DotNetBar.ButtonItem
        Me.btnGetLastFMCover = New DevComponents.DotNetBar.ButtonItem
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer9 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.txtTrack = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTracks = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTagTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtArtist = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtAlbum = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtYear = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtGenre = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtComment = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Button1 = New DevComponents.DotNetBar.ButtonX
        Me.Button2 = New DevComponents.DotNetBar.ButtonX
        Me.Button6 = New DevComponents.DotNetBar.ButtonX
        Me.Button3 = New DevComponents.DotNetBar.ButtonX
        Me.Button4 = New DevComponents.DotNetBar.ButtonX
        Me.Button7 = New DevComponents.DotNetBar.ButtonX
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.Button5 = New DevComponents.DotNetBar.ButtonX
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
        Me.btnLastFM = New System.Windows.Forms.Button
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.cmbPicType = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.txtPicDesc = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMimeType = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.imgPreview = New System.Windows.Forms.PictureBox
        Me.tmpPic = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel
        Me.picTag = New System.Windows.Forms.PictureBox
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnLyricsSearch = New DevComponents.DotNetBar.ButtonX
        Me.btnLyricsTranslate = New DevComponents.DotNetBar.ButtonX
        Me.btnLyricsSave = New DevComponents.DotNetBar.ButtonX
        Me.btnLyricsAll = New DevComponents.DotNetBar.ButtonX
        Me.txtLyrics = New System.Windows.Forms.RichTextBox
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel1 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.btnApply = New DevComponents.DotNetBar.ButtonX
        Me.btnSaveSettings = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.chkDeleteAfter = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.optLastFMImage3 = New System.Windows.Forms.RadioButton
        Me.optLastFMImage2 = New System.Windows.Forms.RadioButton
        Me.optLastFMImage1 = New System.Windows.Forms.RadioButton
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.optWS6 = New System.Windows.Forms.RadioButton
        Me.optWS5 = New System.Windows.Forms.RadioButton
        Me.optWS4 = New System.Windows.Forms.RadioButton
        Me.optWS3 = New System.Windows.Forms.RadioButton
        Me.optWS2 = New System.Windows.Forms.RadioButton
        Me.optWS1 = New System.Windows.Forms.RadioButton
        Me.pnlWebservice = New System.Windows.Forms.Panel
        Me.optCover4 = New System.Windows.Forms.RadioButton
        Me.optCover3 = New System.Windows.Forms.RadioButton
        Me.optCover2 = New System.Windows.Forms.RadioButton
        Me.optCover1 = New System.Windows.Forms.RadioButton
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.chkLoadNAS = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkLoadCD = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.picLyricsWiki = New System.Windows.Forms.PictureBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.mnuSelect.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.sysTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.SplitContainer9.Panel1.SuspendLayout()
        Me.SplitContainer9.Panel2.SuspendLayout()
        Me.SplitContainer9.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmpPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.picTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.RibbonClientPanel1.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.picLyricsWiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgDir
        '
        Me.imgDir.ImageStream = CType(resources.GetObject("imgDir.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDir.TransparentColor = System.Drawing.Color.Transparent
        Me.imgDir.Images.SetKeyName(0, "folder1")
        Me.imgDir.Images.SetKeyName(1, "folder2")
        '
        'txtArtistInfo
        '
        Me.txtArtistInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtArtistInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtArtistInfo.Location = New System.Drawing.Point(3, 114)
        Me.txtArtistInfo.Name = "txtArtistInfo"
        Me.txtArtistInfo.Size = New System.Drawing.Size(168, 105)
        Me.txtArtistInfo.TabIndex = 44
        Me.txtArtistInfo.Text = ""
        '
        'lblFileProperties
        '
        Me.lblFileProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFileProperties.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileProperties.Location = New System.Drawing.Point(3, 0)
        Me.lblFileProperties.Name = "lblFileProperties"
        Me.lblFileProperties.Size = New System.Drawing.Size(168, 111)
        Me.lblFileProperties.TabIndex = 41
        '
        'picView
        '
        Me.picView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.picView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picView.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picView.Location = New System.Drawing.Point(588, 14)
        Me.picView.Name = "picView"
        Me.picView.Size = New System.Drawing.Size(244, 200)
        Me.picView.TabIndex = 9
        Me.picView.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "EAN"
        '
        'mnuSelect
        '
        Me.mnuSelect.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextSelectAll, Me.contextSelectNone})
        Me.mnuSelect.Name = "mnuSelect"
        Me.mnuSelect.Size = New System.Drawing.Size(180, 48)
        '
        'contextSelectAll
        '
        Me.contextSelectAll.Image = CType(resources.GetObject("contextSelectAll.Image"), System.Drawing.Image)
        Me.contextSelectAll.Name = "contextSelectAll"
        Me.contextSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.contextSelectAll.Size = New System.Drawing.Size(179, 22)
        Me.contextSelectAll.Text = "Select all"
        '
        'contextSelectNone
        '
        Me.contextSelectNone.Image = CType(resources.GetObject("contextSelectNone.Image"), System.Drawing.Image)
        Me.contextSelectNone.Name = "contextSelectNone"
        Me.contextSelectNone.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.contextSelectNone.Size = New System.Drawing.Size(179, 22)
        Me.contextSelectNone.Text = "Select none"
        '
        'picList
        '
        Me.picList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.picList.ImageSize = New System.Drawing.Size(32, 32)
        Me.picList.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(839, 535)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl1.TabIndex = 3
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.SplitContainer5)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(839, 511)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer5.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(837, 509)
        Me.SplitContainer5.SplitterDistance = 179
        Me.SplitContainer5.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.sysTree)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.treeFile)
        Me.SplitContainer1.Size = New System.Drawing.Size(837, 179)
        Me.SplitContainer1.SplitterDistance = 392
        Me.SplitContainer1.TabIndex = 0
        '
        'sysTree
        '
        Me.sysTree.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.sysTree.AllowDrop = True
        Me.sysTree.BackColor = System.Drawing.SystemColors.Window
        Me.sysTree.BackgroundStyle.Class = "TreeBorderKey"
        Me.sysTree.Columns.Add(Me.colName)
        Me.sysTree.Columns.Add(Me.colType)
        Me.sysTree.Columns.Add(Me.colSize)
        Me.sysTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sysTree.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.sysTree.Location = New System.Drawing.Point(0, 0)
        Me.sysTree.MultiSelect = True
        Me.sysTree.Name = "sysTree"
        Me.sysTree.NodesConnector = Me.NodeConnector1
        Me.sysTree.NodeStyle = Me.ElementStyle1
        Me.sysTree.PathSeparator = ";"
        Me.sysTree.Size = New System.Drawing.Size(392, 179)
        Me.sysTree.Styles.Add(Me.ElementStyle1)
        Me.sysTree.SuspendPaint = False
        Me.sysTree.TabIndex = 2
        '
        'colName
        '
        Me.colName.Name = "colName"
        Me.colName.Text = "Name"
        Me.colName.Width.Relative = 50
        '
        'colType
        '
        Me.colType.Name = "colType"
        Me.colType.Text = "Type"
        Me.colType.Width.Relative = 25
        '
        'colSize
        '
        Me.colSize.Name = "colSize"
        Me.colSize.Text = "Size"
        Me.colSize.Width.Relative = 25
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'treeFile
        '
        Me.treeFile.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.treeFile.AllowDrop = True
        Me.treeFile.BackColor = System.Drawing.SystemColors.Window
        Me.treeFile.BackgroundStyle.Class = "TreeBorderKey"
        Me.treeFile.Columns.Add(Me.columnFile)
        Me.treeFile.Columns.Add(Me.columnSize)
        Me.treeFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeFile.GridLinesColor = System.Drawing.Color.Silver
        Me.treeFile.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.treeFile.Location = New System.Drawing.Point(0, 0)
        Me.treeFile.MultiSelect = True
        Me.treeFile.Name = "treeFile"
        Me.treeFile.NodesConnector = Me.NodeConnector2
        Me.treeFile.NodeStyle = Me.ElementStyle2
        Me.treeFile.NodeStyleSelected = Me.ElementStyle3
        Me.treeFile.PathSeparator = ";"
        Me.treeFile.Size = New System.Drawing.Size(441, 179)
        Me.treeFile.Styles.Add(Me.ElementStyle2)
        Me.treeFile.Styles.Add(Me.ElementStyle3)
        Me.treeFile.SuspendPaint = False
        Me.treeFile.TabIndex = 0
        Me.treeFile.Text = "AdvTree1"
        '
        'columnFile
        '
        Me.columnFile.Name = "columnFile"
        Me.columnFile.Text = "File"
        Me.columnFile.Width.Relative = 75
        '
        'columnSize
        '
        Me.columnSize.Name = "columnSize"
        Me.columnSize.Text = "Size"
        Me.columnSize.Width.Relative = 25
        '
        'NodeConnector2
        '
        Me.NodeConnector2.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle2
        '
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.TextColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle3
        '
        Me.ElementStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle3.BackColorGradientAngle = 90
        Me.ElementStyle3.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderBottomWidth = 1
        Me.ElementStyle3.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle3.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderLeftWidth = 1
        Me.ElementStyle3.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderRightWidth = 1
        Me.ElementStyle3.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderTopWidth = 1
        Me.ElementStyle3.CornerDiameter = 4
        Me.ElementStyle3.Description = "Blue"
        Me.ElementStyle3.Name = "ElementStyle3"
        Me.ElementStyle3.PaddingBottom = 1
        Me.ElementStyle3.PaddingLeft = 1
        Me.ElementStyle3.PaddingRight = 1
        Me.ElementStyle3.PaddingTop = 1
        Me.ElementStyle3.TextColor = System.Drawing.Color.Black
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.Bar1)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.TabControl2)
        Me.SplitContainer6.Size = New System.Drawing.Size(837, 326)
        Me.SplitContainer6.SplitterDistance = 34
        Me.SplitContainer6.TabIndex = 0
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSave, Me.btnRefresh, Me.btnCopy, Me.btnPaste, Me.btnSelectAll, Me.btnSelectNone, Me.btnCoverSearch, Me.btnCoverAdd, Me.btnCoverEdit, Me.btnCoverSave, Me.btnTrackAssist, Me.btnTagScrobbler, Me.btnGetLastFMCover})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(837, 33)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnSave.ImagePaddingHorizontal = 8
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tooltip = "Save Tag"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.refresh
        Me.btnRefresh.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnRefresh.ImagePaddingHorizontal = 8
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Text = "ButtonItem2"
        Me.btnRefresh.Tooltip = "Refresh List"
        '
        'btnCopy
        '
        Me.btnCopy.Image = My.Resources.Resources.copy1
        Me.btnCopy.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnCopy.ImagePaddingHorizontal = 8
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Text = "ButtonItem3"
        Me.btnCopy.Tooltip = "Copy Tag"
        '
        'btnPaste
        '
        Me.btnPaste.Image = My.Resources.Resources.paste
        Me.btnPaste.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnPaste.ImagePaddingHorizontal = 8
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Text = "ButtonItem4"
        Me.btnPaste.Tooltip = "Paste Tag"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Image = My.Resources.Resources.selection
        Me.btnSelectAll.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnSelectAll.ImagePaddingHorizontal = 8
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Text = "ButtonItem5"
        Me.btnSelectAll.Tooltip = "Select all files"
        '
        'btnSelectNone
        '
        Me.btnSelectNone.Image = My.Resources.Resources.selection_delete
        Me.btnSelectNone.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnSelectNone.ImagePaddingHorizontal = 8
        Me.btnSelectNone.Name = "btnSelectNone"
        Me.btnSelectNone.Text = "ButtonItem6"
        Me.btnSelectNone.Tooltip = "Unselect all files"
        '
        'btnCoverSearch
        '
        Me.btnCoverSearch.Image = My.Resources.Resources.find
        Me.btnCoverSearch.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnCoverSearch.ImagePaddingHorizontal = 8
        Me.btnCoverSearch.Name = "btnCoverSearch"
        Me.btnCoverSearch.Text = "ButtonItem1"
        Me.btnCoverSearch.Tooltip = "Search for Cover"
        '
        'btnCoverAdd
        '
        Me.btnCoverAdd.Image = My.Resources.Resources.index_add
        Me.btnCoverAdd.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnCoverAdd.ImagePaddingHorizontal = 8
        Me.btnCoverAdd.Name = "btnCoverAdd"
        Me.btnCoverAdd.Text = "ButtonItem7"
        Me.btnCoverAdd.Tooltip = "Add Cover file"
        '
        'btnCoverEdit
        '
        Me.btnCoverEdit.Image = My.Resources.Resources.index_edit
        Me.btnCoverEdit.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnCoverEdit.ImagePaddingHorizontal = 8
        Me.btnCoverEdit.Name = "btnCoverEdit"
        Me.btnCoverEdit.Text = "ButtonItem8"
        Me.btnCoverEdit.Tooltip = "Edit Cover file"
        '
        'btnCoverSave
        '
        Me.btnCoverSave.Image = My.Resources.Resources.disk_green
        Me.btnCoverSave.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnCoverSave.ImagePaddingHorizontal = 8
        Me.btnCoverSave.Name = "btnCoverSave"
        Me.btnCoverSave.Text = "ButtonItem9"
        Me.btnCoverSave.Tooltip = "Save Cover"
        '
        'btnTrackAssist
        '
        Me.btnTrackAssist.Image = My.Resources.Resources.column
        Me.btnTrackAssist.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnTrackAssist.ImagePaddingHorizontal = 8
        Me.btnTrackAssist.Name = "btnTrackAssist"
        Me.btnTrackAssist.Text = "ButtonItem10"
        Me.btnTrackAssist.Tooltip = "Auto Track"
        '
        'btnTagScrobbler
        '
        Me.btnTagScrobbler.Image = My.Resources.Resources.mini_grey_rev_2
        Me.btnTagScrobbler.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnTagScrobbler.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnTagScrobbler.ImagePaddingHorizontal = 8
        Me.btnTagScrobbler.Name = "btnTagScrobbler"
        Me.btnTagScrobbler.Text = "ButtonItem11"
        Me.btnTagScrobbler.Tooltip = "Tags from audioscrobbler"
        '
        'btnGetLastFMCover
        '
        Me.btnGetLastFMCover.Image = My.Resources.Resources.red_24
        Me.btnGetLastFMCover.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnGetLastFMCover.ImagePaddingHorizontal = 8
        Me.btnGetLastFMCover.Name = "btnGetLastFMCover"
        Me.btnGetLastFMCover.Text = "ButtonItem1"
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(837, 288)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.SplitContainer9)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(837, 264)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'SplitContainer9
        '
        Me.SplitContainer9.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer9.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer9.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer9.Name = "SplitContainer9"
        '
        'SplitContainer9.Panel1
        '
        Me.SplitContainer9.Panel1.Controls.Add(Me.TableLayoutPanel8)
        '
        'SplitContainer9.Panel2
        '
        Me.SplitContainer9.Panel2.Controls.Add(Me.TableLayoutPanel11)
        Me.SplitContainer9.Size = New System.Drawing.Size(835, 262)
        Me.SplitContainer9.SplitterDistance = 657
        Me.SplitContainer9.TabIndex = 0
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.40107!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.59893!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 103.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.LabelX4, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.LabelX5, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.LabelX6, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.LabelX7, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.LabelX8, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.LabelX9, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.LabelX10, 0, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel9, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.txtTagTitle, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.txtArtist, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.txtAlbum, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.txtYear, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.txtGenre, 1, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.txtComment, 1, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.Button1, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Button2, 2, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Button6, 2, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.Button3, 2, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.Button4, 2, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.Button7, 3, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel10, 2, 6)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 8
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(657, 262)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'LabelX4
        '
        Me.LabelX4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX4.Location = New System.Drawing.Point(3, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(116, 22)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "Title"
        '
        'LabelX5
        '
        Me.LabelX5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX5.Location = New System.Drawing.Point(3, 31)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(116, 22)
        Me.LabelX5.TabIndex = 1
        Me.LabelX5.Text = "Artist"
        '
        'LabelX6
        '
        Me.LabelX6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX6.Location = New System.Drawing.Point(3, 59)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(116, 22)
        Me.LabelX6.TabIndex = 2
        Me.LabelX6.Text = "Album"
        '
        'LabelX7
        '
        Me.LabelX7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX7.Location = New System.Drawing.Point(3, 87)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(116, 22)
        Me.LabelX7.TabIndex = 3
        Me.LabelX7.Text = "Track"
        '
        'LabelX8
        '
        Me.LabelX8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX8.Location = New System.Drawing.Point(3, 115)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(116, 22)
        Me.LabelX8.TabIndex = 4
        Me.LabelX8.Text = "Year"
        '
        'LabelX9
        '
        Me.LabelX9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX9.Location = New System.Drawing.Point(3, 143)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(116, 22)
        Me.LabelX9.TabIndex = 5
        Me.LabelX9.Text = "Genre"
        '
        'LabelX10
        '
        Me.LabelX10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX10.Location = New System.Drawing.Point(3, 171)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(116, 22)
        Me.LabelX10.TabIndex = 6
        Me.LabelX10.Text = "Comment"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.LabelX11, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.txtTrack, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.txtTracks, 2, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(122, 84)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(358, 28)
        Me.TableLayoutPanel9.TabIndex = 7
        '
        'LabelX11
        '
        Me.LabelX11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX11.Location = New System.Drawing.Point(132, 3)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(94, 22)
        Me.LabelX11.TabIndex = 0
        Me.LabelX11.Text = "Tracks"
        '
        'txtTrack
        '
        Me.txtTrack.Border.Class = "TextBoxBorder"
        Me.txtTrack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTrack.Location = New System.Drawing.Point(3, 3)
        Me.txtTrack.Name = "txtTrack"
        Me.txtTrack.Size = New System.Drawing.Size(123, 22)
        Me.txtTrack.TabIndex = 1
        '
        'txtTracks
        '
        Me.txtTracks.Border.Class = "TextBoxBorder"
        Me.txtTracks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTracks.Location = New System.Drawing.Point(232, 3)
        Me.txtTracks.Name = "txtTracks"
        Me.txtTracks.Size = New System.Drawing.Size(123, 22)
        Me.txtTracks.TabIndex = 2
        '
        'txtTagTitle
        '
        Me.txtTagTitle.Border.Class = "TextBoxBorder"
        Me.txtTagTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTagTitle.Location = New System.Drawing.Point(125, 3)
        Me.txtTagTitle.Name = "txtTagTitle"
        Me.txtTagTitle.Size = New System.Drawing.Size(352, 22)
        Me.txtTagTitle.TabIndex = 8
        '
        'txtArtist
        '
        Me.txtArtist.Border.Class = "TextBoxBorder"
        Me.txtArtist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtArtist.Location = New System.Drawing.Point(125, 31)
        Me.txtArtist.Name = "txtArtist"
        Me.txtArtist.Size = New System.Drawing.Size(352, 22)
        Me.txtArtist.TabIndex = 9
        '
        'txtAlbum
        '
        Me.txtAlbum.Border.Class = "TextBoxBorder"
        Me.txtAlbum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAlbum.Location = New System.Drawing.Point(125, 59)
        Me.txtAlbum.Name = "txtAlbum"
        Me.txtAlbum.Size = New System.Drawing.Size(352, 22)
        Me.txtAlbum.TabIndex = 10
        '
        'txtYear
        '
        Me.txtYear.Border.Class = "TextBoxBorder"
        Me.txtYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYear.Location = New System.Drawing.Point(125, 115)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(352, 22)
        Me.txtYear.TabIndex = 11
        '
        'txtGenre
        '
        Me.txtGenre.DisplayMember = "Text"
        Me.txtGenre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGenre.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtGenre.FormattingEnabled = True
        Me.txtGenre.ItemHeight = 16
        Me.txtGenre.Location = New System.Drawing.Point(125, 143)
        Me.txtGenre.Name = "txtGenre"
        Me.txtGenre.Size = New System.Drawing.Size(352, 22)
        Me.txtGenre.TabIndex = 12
        '
        'txtComment
        '
        Me.txtComment.Border.Class = "TextBoxBorder"
        Me.txtComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComment.Location = New System.Drawing.Point(125, 171)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(352, 22)
        Me.txtComment.TabIndex = 13
        '
        'Button1
        '
        Me.Button1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(483, 31)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 22)
        Me.Button1.TabIndex = 15
        Me.Button1.Tooltip = "Copy Artist to all files"
        '
        'Button2
        '
        Me.Button2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(483, 59)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 22)
        Me.Button2.TabIndex = 16
        Me.Button2.Tooltip = "Copy Album to all files"
        '
        'Button6
        '
        Me.Button6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(483, 87)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 22)
        Me.Button6.TabIndex = 17
        Me.Button6.Text = " "
        Me.Button6.Tooltip = "Copy Trackcount to all files"
        '
        'Button3
        '
        Me.Button3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(483, 115)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 22)
        Me.Button3.TabIndex = 18
        Me.Button3.Tooltip = "Copy Year to all files"
        '
        'Button4
        '
        Me.Button4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(483, 143)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 22)
        Me.Button4.TabIndex = 19
        Me.Button4.Tooltip = "Copy Genre to all files"
        '
        'Button7
        '
        Me.Button7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(556, 87)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(98, 22)
        Me.Button7.TabIndex = 20
        Me.Button7.Tooltip = "Copy all Tags to all files (excl. Title and Track)"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.Button5, 0, 1)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(480, 168)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(73, 28)
        Me.TableLayoutPanel10.TabIndex = 21
        '
        'Button5
        '
        Me.Button5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(67, 19)
        Me.Button5.TabIndex = 0
        Me.Button5.Tooltip = "Copy Comment to all files"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.txtArtistInfo, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.lblFileProperties, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.btnLastFM, 0, 2)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 3
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(174, 262)
        Me.TableLayoutPanel11.TabIndex = 0
        '
        'btnLastFM
        '
        Me.btnLastFM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLastFM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLastFM.Image = My.Resources.Resources.mini_grey_audioscrobbler
        Me.btnLastFM.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLastFM.Location = New System.Drawing.Point(3, 225)
        Me.btnLastFM.Name = "btnLastFM"
        Me.btnLastFM.Size = New System.Drawing.Size(168, 34)
        Me.btnLastFM.TabIndex = 43
        Me.btnLastFM.Text = "Search Artist Info"
        Me.btnLastFM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLastFM.UseVisualStyleBackColor = True
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Tag"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.SplitContainer7)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(837, 264)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 2
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'SplitContainer7
        '
        Me.SplitContainer7.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer7.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.TableLayoutPanel7)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.TableLayoutPanel5)
        Me.SplitContainer7.Size = New System.Drawing.Size(835, 262)
        Me.SplitContainer7.SplitterDistance = 29
        Me.SplitContainer7.TabIndex = 0
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.36746!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.63254!))
        Me.TableLayoutPanel7.Controls.Add(Me.LabelX3, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.cmbPicType, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(835, 29)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'LabelX3
        '
        Me.LabelX3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX3.Location = New System.Drawing.Point(3, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(139, 23)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "Picture Type :"
        '
        'cmbPicType
        '
        Me.cmbPicType.DisplayMember = "Text"
        Me.cmbPicType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPicType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPicType.FormattingEnabled = True
        Me.cmbPicType.ItemHeight = 16
        Me.cmbPicType.Location = New System.Drawing.Point(148, 3)
        Me.cmbPicType.Name = "cmbPicType"
        Me.cmbPicType.Size = New System.Drawing.Size(684, 22)
        Me.cmbPicType.TabIndex = 1
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 266.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.picView, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.SplitContainer8, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel12, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(835, 229)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer8.Location = New System.Drawing.Point(322, 14)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.TableLayoutPanel6)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.TableLayoutPanel13)
        Me.SplitContainer8.Panel2.Controls.Add(Me.tmpPic)
        Me.SplitContainer8.Size = New System.Drawing.Size(260, 200)
        Me.SplitContainer8.SplitterDistance = 94
        Me.SplitContainer8.TabIndex = 10
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.LabelX1, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelX2, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtPicDesc, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtMimeType, 1, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.9434!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.0566!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(260, 94)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'LabelX1
        '
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(67, 24)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Description:"
        '
        'LabelX2
        '
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX2.Location = New System.Drawing.Point(3, 33)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(67, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "Mimetype:"
        '
        'txtPicDesc
        '
        Me.txtPicDesc.Border.Class = "TextBoxBorder"
        Me.txtPicDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPicDesc.Location = New System.Drawing.Point(76, 3)
        Me.txtPicDesc.Name = "txtPicDesc"
        Me.txtPicDesc.Size = New System.Drawing.Size(181, 22)
        Me.txtPicDesc.TabIndex = 2
        '
        'txtMimeType
        '
        Me.txtMimeType.Border.Class = "TextBoxBorder"
        Me.txtMimeType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMimeType.Location = New System.Drawing.Point(76, 33)
        Me.txtMimeType.Name = "txtMimeType"
        Me.txtMimeType.Size = New System.Drawing.Size(181, 22)
        Me.txtMimeType.TabIndex = 3
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 3
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.imgPreview, 1, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(260, 102)
        Me.TableLayoutPanel13.TabIndex = 11
        '
        'imgPreview
        '
        Me.imgPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgPreview.Location = New System.Drawing.Point(73, 3)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(114, 96)
        Me.imgPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPreview.TabIndex = 0
        Me.imgPreview.TabStop = False
        '
        'tmpPic
        '
        Me.tmpPic.Location = New System.Drawing.Point(138, 34)
        Me.tmpPic.Name = "tmpPic"
        Me.tmpPic.Size = New System.Drawing.Size(100, 96)
        Me.tmpPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tmpPic.TabIndex = 10
        Me.tmpPic.TabStop = False
        Me.tmpPic.Visible = False
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.picTag, 0, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 14)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(313, 200)
        Me.TableLayoutPanel12.TabIndex = 11
        '
        'picTag
        '
        Me.picTag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picTag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picTag.Location = New System.Drawing.Point(3, 3)
        Me.picTag.Name = "picTag"
        Me.picTag.Size = New System.Drawing.Size(214, 194)
        Me.picTag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTag.TabIndex = 1
        Me.picTag.TabStop = False
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Picture"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.TableLayoutPanel1)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(837, 264)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 3
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLyrics, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(835, 262)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.PictureBox2, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.btnLyricsSearch, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnLyricsTranslate, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.btnLyricsSave, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.btnLyricsAll, 0, 3)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(730, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 6
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(102, 236)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Image = My.Resources.Resources.lyricWiki
        Me.PictureBox2.Location = New System.Drawing.Point(3, 123)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(96, 84)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'btnLyricsSearch
        '
        Me.btnLyricsSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLyricsSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLyricsSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLyricsSearch.Location = New System.Drawing.Point(3, 3)
        Me.btnLyricsSearch.Name = "btnLyricsSearch"
        Me.btnLyricsSearch.Size = New System.Drawing.Size(96, 24)
        Me.btnLyricsSearch.TabIndex = 0
        Me.btnLyricsSearch.Text = "Search"
        Me.btnLyricsSearch.Tooltip = "Search for Lyrics"
        '
        'btnLyricsTranslate
        '
        Me.btnLyricsTranslate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLyricsTranslate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLyricsTranslate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLyricsTranslate.Location = New System.Drawing.Point(3, 33)
        Me.btnLyricsTranslate.Name = "btnLyricsTranslate"
        Me.btnLyricsTranslate.Size = New System.Drawing.Size(96, 24)
        Me.btnLyricsTranslate.TabIndex = 1
        Me.btnLyricsTranslate.Text = "Translate"
        Me.btnLyricsTranslate.Tooltip = "Translate Lyrics"
        '
        'btnLyricsSave
        '
        Me.btnLyricsSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLyricsSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLyricsSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLyricsSave.Location = New System.Drawing.Point(3, 63)
        Me.btnLyricsSave.Name = "btnLyricsSave"
        Me.btnLyricsSave.Size = New System.Drawing.Size(96, 24)
        Me.btnLyricsSave.TabIndex = 2
        Me.btnLyricsSave.Text = "Save"
        Me.btnLyricsSave.Tooltip = "Save Lyrics to file"
        '
        'btnLyricsAll
        '
        Me.btnLyricsAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLyricsAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLyricsAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLyricsAll.Location = New System.Drawing.Point(3, 93)
        Me.btnLyricsAll.Name = "btnLyricsAll"
        Me.btnLyricsAll.Size = New System.Drawing.Size(96, 24)
        Me.btnLyricsAll.TabIndex = 3
        Me.btnLyricsAll.Text = "All Lyrics"
        Me.btnLyricsAll.Tooltip = "Load Lyrics for all selected files"
        '
        'txtLyrics
        '
        Me.txtLyrics.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLyrics.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLyrics.Location = New System.Drawing.Point(3, 3)
        Me.txtLyrics.Name = "txtLyrics"
        Me.txtLyrics.Size = New System.Drawing.Size(721, 236)
        Me.txtLyrics.TabIndex = 4
        Me.txtLyrics.Text = ""
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Lyrics"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Tagger"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.RibbonClientPanel1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(839, 511)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'RibbonClientPanel1
        '
        Me.RibbonClientPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel1.Controls.Add(Me.btnApply)
        Me.RibbonClientPanel1.Controls.Add(Me.btnSaveSettings)
        Me.RibbonClientPanel1.Controls.Add(Me.GroupPanel4)
        Me.RibbonClientPanel1.Controls.Add(Me.GroupPanel3)
        Me.RibbonClientPanel1.Controls.Add(Me.GroupPanel2)
        Me.RibbonClientPanel1.Controls.Add(Me.GroupPanel1)
        Me.RibbonClientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel1.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel1.Name = "RibbonClientPanel1"
        Me.RibbonClientPanel1.Size = New System.Drawing.Size(837, 509)
        Me.RibbonClientPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel1.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel1.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel1.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel1.Style.BorderRightWidth = 1
        Me.RibbonClientPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel1.Style.BorderTopWidth = 1
        Me.RibbonClientPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel1.TabIndex = 0
        '
        'btnApply
        '
        Me.btnApply.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnApply.Location = New System.Drawing.Point(652, 468)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(88, 30)
        Me.btnApply.TabIndex = 10
        Me.btnApply.Text = "Apply"
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveSettings.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSaveSettings.Location = New System.Drawing.Point(746, 468)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(88, 30)
        Me.btnSaveSettings.TabIndex = 9
        Me.btnSaveSettings.Text = "Save"
        '
        'GroupPanel4
        '
        Me.GroupPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.chkDeleteAfter)
        Me.GroupPanel4.Location = New System.Drawing.Point(3, 309)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(831, 90)
        Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel4.TabIndex = 2
        Me.GroupPanel4.Text = "Other"
        '
        'chkDeleteAfter
        '
        Me.chkDeleteAfter.Location = New System.Drawing.Point(27, 18)
        Me.chkDeleteAfter.Name = "chkDeleteAfter"
        Me.chkDeleteAfter.Size = New System.Drawing.Size(252, 23)
        Me.chkDeleteAfter.TabIndex = 0
        Me.chkDeleteAfter.Text = "Delete temp folder after closing tagger"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.optLastFMImage3)
        Me.GroupPanel3.Controls.Add(Me.optLastFMImage2)
        Me.GroupPanel3.Controls.Add(Me.optLastFMImage1)
        Me.GroupPanel3.Location = New System.Drawing.Point(3, 224)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(831, 79)
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.TabIndex = 8
        Me.GroupPanel3.Text = "Last Image Search"
        '
        'optLastFMImage3
        '
        Me.optLastFMImage3.AutoSize = True
        Me.optLastFMImage3.Location = New System.Drawing.Point(371, 20)
        Me.optLastFMImage3.Name = "optLastFMImage3"
        Me.optLastFMImage3.Size = New System.Drawing.Size(77, 17)
        Me.optLastFMImage3.TabIndex = 17
        Me.optLastFMImage3.Text = "Artist only"
        Me.optLastFMImage3.UseVisualStyleBackColor = True
        '
        'optLastFMImage2
        '
        Me.optLastFMImage2.AutoSize = True
        Me.optLastFMImage2.Checked = True
        Me.optLastFMImage2.Location = New System.Drawing.Point(191, 20)
        Me.optLastFMImage2.Name = "optLastFMImage2"
        Me.optLastFMImage2.Size = New System.Drawing.Size(104, 17)
        Me.optLastFMImage2.TabIndex = 16
        Me.optLastFMImage2.TabStop = True
        Me.optLastFMImage2.Text = "Artist and Track"
        Me.optLastFMImage2.UseVisualStyleBackColor = True
        '
        'optLastFMImage1
        '
        Me.optLastFMImage1.AutoSize = True
        Me.optLastFMImage1.Location = New System.Drawing.Point(27, 20)
        Me.optLastFMImage1.Name = "optLastFMImage1"
        Me.optLastFMImage1.Size = New System.Drawing.Size(111, 17)
        Me.optLastFMImage1.TabIndex = 15
        Me.optLastFMImage1.Text = "Artist and Album"
        Me.optLastFMImage1.UseVisualStyleBackColor = True
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.optCover4)
        Me.GroupPanel2.Controls.Add(Me.optCover3)
        Me.GroupPanel2.Controls.Add(Me.optCover2)
        Me.GroupPanel2.Controls.Add(Me.optCover1)
        Me.GroupPanel2.Controls.Add(Me.pnlWebservice)
        Me.GroupPanel2.Location = New System.Drawing.Point(3, 102)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(831, 116)
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.TabIndex = 1
        Me.GroupPanel2.Text = "Cover Search"
        '
        'pnlWebservice
        '
        Me.pnlWebservice.Controls.Add(Me.optWS6)
        Me.pnlWebservice.Controls.Add(Me.optWS5)
        Me.pnlWebservice.Controls.Add(Me.optWS4)
        Me.pnlWebservice.Controls.Add(Me.optWS3)
        Me.pnlWebservice.Controls.Add(Me.optWS2)
        Me.pnlWebservice.Controls.Add(Me.optWS1)
        Me.pnlWebservice.Location = New System.Drawing.Point(266, 9)
        Me.pnlWebservice.Name = "pnlWebservice"
        Me.pnlWebservice.Size = New System.Drawing.Size(230, 70)
        Me.pnlWebservice.TabIndex = 12
        '
        'optWS6
        '
        Me.optWS6.AutoSize = True
        Me.optWS6.Location = New System.Drawing.Point(105, 49)
        Me.optWS6.Name = "optWS6"
        Me.optWS6.Size = New System.Drawing.Size(94, 17)
        Me.optWS6.TabIndex = 17
        Me.optWS6.Text = "United States"
        Me.optWS6.UseVisualStyleBackColor = True
        '
        'optWS5
        '
        Me.optWS5.AutoSize = True
        Me.optWS5.Location = New System.Drawing.Point(105, 26)
        Me.optWS5.Name = "optWS5"
        Me.optWS5.Size = New System.Drawing.Size(116, 17)
        Me.optWS5.TabIndex = 16
        Me.optWS5.Text = "United Kingddom"
        Me.optWS5.UseVisualStyleBackColor = True
        '
        'optWS4
        '
        Me.optWS4.AutoSize = True
        Me.optWS4.Location = New System.Drawing.Point(105, 3)
        Me.optWS4.Name = "optWS4"
        Me.optWS4.Size = New System.Drawing.Size(55, 17)
        Me.optWS4.TabIndex = 15
        Me.optWS4.Text = "Japan"
        Me.optWS4.UseVisualStyleBackColor = True
        '
        'optWS3
        '
        Me.optWS3.AutoSize = True
        Me.optWS3.Location = New System.Drawing.Point(3, 49)
        Me.optWS3.Name = "optWS3"
        Me.optWS3.Size = New System.Drawing.Size(59, 17)
        Me.optWS3.TabIndex = 14
        Me.optWS3.Text = "France"
        Me.optWS3.UseVisualStyleBackColor = True
        '
        'optWS2
        '
        Me.optWS2.AutoSize = True
        Me.optWS2.Checked = True
        Me.optWS2.Location = New System.Drawing.Point(3, 26)
        Me.optWS2.Name = "optWS2"
        Me.optWS2.Size = New System.Drawing.Size(70, 17)
        Me.optWS2.TabIndex = 13
        Me.optWS2.TabStop = True
        Me.optWS2.Text = "Germany"
        Me.optWS2.UseVisualStyleBackColor = True
        '
        'optWS1
        '
        Me.optWS1.AutoSize = True
        Me.optWS1.Location = New System.Drawing.Point(3, 3)
        Me.optWS1.Name = "optWS1"
        Me.optWS1.Size = New System.Drawing.Size(64, 17)
        Me.optWS1.TabIndex = 12
        Me.optWS1.Text = "Canada"
        Me.optWS1.UseVisualStyleBackColor = True
        '
        'optCover4
        '
        Me.optCover4.AutoSize = True
        Me.optCover4.Location = New System.Drawing.Point(162, 35)
        Me.optCover4.Name = "optCover4"
        Me.optCover4.Size = New System.Drawing.Size(58, 17)
        Me.optCover4.TabIndex = 7
        Me.optCover4.TabStop = True
        Me.optCover4.Text = "Album"
        Me.optCover4.UseVisualStyleBackColor = True
        '
        'optCover3
        '
        Me.optCover3.AutoSize = True
        Me.optCover3.Location = New System.Drawing.Point(162, 12)
        Me.optCover3.Name = "optCover3"
        Me.optCover3.Size = New System.Drawing.Size(52, 17)
        Me.optCover3.TabIndex = 6
        Me.optCover3.TabStop = True
        Me.optCover3.Text = "Artist"
        Me.optCover3.UseVisualStyleBackColor = True
        '
        'optCover2
        '
        Me.optCover2.AutoSize = True
        Me.optCover2.Location = New System.Drawing.Point(27, 35)
        Me.optCover2.Name = "optCover2"
        Me.optCover2.Size = New System.Drawing.Size(93, 17)
        Me.optCover2.TabIndex = 5
        Me.optCover2.TabStop = True
        Me.optCover2.Text = "Artist + Song"
        Me.optCover2.UseVisualStyleBackColor = True
        '
        'optCover1
        '
        Me.optCover1.AutoSize = True
        Me.optCover1.Location = New System.Drawing.Point(27, 12)
        Me.optCover1.Name = "optCover1"
        Me.optCover1.Size = New System.Drawing.Size(99, 17)
        Me.optCover1.TabIndex = 4
        Me.optCover1.TabStop = True
        Me.optCover1.Text = "Artist + Album"
        Me.optCover1.UseVisualStyleBackColor = True
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.chkLoadNAS)
        Me.GroupPanel1.Controls.Add(Me.chkLoadCD)
        Me.GroupPanel1.Location = New System.Drawing.Point(3, 6)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(831, 90)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.Text = "Drive"
        '
        'chkLoadNAS
        '
        Me.chkLoadNAS.Location = New System.Drawing.Point(27, 32)
        Me.chkLoadNAS.Name = "chkLoadNAS"
        Me.chkLoadNAS.Size = New System.Drawing.Size(252, 23)
        Me.chkLoadNAS.TabIndex = 1
        Me.chkLoadNAS.Text = "Load NAS Content at Starttime (slower)"
        '
        'chkLoadCD
        '
        Me.chkLoadCD.Location = New System.Drawing.Point(27, 3)
        Me.chkLoadCD.Name = "chkLoadCD"
        Me.chkLoadCD.Size = New System.Drawing.Size(252, 23)
        Me.chkLoadCD.TabIndex = 0
        Me.chkLoadCD.Text = "Load CD Content at Starttime (slower)"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Settings"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.picLyricsWiki, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonX1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonX2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonX3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonX4, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(442, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(102, 239)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'picLyricsWiki
        '
        Me.picLyricsWiki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picLyricsWiki.Image = My.Resources.Resources.lyricWiki
        Me.picLyricsWiki.Location = New System.Drawing.Point(3, 123)
        Me.picLyricsWiki.Name = "picLyricsWiki"
        Me.picLyricsWiki.Size = New System.Drawing.Size(96, 84)
        Me.picLyricsWiki.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLyricsWiki.TabIndex = 6
        Me.picLyricsWiki.TabStop = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX1.Location = New System.Drawing.Point(3, 3)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(96, 24)
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "Search"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX2.Location = New System.Drawing.Point(3, 33)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(96, 24)
        Me.ButtonX2.TabIndex = 1
        Me.ButtonX2.Text = "Translate"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX3.Location = New System.Drawing.Point(3, 63)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(96, 24)
        Me.ButtonX3.TabIndex = 2
        Me.ButtonX3.Text = "Save"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX4.Location = New System.Drawing.Point(3, 93)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(96, 24)
        Me.ButtonX4.TabIndex = 3
        Me.ButtonX4.Text = "All Lyrics"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonX5, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonX6, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonX7, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonX8, 0, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(442, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(102, 239)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.lyricWiki
        Me.PictureBox1.Location = New System.Drawing.Point(3, 123)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX5.Location = New System.Drawing.Point(3, 3)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(96, 24)
        Me.ButtonX5.TabIndex = 0
        Me.ButtonX5.Text = "Search"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX6.Location = New System.Drawing.Point(3, 33)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(96, 24)
        Me.ButtonX6.TabIndex = 1
        Me.ButtonX6.Text = "Translate"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX7.Location = New System.Drawing.Point(3, 63)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(96, 24)
        Me.ButtonX7.TabIndex = 2
        Me.ButtonX7.Text = "Save"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX8.Location = New System.Drawing.Point(3, 93)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(96, 24)
        Me.ButtonX8.TabIndex = 3
        Me.ButtonX8.Text = "All Lyrics"
        '
        'Tagger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 535)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Tagger"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Tagger"
        Me.mnuSelect.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.sysTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.SplitContainer9.Panel1.ResumeLayout(False)
        Me.SplitContainer9.Panel2.ResumeLayout(False)
        Me.SplitContainer9.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmpPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel12.ResumeLayout(False)
        CType(Me.picTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.RibbonClientPanel1.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.picLyricsWiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    ''' <summary>
    ''' Both hashes are Shared, so they are built once for the class, and every Tagger instance
    ''' hands the same two objects to AuthData in Tagger_Load.
    ''' </summary>
    Private Shared API_KEY As New LastFmLib.MD5Hash("YOUR_LASTFM_API_KEY", True) ' setup your API_KEY
    Private Shared API_SECRET As New LastFmLib.MD5Hash("YOUR_LASTFM_API_SECRET", True) ' setup your API_SECRET

    ''' <summary>
    ''' Kill raises an error when no file matches the pattern, so the empty Catch keeps an empty or
    ''' missing tmp folder from stopping the form from closing.
    ''' </summary>
    Private Sub Tagger_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The stored DeleteAfter setting is read here, not chkDeleteAfter, so ticking the box
        ' without pressing Apply or Save has no effect when the form closes.
        If My.Settings.DeleteAfter = True Then
            Try
                ' The wildcard pattern removes only the files in tmp; subfolders and the folder
                ' itself stay, and Tagger_Load creates the folder again on the next start.
                Kill(My.Application.Info.DirectoryPath & "\tmp\" & "*.*")
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The order of the steps matters: LoadTree must run before any file node is added, because it
    ''' creates the size cell style, and the two combo lists are filled here and nowhere else.
    ''' </summary>
    Private Sub Tagger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set on load so later API20 calls from this form find the key and secret in the shared
        ' LastFmLib settings.
        API20.Settings.AuthData = New API20.Types.AuthData(API_KEY, API_SECRET, Nothing)

        ' These two boxes only mirror the stored values; btnSaveSettings_Click writes them back.
        chkLoadCD.Checked = My.Settings.LoadCDAtStart
        chkLoadNAS.Checked = My.Settings.LoadNASAtStart
        ' imgDir holds two images keyed folder1 and folder2, while the nodes that LoadTree adds
        ' take their images straight from the resources.
        sysTree.ImageList = imgDir
        LoadTree()
        ' SetPicDesc and AddGenres append items, so a second Load on the same form would list
        ' every name twice.
        SetPicDesc()
        AddGenres()

        ' Stored values 1 to 4 map to optCover1 to optCover4; any other value leaves every cover
        ' option unchecked.
        Select Case My.Settings.CoverSearch
            Case 1
                optCover1.Checked = True
            Case 2
                optCover2.Checked = True
            Case 3
                optCover3.Checked = True
            Case 4
                optCover4.Checked = True
        End Select

        ' Stored values 1 to 6 map to optWS1 to optWS6; any other value leaves every web service
        ' option unchecked.
        Select Case My.Settings.Webservice
            ' Checking one button clears the others in pnlWebservice, so this replaces the
            ' designer's default of optWS2. When no case matches, optWS2 keeps the check the
            ' designer gave it.
            Case 1
                optWS1.Checked = True
            Case 2
                optWS2.Checked = True
            Case 3
                optWS3.Checked = True
            Case 4
                optWS4.Checked = True
            Case 5
                optWS5.Checked = True
            Case 6
                optWS6.Checked = True
        End Select

        ' The box shows the stored value; FormClosing later reads My.Settings.DeleteAfter, not
        ' this box.
        chkDeleteAfter.Checked = My.Settings.DeleteAfter

        ' PictureBox hides AllowDrop from the designer, so drag and drop onto the preview has to
        ' be switched on in code.
        imgPreview.AllowDrop = True

        ' The folder path comes from the application directory, so every Tagger instance shares
        ' one tmp folder and the covers downloaded into it.
        _imgPath = Path.Combine(My.Application.Info.DirectoryPath, "tmp")
        ' CreateDirectory does nothing when the folder already exists and creates any missing
        ' parent folders, so it can run on every load.
        Directory.CreateDirectory(_imgPath)

        ' Only the stored values 0, 1 and 2 check a button here; any other value leaves all three
        ' unchecked.
        Select Case My.Settings.LastFMImage
            ' As with the web service group, the designer checks optLastFMImage2 before Load runs,
            ' so when no case matches, that button keeps its check.
            Case 0
                optLastFMImage1.Checked = True
            Case 1
                optLastFMImage2.Checked = True
            Case 2
                optLastFMImage3.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' The match is exact and case-sensitive, so callers pass a lowercased extension with its
    ''' leading dot. For example, "Song.MP3" gives ".MP3", LCase makes it ".mp3", and that returns
    ''' True. A file with no extension passes "" and gets False.
    ''' </summary>
    Public Function ProofExtension(ByVal strExt As String) As Boolean
        ' The flag starts False and each test can only set it True, so the result is True when the
        ' text equals any one of the listed extensions.
        Dim blnExtension As Boolean = False
        ' Every test runs even after a match, and the order of the tests does not change the
        ' result. The list covers audio formats as well as video containers such as .avi, .wmv,
        ' .mpeg and .mp4.
        If strExt = ".asf" Then blnExtension = True
        If strExt = ".wma" Then blnExtension = True
        If strExt = ".wmv" Then blnExtension = True
        If strExt = ".avi" Then blnExtension = True
        If strExt = ".flac" Then blnExtension = True
        If strExt = ".mpc" Then blnExtension = True
        If strExt = ".mp+" Then blnExtension = True
        If strExt = ".mpp" Then blnExtension = True
        If strExt = ".mpeg" Then blnExtension = True
        If strExt = ".mpg" Then blnExtension = True
        If strExt = ".mpe" Then blnExtension = True
        If strExt = ".mpv3" Then blnExtension = True
        If strExt = ".mp3" Then blnExtension = True
        If strExt = ".mp4" Then blnExtension = True
        If strExt = ".m4a" Then blnExtension = True
        If strExt = ".m4v" Then blnExtension = True
        If strExt = ".m4r" Then blnExtension = True
        If strExt = ".m4p" Then blnExtension = True
        If strExt = ".ogg" Then blnExtension = True
        If strExt = ".wav" Then blnExtension = True
        If strExt = ".wv" Then blnExtension = True
        If strExt = ".flac" Then blnExtension = True

        ' LoadDirectories, treefile_nodeclick and SaveTag all call this function, so adding an
        ' extension here changes which files are listed, read and tagged.
        Return blnExtension
    End Function

    ''' <summary>
    ''' With one node selected, every field is shown, including lyrics, pictures and audio
    ''' properties, and title and track stay editable. With several selected, the fields come from
    ''' the first selected node only, and title and track are locked because they differ per file.
    ''' </summary>
    Private Sub treefile_nodeclick(ByVal sender As Object, ByVal e As EventArgs) Handles treeFile.NodeClick
        ' With nothing selected, the fields keep whatever they last showed.
        If treeFile.SelectedNodes.Count = 0 Then Exit Sub
        ' In both branches, file comes from the first selected node.
        Dim file As FileInfo
        ' The artist information box is cleared on every click before the extension test, so it is
        ' empty even when the method exits early.
        txtArtistInfo.Text = ""
        If treeFile.SelectedNodes.Count = 1 Then
            ' Only the single-selection branch resets the picture pane; with several files
            ' selected, the earlier cover results and preview stay.
            picView.Items.Clear()
            imgPreview.Image = Nothing
            cmbPicType.Text = ""
            txtPicDesc.Text = ""
            txtMimeType.Text = ""

            ' AddOneFile stores the full path string in Tag, so ToString gives the path back
            ' unchanged.
            Dim strPath As String = treeFile.SelectedNodes(0).Tag.ToString
            file = My.Computer.FileSystem.GetFileInfo(strPath)
            Dim strExt As String = LCase(file.Extension)
            ' An unsupported extension exits after the picture fields are cleared, so the text
            ' fields still hold the previous file's values.
            If Not ProofExtension(LCase(file.Extension)) = True Then Exit Sub
            ' GenericTag loads the fields once in ReadFromTag, and all the text boxes below are
            ' copied from that one read.
            Dim tag As GenericTag = New GenericTag(file.FullName)
            tag.ReadFromTag()
            txtTagTitle.Text = tag.Title
            txtArtist.Text = tag.FirstPerformer
            txtAlbum.Text = tag.Album
            txtTrack.Text = tag.Track
            txtTracks.Text = tag.TrackCount
            txtGenre.Text = tag.FirstGenre
            txtComment.Text = tag.Comment
            txtYear.Text = tag.Year
            ' Lyrics are loaded only here, so in the multi-selection branch txtLyrics keeps
            ' whatever it showed before.
            txtLyrics.Text = tag.Lyrics
            ' ReadPic and FileProps each open and read the file again, each with its own
            ' GenericTag.
            ReadPic(file.FullName)
            FileProps(file.FullName)
            ' These boxes are switched back on because an earlier multi-selection click may have
            ' disabled them.
            txtTagTitle.Enabled = True
            txtTrack.Enabled = True
        Else
            ' The first selected node supplies the values shown for the whole selection.
            Dim strPath As String = treeFile.SelectedNodes(0).Tag.ToString
            file = My.Computer.FileSystem.GetFileInfo(strPath)
            Dim strExt As String = LCase(file.Extension)
            ' Only the first node's extension is tested; the other selected files are not checked
            ' here.
            If Not ProofExtension(LCase(file.Extension)) = True Then Exit Sub
            Dim tag As GenericTag = New GenericTag(file.FullName)
            tag.ReadFromTag()
            txtTagTitle.Text = tag.Title
            txtArtist.Text = tag.FirstPerformer
            txtAlbum.Text = tag.Album
            txtTrack.Text = tag.Track
            txtTracks.Text = tag.TrackCount
            txtGenre.Text = tag.FirstGenre
            txtComment.Text = tag.Comment
            txtYear.Text = tag.Year
            ' The first file's picture is shown for the whole selection. FileProps is not called
            ' in this branch, so the properties label keeps the details of the last single file.
            ReadPic(file.FullName)
            ' Title and track are disabled so one value is not typed in for every selected file.
            txtTagTitle.Enabled = False
            txtTrack.Enabled = False
            ReadPic(file.FullName)
        End If
    End Sub

    ''' <summary>
    ''' The audio properties of one file are shown as text lines in lblFileProperties.
    ''' </summary>
    Public Sub FileProps(ByVal strFile As String)

        Dim strProperties As String = ""
        Dim fi As FileInfo
        fi = New FileInfo(strFile)
        Dim strExt As String = LCase(fi.Extension)

        ' The properties come from a separate GenericTag read of the same path, not from the
        ' caller's read.
        Dim tag As GenericTag = New GenericTag(strFile)
        tag.ReadFromTag()

        Dim strProps As String = ""
        ' If reading a property fails, the lines built so far are kept, and the label shows a
        ' partial list rather than nothing.
        Try
            ' Each line ends in vbLf, so the label shows one property per line. For a 44100 Hz
            ' stereo file, two of the lines read "Channels: 2" and "SampleRate: 44100 Hz".
            strProps = strProps & "Format: " & tag.Properties.Description & vbLf
            strProps = strProps & "Bitrate: " & tag.Properties.AudioBitrate & vbLf
            strProps = strProps & "Channels: " & tag.Properties.AudioChannels & vbLf
            strProps = strProps & "SampleRate: " & tag.Properties.AudioSampleRate & " Hz" & vbLf
            ' Minutes is the 0 to 59 part of the TimeSpan, so hours are not shown. For example,
            ' 1:02:05 shows as "02:05" and 3 min 7 s as "03:07".
            strProps = strProps & "Duration: " & Format(tag.Properties.Duration.Minutes, "00") & ":" & Format(tag.Properties.Duration.Seconds, "00") & vbLf
        Catch ex As Exception
        End Try
        ' The label is always set. If the Try failed on its first line, the label is cleared to an
        ' empty string.
        lblFileProperties.Text = strProps
    End Sub

    ''' <summary>
    ''' The toolbar buttons and the context menu items call the same SelectAll and SelectNone
    ''' helpers.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        SelectAll()
    End Sub

    Private Sub btnSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNone.Click
        SelectNone()
    End Sub

    ''' <summary>
    ''' With one node selected, the form is saved to that file. Otherwise, every selected top-level
    ''' node in treeFile gets the same values, title and track included.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Any count other than one goes to the loop. That includes zero, where no node is selected
        ' and nothing is written.
        If treeFile.SelectedNodes.Count = 1 Then
            ' New lists are made for each save, so a tag never shares its list with another file's
            ' tag.
            Dim artists As List(Of String) = New List(Of String)
            Dim genre As List(Of String) = New List(Of String)
            ' The node Tag holds the file's full path.
            Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)
            Dim strExt As String = LCase(file.Extension)
            Dim tag As GenericTag = New GenericTag(file.FullName)
            ' The tag is read first, so fields the form does not write, such as pictures and
            ' lyrics, are kept when it is saved.
            tag.ReadFromTag()
            tag.Title = txtTagTitle.Text
            tag.Album = txtAlbum.Text
            tag.Comment = txtComment.Text
            tag.Year = txtYear.Text
            tag.Track = txtTrack.Text
            artists.Add(txtArtist.Text)
            genre.Add(txtGenre.Text)
            ' The same one-entry list becomes both the album artists and the performers, so any
            ' other performers stored in the file are replaced by the single name typed.
            tag.AlbumArtists = artists
            tag.Genres = genre
            tag.Performers = artists
            tag.TrackCount = txtTracks.Text

            ' A failed save is ignored silently and no message is shown.
            Try
                tag.SaveToTag()
            Catch ex As Exception
            End Try

        Else
            ' treeFile holds one flat level of file nodes, so walking its top-level nodes reaches
            ' every file; nodes that are not selected are skipped.
            For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                If node.IsSelected = True Then
                    Dim artists As List(Of String) = New List(Of String)
                    Dim genre As List(Of String) = New List(Of String)
                    Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                    Dim strExt As String = LCase(file.Extension)
                    Dim tag As GenericTag = New GenericTag(file.FullName)
                    tag.ReadFromTag()
                    ' In this branch the title and track boxes hold values from the first selected
                    ' file, or from Paste, so every selected file receives that same title and
                    ' track.
                    tag.Title = txtTagTitle.Text
                    tag.Album = txtAlbum.Text
                    tag.Comment = txtComment.Text
                    tag.Year = txtYear.Text
                    tag.Track = txtTrack.Text
                    artists.Add(txtArtist.Text)
                    genre.Add(txtGenre.Text)
                    tag.AlbumArtists = artists
                    tag.Genres = genre
                    tag.Performers = artists
                    tag.TrackCount = txtTracks.Text

                    ' A failed save on one file does not stop the loop, so the remaining selected
                    ' files are still written.
                    Try
                        tag.SaveToTag()
                    Catch ex As Exception
                    End Try

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' btnSource picks what is copied to every selected top-level node: 0 artist (performers and
    ''' album artists), 1 album, 2 track count, 3 year, 4 genre, 5 comment, 6 all shared fields. Any
    ''' other value writes nothing.
    ''' </summary>
    Public Sub CopyTagToAll(ByVal btnSource As Integer)
        ' The wait cursor is reset only at the end of the method.
        Me.Cursor = Cursors.WaitCursor
        ' Each case reads the file's tag before it changes one field, so every field the case does
        ' not name keeps its stored value.
        Select Case btnSource
            Case 0
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim artists As List(Of String) = New List(Of String)
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        ' The artist goes in as a one-entry list, so a file with several
                        ' performers is left with only this one.
                        artists.Add(txtArtist.Text)
                        tag.Performers = artists
                        tag.AlbumArtists = artists
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try

                    End If
                Next
            Case 1
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        tag.Album = txtAlbum.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            ' Case 2 writes only the track count and gives every selected file the same value.
            Case 2
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        tag.TrackCount = txtTracks.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Case 3
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        tag.Year = txtYear.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Case 4
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim genre As List(Of String) = New List(Of String)
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        genre.Add(txtGenre.Text)
                        tag.Genres = genre
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Case 5
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        tag.Comment = txtComment.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
            ' Case 6 writes every shared field. Lyrics and pictures also stay, because they come
            ' from the read and are never assigned.
            Case 6
                For Each node As DevComponents.AdvTree.Node In treeFile.Nodes
                    If node.IsSelected = True Then
                        Dim artists As List(Of String) = New List(Of String)
                        Dim genre As List(Of String) = New List(Of String)
                        Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(node.Tag)
                        Dim tag As GenericTag = New GenericTag(file.FullName)
                        tag.ReadFromTag()
                        artists.Add(txtArtist.Text)
                        genre.Add(txtGenre.Text)
                        ' Each file's own track and title are read before the shared fields are
                        ' written, so they are kept when the shared values are copied.
                        Dim track As String = tag.Track
                        Dim title As String = tag.Title
                        tag.Performers = artists
                        tag.AlbumArtists = artists
                        tag.Title = title
                        tag.Track = track
                        tag.Album = txtAlbum.Text
                        tag.TrackCount = txtTracks.Text
                        tag.Year = txtYear.Text
                        tag.Genres = genre
                        tag.Comment = txtComment.Text
                        Try
                            tag.SaveToTag()
                        Catch ex As Exception
                        End Try
                    End If
                Next
        End Select

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Button6 copies the track count, Button1 copies the artist and Button2 copies the album, each
    ''' by index into CopyTagToAll.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The tooltips set in InitializeComponent name the same fields as these indices.
        CopyTagToAll(2)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CopyTagToAll(0)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CopyTagToAll(1)
    End Sub


#Region " Windows Form Designer generated code "


#End Region



    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Button3 sits in the Year row, so it passes 3.
        CopyTagToAll(3)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Button4 sits in the Genre row and passes 4.
        CopyTagToAll(4)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Button5, beside the comment box, passes 5.
        CopyTagToAll(5)
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Button7 passes 6, which copies every shared field and keeps each file's own title and
        ' track.
        CopyTagToAll(6)
    End Sub

    ''' <summary>
    ''' Copies the raw bytes of a tag picture into a memory stream. The stream is created with the
    ''' exact length of the data, so it never has to grow.
    ''' </summary>
    Function PictureToImage(ByVal pic As TagLib.IPicture) As System.Drawing.Image
        Dim img As System.Drawing.Image = Nothing
        ' pic.Data is a TagLib ByteVector whose Data property is the plain byte array, so the
        ' stream is sized to the picture's byte count.
        Using stream As New System.IO.MemoryStream(pic.Data.Data.Length)
            stream.Write(pic.Data.Data, 0, pic.Data.Data.Length)
            stream.Flush()
            img = System.Drawing.Image.FromStream(stream)
            stream.Close()
        End Using

        ' The method either returns the decoded image or lets the exception from FromStream reach
        ' the caller.
        Return img
    End Function

    ''' <summary>
    ''' Only the first embedded picture is shown. If the tag has no pictures, the description and
    ''' MIME type text boxes keep their earlier values.
    ''' </summary>
    Sub ReadPic(ByVal strFile As String)
        ' The old image is cleared first, so a file without pictures leaves the box empty instead
        ' of showing the previous cover.
        picTag.Image = Nothing
        Dim t As GenericTag
        Try
            ' ReadPic makes its own GenericTag, so it reads the file apart from whatever its
            ' caller has already read.
            t = New GenericTag(strFile)
            t.ReadFromTag()
            If t.Pictures.Count > 0 Then
                ' Pictures(0).Image can be Nothing. The box then stays empty, while the
                ' description and MIME type are still shown.
                picTag.Image = t.Pictures(0).Image
                txtPicDesc.Text = t.Pictures(0).Description
                txtMimeType.Text = t.Pictures(0).MimeType
            End If
        Catch ex As Exception
            ' Only the failure path clears cmbPicType; the success path never sets the picture
            ' type box.
            picTag.Image = Nothing
            cmbPicType.Text = ""
            txtPicDesc.Text = ""
            txtMimeType.Text = ""
        End Try
        ' The cursor is reset on both the success path and the failure path.
        Me.Cursor = Cursors.Default
    End Sub

    Sub SetPicDesc()
        ' The order of these names must not change: index i matches the TagLib PictureType value i
        ' and the ID3v2 picture type code, from 0 for Other to 20 for PublisherLogo. Items are
        ' appended, so calling this twice lists every name twice.
        Dim tstrIN() As String = {"Other", "FileIcon", "OtherFileIcon", _
                                "FrontCover", "BackCover", "LeafletPage", "Media", _
                                "LeadArtist", "Artist", "Conductor", "Band", _
                                "Composer", "Lyricist", "RecordingLocation", _
                                "DuringRecording", "DuringPerformance", "MovieScreenCapture", _
                                 "ColoredFish", "Illustration", "BandLogo", "PublisherLogo"}
        ' i runs from 0 to 20, adding one combo item for each name.
        Dim i As Integer
        For i = 0 To tstrIN.Length - 1
            cmbPicType.Items.Add(tstrIN(i))
        Next
    End Sub

    ''' <summary>
    ''' Items are appended, so calling this twice lists every genre twice. The position of an entry
    ''' is not an ID3v1 genre number, because the list is not in that numeric order.
    ''' </summary>
    Sub AddGenres()
        ' Nothing sorts these entries here, so the drop-down shows them in the order of these
        ' calls; the box also takes text typed in that is not in the list.
        txtGenre.Items.Add("A capella")
        txtGenre.Items.Add("Acid")
        txtGenre.Items.Add("Acid Jazz")
        txtGenre.Items.Add("Acid Punk")
        txtGenre.Items.Add("Acoustic")
        txtGenre.Items.Add("Alternative")
        txtGenre.Items.Add("AlternRock")
        txtGenre.Items.Add("Ambient")
        txtGenre.Items.Add("Anime")
        txtGenre.Items.Add("Avantgarde")
        txtGenre.Items.Add("Ballad")
        txtGenre.Items.Add("Bass")
        txtGenre.Items.Add("Beat")
        txtGenre.Items.Add("Bebob")
        txtGenre.Items.Add("Big Band")
        txtGenre.Items.Add("Black Metal")
        txtGenre.Items.Add("Bluegrass")
        txtGenre.Items.Add("Blues")
        txtGenre.Items.Add("Booty Bass")
        txtGenre.Items.Add("BritPop")
        txtGenre.Items.Add("Cabaret")
        txtGenre.Items.Add("Celtic")
        txtGenre.Items.Add("Chamber Music")
        txtGenre.Items.Add("Chanson")
        txtGenre.Items.Add("Chorus")
        txtGenre.Items.Add("Christian Gangsta Rap")
        txtGenre.Items.Add("Christian Rap")
        txtGenre.Items.Add("Christian Rock")
        txtGenre.Items.Add("Classic Rock")
        txtGenre.Items.Add("Classical")
        txtGenre.Items.Add("Club")
        txtGenre.Items.Add("Club House")
        txtGenre.Items.Add("Comedy")
        txtGenre.Items.Add("Contemporary Christian")
        txtGenre.Items.Add("Country")
        txtGenre.Items.Add("Crossover")
        txtGenre.Items.Add("Cult")
        txtGenre.Items.Add("Dance")
        txtGenre.Items.Add("Dance Hall")
        txtGenre.Items.Add("Darkwave")
        txtGenre.Items.Add("Death Metal")
        txtGenre.Items.Add("Disco")
        txtGenre.Items.Add("Dream")
        txtGenre.Items.Add("Drum & Bass")
        txtGenre.Items.Add("Drum Solo")
        txtGenre.Items.Add("Duet")
        txtGenre.Items.Add("Easy Listening")
        txtGenre.Items.Add("Electronic")
        txtGenre.Items.Add("Ethnic")
        txtGenre.Items.Add("Eurodance")
        txtGenre.Items.Add("Euro-House")
        txtGenre.Items.Add("Euro-Techno")
        txtGenre.Items.Add("Fast Fusion")
        txtGenre.Items.Add("Folk")
        txtGenre.Items.Add("Folk/Rock")
        txtGenre.Items.Add("Folklore")
        txtGenre.Items.Add("Freestyle")
        txtGenre.Items.Add("Funk")
        txtGenre.Items.Add("Fusion")
        txtGenre.Items.Add("Game")
        txtGenre.Items.Add("Gangsta")
        txtGenre.Items.Add("Goa")
        txtGenre.Items.Add("Gospel")
        txtGenre.Items.Add("Gothic")
        txtGenre.Items.Add("Gothic Rock")
        txtGenre.Items.Add("Grunge")
        txtGenre.Items.Add("Hard Rock")
        txtGenre.Items.Add("Hardcore")
        txtGenre.Items.Add("Heavy Metal")
        txtGenre.Items.Add("Hip-Hop")
        txtGenre.Items.Add("House")
        txtGenre.Items.Add("Humour")
        txtGenre.Items.Add("Indie")
        txtGenre.Items.Add("Industrial")
        txtGenre.Items.Add("Instrumental")
        txtGenre.Items.Add("Instrumental Pop")
        txtGenre.Items.Add("Instrumental Rock")
        txtGenre.Items.Add("Jazz")
        txtGenre.Items.Add("Jazz+Funk")
        txtGenre.Items.Add("JPop")
        txtGenre.Items.Add("Jungle")
        txtGenre.Items.Add("Latin")
        txtGenre.Items.Add("Lo-Fi")
        txtGenre.Items.Add("Meditative")
        txtGenre.Items.Add("Merengue")
        txtGenre.Items.Add("Metal")
        txtGenre.Items.Add("Musical")
        txtGenre.Items.Add("National Folk")
        txtGenre.Items.Add("Native American")
        txtGenre.Items.Add("Negerpunk")
        txtGenre.Items.Add("New Age")
        txtGenre.Items.Add("New Wave")
        txtGenre.Items.Add("Noise")
        txtGenre.Items.Add("Oldies")
        txtGenre.Items.Add("Opera")
        txtGenre.Items.Add("Other")
        txtGenre.Items.Add("Polka")
        txtGenre.Items.Add("Polsk Punk")
        txtGenre.Items.Add("Pop")
        txtGenre.Items.Add("Pop/Funk")
        txtGenre.Items.Add("Pop-Folk")
        txtGenre.Items.Add("Porn Groove")
        txtGenre.Items.Add("Power Ballad")
        txtGenre.Items.Add("Pranks")
        txtGenre.Items.Add("Primus")
        txtGenre.Items.Add("Progressive Rock")
        txtGenre.Items.Add("Psychadelic")
        txtGenre.Items.Add("Psychedelic Rock")
        txtGenre.Items.Add("Punk")
        txtGenre.Items.Add("Punk Rock")
        txtGenre.Items.Add("R&B")
        txtGenre.Items.Add("Rap")
        txtGenre.Items.Add("Rave")
        txtGenre.Items.Add("Reggae")
        txtGenre.Items.Add("Retro")
        txtGenre.Items.Add("Revival")
        txtGenre.Items.Add("Rhythmic Soul")
        txtGenre.Items.Add("Rock")
        txtGenre.Items.Add("Rock & Roll")
        txtGenre.Items.Add("Salsa")
        txtGenre.Items.Add("Samba")
        txtGenre.Items.Add("Satire")
        txtGenre.Items.Add("Showtunes")
        txtGenre.Items.Add("Ska")
        txtGenre.Items.Add("Slow Jam")
        txtGenre.Items.Add("Slow Rock")
        txtGenre.Items.Add("Sonata")
        txtGenre.Items.Add("Soul")
        txtGenre.Items.Add("Sound Clip")
        txtGenre.Items.Add("Soundtrack")
        txtGenre.Items.Add("Southern Rock")
        txtGenre.Items.Add("Space")
        txtGenre.Items.Add("Speech")
        txtGenre.Items.Add("Swing")
        txtGenre.Items.Add("Symphonic Rock")
        txtGenre.Items.Add("Symphony")
        txtGenre.Items.Add("Synthpop")
        txtGenre.Items.Add("Tango")
        txtGenre.Items.Add("Techno")
        txtGenre.Items.Add("Techno-Industrial")
        txtGenre.Items.Add("Terror")
        txtGenre.Items.Add("Thrash Metal")
        txtGenre.Items.Add("Top 40")
        txtGenre.Items.Add("Trailer")
        txtGenre.Items.Add("Trance")
        txtGenre.Items.Add("Tribal")
        txtGenre.Items.Add("Trip-Hop")
        txtGenre.Items.Add("Vocal")
        ' The last four names come after the alphabetical block, so they appear at the end of the
        ' drop-down.
        txtGenre.Items.Add("Unknown")
        txtGenre.Items.Add("Holiday")
        txtGenre.Items.Add("Karaoke")
        txtGenre.Items.Add("Promos")
    End Sub
    ''' <summary>
    ''' Both buttons run this handler, and My.Settings changes in memory in either case.
    ''' </summary>
    Private Sub btnSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSettings.Click, btnApply.Click

        ' Tagger_Load reads these two values back into the check boxes on the next start.
        My.Settings.LoadCDAtStart = chkLoadCD.Checked
        My.Settings.LoadNASAtStart = chkLoadNAS.Checked

        ' The radio buttons are read one at a time. If none in a group is checked, the stored
        ' setting keeps its old value.
        If optCover1.Checked = True Then
            ' Only one button per group can be checked, so at most one of these four assignments
            ' runs.
            My.Settings.CoverSearch = 1
        End If

        If optCover2.Checked = True Then
            My.Settings.CoverSearch = 2
        End If

        If optCover3.Checked = True Then
            My.Settings.CoverSearch = 3
        End If

        If optCover4.Checked = True Then
            My.Settings.CoverSearch = 4
        End If

        ' Values 1 to 6 follow the button order Canada, Germany, France, Japan, United Kingdom,
        ' United States, which btnCoverSearch_Click uses to pick the store.
        If optWS1.Checked = True Then
            My.Settings.Webservice = 1
        End If

        If optWS2.Checked = True Then
            My.Settings.Webservice = 2
        End If

        If optWS3.Checked = True Then
            My.Settings.Webservice = 3
        End If

        If optWS4.Checked = True Then
            My.Settings.Webservice = 4
        End If

        If optWS5.Checked = True Then
            My.Settings.Webservice = 5
        End If
        If optWS6.Checked = True Then
            My.Settings.Webservice = 6
        End If


        ' FormClosing reads this setting, so after Apply the new value already decides whether tmp
        ' is emptied on close.
        My.Settings.DeleteAfter = chkDeleteAfter.Checked

        ' LastFMImage starts at 0, while CoverSearch and Webservice start at 1.
        If optLastFMImage1.Checked Then
            My.Settings.LastFMImage = 0
        End If
        If optLastFMImage2.Checked Then
            My.Settings.LastFMImage = 1
        End If
        If optLastFMImage3.Checked Then
            My.Settings.LastFMImage = 2
        End If
        ' Nothing set above is kept past the session until Save writes it; Apply keeps it for this
        ' session only.
        If sender Is btnSaveSettings Then My.Settings.Save()

    End Sub

    ''' <summary>
    ''' The menu opens only for the exact string "Right". It is shown in screen coordinates at the
    ''' mouse position.
    ''' </summary>
    Sub ShowContext(ByVal mB As String)
        ' The comparison is exact and case-sensitive, so any other string, including "right",
        ' shows nothing.
        If mB = "Right" Then
            ' MousePosition gives the cursor position in screen coordinates.
            Dim Instance_Point As System.Drawing.Point = MousePosition
            ' X comes from the first read and Y from a second read of MousePosition, so the two
            ' can come from different moments if the mouse moves between them.
            Dim NewPoint As New System.Drawing.Point(Instance_Point.X, MousePosition.Y)
            ' Show with a Point opens the menu at that screen position; its two items run
            ' SelectAll and SelectNone.
            mnuSelect.Show(NewPoint)
        End If
    End Sub

    Sub SelectAll()
        ' intCount is never changed, so it stays 0.
        Dim intCount As Integer
        For Each n As DevComponents.AdvTree.Node In treeFile.Nodes
            ' Each node is inserted at position 0, so SelectedNodes ends up in reverse tree order
            ' and SelectedNodes(0) is the last file. Handlers that use the first selected node
            ' then work on that file.
            treeFile.SelectedNodes.Insert(intCount, n)
        Next
    End Sub
    Sub SelectNone()
        ' Clearing the collection deselects every node in treeFile.
        treeFile.SelectedNodes.Clear()
    End Sub
    Private Sub contextSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextSelectAll.Click
        SelectAll()
    End Sub
    Private Sub contextSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextSelectNone.Click
        SelectNone()
    End Sub
    ''' <summary>
    ''' Only the first dropped file is used. A file that is not an image, or cannot be read, only
    ''' shows the message box.
    ''' </summary>
    Private Sub imgPreview_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles imgPreview.DragDrop
        Try
            ' FileDrop data is an array of path strings, and GetValue(0) takes the first path.
            ' Image.FromFile keeps the file open for as long as the image is in use.
            Me.imgPreview.Image = System.Drawing.Image.FromFile(CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        Catch Ex As Exception
            ' Any failure, such as a file that is not an image or cannot be read, ends here, and
            ' the preview keeps its previous image.
            System.Windows.Forms.MessageBox.Show("Error Doing Drag/Drop")
        End Try
    End Sub

    Private Sub imgpreview_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles imgPreview.DragEnter
        ' The effect is set only for file drops. Any other data keeps the effect at None, and then
        ' no DragDrop event fires.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Copy is the only effect offered, so a drop never moves or deletes the source file.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Webservice is read from My.Settings, so a newly checked radio button takes effect only after
    ''' Apply or Save.
    ''' </summary>
    Private Sub btnCoverSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCoverSearch.Click
        ' Values of Webservice outside 1 to 6 start no search.
        Select Case My.Settings.Webservice
            Case 1
                coverSearchCA()

            Case 2
                coverSearchDE()

            Case 3
                coverSearchFR()

            Case 4
                coverSearchJP()

            Case 5
                coverSearchUK()

            Case 6
                coverSearchUS()
        End Select
    End Sub


    ''' <summary>
    ''' This is the same as the other store searches, except that it uses the Image search index
    ''' where the others use Music.
    ''' </summary>
    Sub coverSearchJP()
        ' The JP request type comes from the library's JP namespace; apart from the index, the
        ' steps match the FR, CA and UK searches.
        Dim req As New Matizha.AmazonECSNet.JP.SearchRequest()
        Dim tag As TagLib.File
        Dim appDir As String = _imgPath
        Dim itm As ListViewItem
        Dim f As System.IO.FileInfo
        Dim myItems As Matizha.AmazonECSNet.JP.WebServices.Items = Nothing
        Dim searchTxt As String = ""

        req.SubscriptionId = "YOUR_AWS_SUBSCRIPTION_ID"
        req.SearchIndex = Matizha.AmazonECSNet.JP.SearchIndex.Image

        ' These early exits come before the wait cursor is set, so there is no cursor to restore
        ' when no file is selected or the file is not an MP3.
        If treeFile.SelectedNodes.Count = 0 Then Exit Sub

        ' Only the first selected node is searched. Its Tag holds the full path of the file.
        f = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)

        ' The extension test ignores case, so ".MP3" passes as well.
        Dim ext As String = LCase(f.Extension)
        ' Only MP3 files are searched, although ProofExtension accepts many more types for the
        ' file list.
        If ext <> ".mp3" Then Exit Sub

        ' Create sits outside both Try blocks, so a file TagLib cannot open raises an exception
        ' out of this method before the wait cursor is set.
        tag = TagLib.File.Create(f.FullName)
        ' With create set to False no new tag is added to the file in memory when one is missing.
        ' FirstPerformer, Album and Title can then be empty and give empty keywords.
        tag.GetTag(TagLib.TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        ' CoverSearch picks the search keywords: 1 is artist and album, 2 is artist and title, 3
        ' is artist alone, 4 is album alone. For 5 or 6 the keywords stay empty.
        Select Case My.Settings.CoverSearch
            Case 1
                ' With setting 1, performer "A" and album "B" give the keywords "A B"; an empty
                ' performer gives " B", with a leading space.
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Album

            Case 2
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Title

            Case 3
                searchTxt = tag.Tag.FirstPerformer

            Case 4
                searchTxt = tag.Tag.Album
        End Select

        req.Keywords = searchTxt


        Try
            ' The search and the loop over its results share the outer Try, so a failed request
            ' ends the search with no new items.
            myItems = req.Search(False)

            For Each myItem As Matizha.AmazonECSNet.JP.WebServices.Item In myItems.Item

                ' A failure on one result skips only that result. Results already added stay in
                ' the list, and the loop goes on to the next one.
                Try
                    ' Load with a URL downloads the image synchronously into the hidden tmpPic
                    ' box, which serves only to hold each download.
                    tmpPic.Load(myItem.LargeImage.URL)
                    ' Each cover is written to _imgPath as its ASIN plus ".jpg" and then read back
                    ' from that file for the image list. A repeated ASIN overwrites the earlier
                    ' file.
                    tmpPic.Image.Save(appDir & "/" & myItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    ' The size is set after the image has loaded and been saved, so the file on
                    ' disk keeps the full size of the downloaded image.
                    tmpPic.Height = 100
                    tmpPic.Width = 100

                    ' Results are appended and the list view is never cleared here, so covers from
                    ' earlier searches stay next to the new ones.
                    picView.LargeImageList = picList
                    ' picList's ImageSize is 32 by 32 from the designer, so the list stores a
                    ' small thumbnail of the saved file. Assigning LargeImageList on every result
                    ' changes nothing after the first.
                    picList.Images.Add(myItem.ASIN, System.Drawing.Image.FromFile(appDir & "/" & myItem.ASIN & ".jpg"))

                    ' The item caption is the EAN, the image is found through ASIN as the
                    ' ImageKey, and Tag keeps the large image URL of the cover.
                    itm = picView.Items.Add(myItem.ItemAttributes.EAN.ToString)
                    itm.Tag = myItem.LargeImage.URL.ToString
                    itm.ImageKey = myItem.ASIN
                Catch ex2 As Exception
                    'oh dear...
                End Try
            Next
        Catch ex As Exception
            'oh dear...

        End Try
        ' Both Try blocks swallow their exceptions, so this line runs after a search whether it
        ' worked or failed.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same steps as coverSearchJP, but against the French store with the Music index.
    ''' </summary>
    Sub coverSearchFR()
        Dim req As New Matizha.AmazonECSNet.FR.SearchRequest()
        Dim tag As TagLib.File
        Dim appDir As String = _imgPath
        Dim itm As ListViewItem
        Dim f As System.IO.FileInfo
        Dim myItems As Matizha.AmazonECSNet.FR.WebServices.Items = Nothing
        Dim searchTxt As String = ""

        req.SubscriptionId = "YOUR_AWS_SUBSCRIPTION_ID"

        req.SearchIndex = Matizha.AmazonECSNet.FR.SearchIndex.Music

        If treeFile.SelectedNodes.Count = 0 Then Exit Sub

        f = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)

        Dim ext As String = LCase(f.Extension)
        If ext <> ".mp3" Then Exit Sub

        tag = TagLib.File.Create(f.FullName)
        tag.GetTag(TagLib.TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        Select Case My.Settings.CoverSearch
            Case 1
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Album

            Case 2
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Title

            Case 3
                searchTxt = tag.Tag.FirstPerformer

            Case 4
                searchTxt = tag.Tag.Album
        End Select

        req.Keywords = searchTxt


        Try
            myItems = req.Search(False)

            For Each myItem As Matizha.AmazonECSNet.FR.WebServices.Item In myItems.Item

                Try
                    tmpPic.Load(myItem.LargeImage.URL)
                    tmpPic.Image.Save(appDir & "/" & myItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    tmpPic.Height = 100
                    tmpPic.Width = 100

                    picView.LargeImageList = picList
                    picList.Images.Add(myItem.ASIN, System.Drawing.Image.FromFile(appDir & "/" & myItem.ASIN & ".jpg"))

                    itm = picView.Items.Add(myItem.ItemAttributes.EAN.ToString)
                    itm.Tag = myItem.LargeImage.URL.ToString
                    itm.ImageKey = myItem.ASIN
                Catch ex2 As Exception
                    'oh dear...
                End Try
            Next
        Catch ex As Exception
            'oh dear...

        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same steps as coverSearchJP, but against the Canadian store with the Music index.
    ''' </summary>
    Sub coverSearchCA()
        Dim req As New Matizha.AmazonECSNet.CA.SearchRequest()
        Dim tag As TagLib.File
        Dim appDir As String = _imgPath
        Dim itm As ListViewItem
        Dim f As System.IO.FileInfo
        Dim myItems As Matizha.AmazonECSNet.CA.WebServices.Items = Nothing
        Dim searchTxt As String = ""

        req.SubscriptionId = "YOUR_AWS_SUBSCRIPTION_ID"

        req.SearchIndex = Matizha.AmazonECSNet.CA.SearchIndex.Music

        If treeFile.SelectedNodes.Count = 0 Then Exit Sub

        f = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)

        Dim ext As String = LCase(f.Extension)
        If ext <> ".mp3" Then Exit Sub

        tag = TagLib.File.Create(f.FullName)
        tag.GetTag(TagLib.TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        Select Case My.Settings.CoverSearch
            Case 1
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Album

            Case 2
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Title

            Case 3
                searchTxt = tag.Tag.FirstPerformer

            Case 4
                searchTxt = tag.Tag.Album
        End Select

        req.Keywords = searchTxt


        Try
            myItems = req.Search(False)

            For Each myItem As Matizha.AmazonECSNet.CA.WebServices.Item In myItems.Item

                Try
                    tmpPic.Load(myItem.LargeImage.URL)
                    tmpPic.Image.Save(appDir & "/" & myItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    tmpPic.Height = 100
                    tmpPic.Width = 100

                    picView.LargeImageList = picList
                    picList.Images.Add(myItem.ASIN, System.Drawing.Image.FromFile(appDir & "/" & myItem.ASIN & ".jpg"))

                    itm = picView.Items.Add(myItem.ItemAttributes.EAN.ToString)
                    itm.Tag = myItem.LargeImage.URL.ToString
                    itm.ImageKey = myItem.ASIN
                Catch ex2 As Exception
                    'oh dear...
                End Try
            Next
        Catch ex As Exception
            'oh dear...

        End Try
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Same steps as coverSearchJP, but against the United Kingdom store with the Music index.
    ''' </summary>
    Sub coverSearchUK()
        Dim req As New Matizha.AmazonECSNet.UK.SearchRequest()
        Dim tag As TagLib.File
        Dim appDir As String = _imgPath
        Dim itm As ListViewItem
        Dim f As System.IO.FileInfo
        Dim myItems As Matizha.AmazonECSNet.UK.WebServices.Items = Nothing
        Dim searchTxt As String = ""

        req.SubscriptionId = "YOUR_AWS_SUBSCRIPTION_ID"
        req.SearchIndex = Matizha.AmazonECSNet.UK.SearchIndex.Music

        If treeFile.SelectedNodes.Count = 0 Then Exit Sub

        f = My.Computer.FileSystem.GetFileInfo(treeFile.SelectedNodes(0).Tag)

        Dim ext As String = LCase(f.Extension)
        If ext <> ".mp3" Then Exit Sub

        tag = TagLib.File.Create(f.FullName)
        tag.GetTag(TagLib.TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        Select Case My.Settings.CoverSearch
            Case 1
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Album

            Case 2
                searchTxt = tag.Tag.FirstPerformer & " " & tag.Tag.Title

            Case 3
                searchTxt = tag.Tag.FirstPerformer

            Case 4
                searchTxt = tag.Tag.Album
        End Select

        req.Keywords = searchTxt


        Try
            myItems = req.Search(False)

            For Each myItem As Matizha.AmazonECSNet.UK.WebServices.Item In myItems.Item

                Try
                    tmpPic.Load(myItem.LargeImage.URL)
                    tmpPic.Image.Save(appDir & "/" & myItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    tmpPic.Height = 100
                    tmpPic.Width = 100

                    picView.LargeImageList = picList
                    picList.Images.Add(myItem.ASIN, System.Drawing.Image.FromFile(appDir & "/" & myItem.ASIN & ".jpg"))

                    itm = picView.Items.Add(myItem.ItemAttributes.EAN.ToString)
                    itm.Tag = myItem.LargeImage.URL.ToString
                    itm.ImageKey = myItem.ASIN
                Catch ex2 As Exception
                    'oh dear...
                End Try
            Next
        Catch ex As Exception
            'oh dear...

        End Try
        Me.Cursor = Cursors.Default
    End Sub


    'Search coverart with Amazon-US
    Public Sub coverSearchUS()
        'Create new AmazonECSNet Object
        Dim objreq As New US.SearchRequest
        ' savePath is the shared tmp folder, so US results land beside those of the other stores,
        ' and an equal ASIN overwrites the earlier file.
        Dim savePath As String = Me._imgPath
        Dim searchString As String = ""
        'Request LargeImage
        objreq.SubscriptionId = "AMAZON_SUBSCRIPTION_ID"
        ' The US store uses the DigitalMusic index; the German search uses Music.
        objreq.SearchIndex = US.SearchIndex.DigitalMusic

        ' These exits happen before the wait cursor is set, so the cursor needs no reset.
        If Me.treeFile.SelectedNodes.Count = 0 Then
            Exit Sub
        End If

        'Get Fileinfo
        Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(Me.treeFile.SelectedNodes(0).Tag.ToString)

        'Proof is mp3
        If LCase(fi.Extension) <> ".mp3" Then
            ' LCase makes the check case-insensitive, so ".MP3" also passes.
            Exit Sub
        End If

        'Get file content
        Dim f As TagLib.File = TagLib.File.Create(fi.FullName)
        ' create is False, so reading does not add a tag type the file lacks.
        f.GetTag(TagTypes.AllTags, False)

        Me.Cursor = Cursors.WaitCursor
        'Select searchstring
        Select Case My.Settings.CoverSearch
            ' CoverSearch must be 1 to 4. Any other value leaves the keywords empty. With setting
            ' 1, performer "A" and album "B" give "A B".
            Case 1
                searchString = f.Tag.FirstPerformer & " " & f.Tag.Album
            Case 2
                searchString = f.Tag.FirstPerformer & " " & f.Tag.Title
            Case 3
                searchString = f.Tag.FirstPerformer
            Case 4
                searchString = f.Tag.Album
        End Select

        'Asign searchstring to searchobject
        objreq.Keywords = searchString


        Dim objlist As US.WebServices.Items
        Dim objItem As US.WebServices.Item

        'Start search
        Try
            ' A failed request falls to the outer Catch, and the list view stays as it was.
            objlist = objreq.Search(False)

            For Each objItem In objlist.Item
                ' The inner Try lets one bad result be skipped without ending the loop. The outer
                ' Try covers a failed search.
                Try
                    'Load image
                    Me.tmpPic.Load(objItem.LargeImage.URL)
                    'Save image
                    Me.tmpPic.Image.Save(savePath & "/" & objItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    Me.tmpPic.Height = 100
                    Me.tmpPic.Width = 100
                    'Set LargeImageList
                    Me.picView.LargeImageList = Me.picList
                    ' Add each image to the ImageList.
                    Me.picList.Images.Add(objItem.ASIN, System.Drawing.Image.FromFile(savePath & "/" & objItem.ASIN & ".jpg"))
                    ' Set up each ListView item.
                    Dim lvi As ListViewItem = picView.Items.Add(objItem.ItemAttributes.EAN.ToString)
                    ' The URL stored here is used by both double-click and the preview.
                    lvi.Tag = objItem.LargeImage.URL.ToString
                    ' ASIN is the key into picList, so the list view shows the thumbnail that was
                    ' added under the same key.
                    lvi.ImageKey = objItem.ASIN
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try

        ' This line is reached after both success and failure, because both Catch blocks are
        ' empty.
        Me.Cursor = Cursors.Default
    End Sub

    'Search coverart with amazon-de
    Public Sub coverSearchDE()
        'Create new AmazonECSNet Object
        Dim objreq As New DE.SearchRequest
        ' As in coverSearchUS, the results go to the shared tmp folder.
        Dim savePath As String = Me._imgPath
        Dim searchString As String = ""
        'Request LargeImage
        objreq.SubscriptionId = "AMAZON_SUBSCRIPTION_ID"
        objreq.SearchIndex = DE.SearchIndex.Music

        If Me.treeFile.SelectedNodes.Count = 0 Then
            Exit Sub
        End If

        'Get Fileinfo
        Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(Me.treeFile.SelectedNodes(0).Tag.ToString)

        'Proof is mp3
        If LCase(fi.Extension) <> ".mp3" Then
            Exit Sub
        End If

        'Get file content
        Dim f As TagLib.File = TagLib.File.Create(fi.FullName)
        f.GetTag(TagTypes.AllTags, False)

        ' The wait cursor is set only after both early exits have passed.
        Me.Cursor = Cursors.WaitCursor
        'Select searchstring
        Select Case My.Settings.CoverSearch
            ' Same keyword rules as the US search.
            Case 1
                searchString = f.Tag.FirstPerformer & " " & f.Tag.Album
            Case 2
                searchString = f.Tag.FirstPerformer & " " & f.Tag.Title
            Case 3
                searchString = f.Tag.FirstPerformer
            Case 4
                searchString = f.Tag.Album
        End Select

        'Asign searchstring to searchobject
        objreq.Keywords = searchString


        Dim objlist As DE.WebServices.Items
        Dim objItem As DE.WebServices.Item

        'Start search
        Try
            objlist = objreq.Search(False)

            For Each objItem In objlist.Item
                Try
                    'Load image
                    Me.tmpPic.Load(objItem.LargeImage.URL)
                    'Save image
                    Me.tmpPic.Image.Save(savePath & "/" & objItem.ASIN & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    Me.tmpPic.Height = 100
                    Me.tmpPic.Width = 100
                    'Set LargeImageList
                    Me.picView.LargeImageList = Me.picList
                    ' Add each image to the ImageList.
                    Me.picList.Images.Add(objItem.ASIN, System.Drawing.Image.FromFile(savePath & "/" & objItem.ASIN & ".jpg"))
                    ' Set up each ListView item.
                    Dim lvi As ListViewItem = picView.Items.Add(objItem.ItemAttributes.EAN.ToString)
                    ' Tag holds the large image URL, which both the double-click handler and the
                    ' preview use.
                    lvi.Tag = objItem.LargeImage.URL.ToString
                    lvi.ImageKey = objItem.ASIN
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' SaveTag handles btnCoverSave and writes the preview image as the front cover of every
    ''' selected file.
    ''' </summary>
    Private Sub SaveTag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCoverSave.Click
        Dim imgPath As String = Me._imgPath
        Dim ftmp As String = ""
        Dim fileOne As DevComponents.AdvTree.Node
        ' The wait cursor is reset on each way out below: the two early exits and the end.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The preview is written to one fixed file in the image folder, overwritten on each
            ' save. With no preview image the save throws and nothing is changed.
            Me.imgPreview.Image.Save(imgPath & "/simage.jpg")
            ' ftmp is set only after the save succeeds, so the loop always gets the path of a file
            ' that was written.
            ftmp = imgPath & "/simage.jpg"
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' Only top-level selected nodes are visited, which in treeFile means every selected file.
        For Each fileOne In Me.treeFile.Nodes
            If fileOne.IsSelected Then
                'Get the selected file
                Dim fname As String = CStr(fileOne.Tag)
                Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(fname)

                'Proof the extension
                If ProofExtension(LCase(fi.Extension)) = False Then
                    ' An unsupported file ends the whole method, so the selected files after it
                    ' get no cover, while the files before it have already been written.
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' A failure on one file is swallowed here, and the loop moves on to the next file.
                Try
                    'Save tage 
                    Dim x As New AudioGenie2
                    'Disable the popup message
                    x.DisablePopupKey("AUDIOGENIE_POPUP_KEY")
                    'Analyze file
                    x.AUDIOAnalyzeFile(fi.FullName)
                    ' The picture is read from the JPEG file written above and stored with the
                    ' front cover type.
                    x.ID3V2SetPicture(ftmp, "by GX::Transcoder", 1, PictureType.COVER_FRONT, PictureLink.AS_PICTURE)
                    'Save changes
                    x.ID3V2SaveChangesToFile(fi.FullName)
                    ' The ID3v2 changes and the general audio changes are each saved to the same
                    ' path.
                    x.AUDIOSaveChangesToFile(fi.FullName)
                Catch ex As Exception

                End Try
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

    'Convert image into picture class
    Public Shared Function ImageToPicture(ByVal img As System.Drawing.Image) As TagLib.ByteVector

        ' The image is always re-encoded as JPEG, whatever its original format.
        Dim bArr As Byte()
        ' The image is encoded into memory rather than a file, and the function is Shared, so it
        ' uses no form state.
        Dim PicImage As New IO.MemoryStream
        img.Save(PicImage, ImageFormat.Jpeg)
        bArr = PicImage.GetBuffer
        PicImage.Flush()
        PicImage.Close()
        PicImage.Dispose()
        ' The bytes are wrapped in a TagLib ByteVector, the type TagLib uses for picture data.
        Dim bv As New ByteVector(bArr)
        Return bv
    End Function

    Private Sub picView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picView.DoubleClick
        ' A double-click with no item selected does nothing.
        If picView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Tag holds the image URL set during the cover search, so this opens it with the default
        ' handler.
        System.Diagnostics.Process.Start(picView.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when the selection is cleared. SelectedItems(0) then throws
    ''' and the preview stays unchanged.
    ''' </summary>
    Private Sub picView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles picView.SelectedIndexChanged
        Try
            ' Tag was set to the URL string by a cover search, so this loads the cover straight
            ' from the web into the preview.
            Dim sPath As String = picView.SelectedItems(0).Tag
            ' Setting ImageLocation makes the PictureBox load the image itself, and SaveTag later
            ' saves whatever the preview shows.
            imgPreview.ImageLocation = sPath
        Catch ex As Exception

        End Try
    End Sub

    'Get PictureTypes
    Function getPicType(ByVal strValue As String) As TagLib.PictureType
        ' getPicDesc must stay the exact inverse of this table. Both use the spelling
        ' "ColoredFisch", so names round-trip, and unknown names fall back to Other.
        Select Case strValue
            ' Each case returns the TagLib value of the same name; the strings are compared
            ' exactly, so case matters.
            Case "Other" : Return TagLib.PictureType.Other
            Case "FileIcon" : Return TagLib.PictureType.FileIcon
            Case "OtherFileIcon" : Return TagLib.PictureType.OtherFileIcon
            Case "FrontCover" : Return TagLib.PictureType.FrontCover
            Case "BackCover" : Return TagLib.PictureType.BackCover
            Case "LeafletPage" : Return TagLib.PictureType.LeafletPage
            Case "Media" : Return TagLib.PictureType.Media
            Case "LeadArtist" : Return TagLib.PictureType.LeadArtist
            Case "Artist" : Return TagLib.PictureType.Artist
            Case "Conductor" : Return TagLib.PictureType.Conductor
            Case "Band" : Return TagLib.PictureType.Band
            Case "Composer" : Return TagLib.PictureType.Composer
            Case "Lyricist" : Return TagLib.PictureType.Lyricist
            Case "RecordingLocation" : Return TagLib.PictureType.RecordingLocation
            Case "DuringRecording" : Return TagLib.PictureType.DuringRecording
            Case "DuringPerformance" : Return TagLib.PictureType.DuringPerformance
            Case "MovieScreenCapture" : Return TagLib.PictureType.MovieScreenCapture
            Case "ColoredFisch" : Return TagLib.PictureType.ColoredFish
            Case "Illustration" : Return TagLib.PictureType.Illustration
            Case "BandLogo" : Return TagLib.PictureType.BandLogo
            Case "PublisherLogo" : Return TagLib.PictureType.PublisherLogo
            ' Unknown strings, including an empty one, give Other, the same value as the first
            ' list entry.
            Case Else : Return TagLib.PictureType.Other
        End Select
    End Function

    'Get picture types
    Function getPicDesc(ByVal strValue As TagLib.PictureType) As String
        ' Each case maps back to the name getPicType accepts, so passing one function's result to
        ' the other returns the input for every listed value.
        Select Case strValue
            Case TagLib.PictureType.Other : Return "Other"
            Case TagLib.PictureType.FileIcon : Return "FileIcon"
            Case TagLib.PictureType.OtherFileIcon : Return "OtherFileIcon"
            Case TagLib.PictureType.FrontCover : Return "FrontCover"
            Case TagLib.PictureType.BackCover : Return "BackCover"
            Case TagLib.PictureType.LeafletPage : Return "LeafletPage"
            Case TagLib.PictureType.Media : Return "Media"
            Case TagLib.PictureType.LeadArtist : Return "LeadArtist"
            Case TagLib.PictureType.Artist : Return "Artist"
            Case TagLib.PictureType.Conductor : Return "Conductor"
            Case TagLib.PictureType.Band : Return "Band"
            Case TagLib.PictureType.Composer : Return "Composer"
            Case TagLib.PictureType.Lyricist : Return "Lyricist"
            Case TagLib.PictureType.RecordingLocation : Return "RecordingLocation"
            Case TagLib.PictureType.DuringRecording : Return "DuringRecording"
            Case TagLib.PictureType.DuringPerformance : Return "DuringPerformance"
            Case TagLib.PictureType.MovieScreenCapture : Return "MovieScreenCapture"
            Case TagLib.PictureType.ColoredFish : Return "ColoredFisch"
            Case TagLib.PictureType.Illustration : Return "Illustration"
            Case TagLib.PictureType.BandLogo : Return "BandLogo"
            Case TagLib.PictureType.PublisherLogo : Return "PublisherLogo"
            ' Any value not listed returns "Other".
            Case Else : Return "Other"
        End Select
    End Function

    Private Sub btnLyricsSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLyricsSearch.Click
        ' The search is skipped only when both fields are empty; one empty field still searches.
        If txtArtist.Text = "" And txtTagTitle.Text = "" Then
            Exit Sub
        End If
        ' The result is typed Object and is turned into text with ToString.
        Dim LyricsTmp As Object
        Dim LyricsHost As New gxLyricsWikiAPI.myAPI
        ' searchTitel takes the title first and the artist second, both from the text boxes rather
        ' than from the file.
        LyricsTmp = LyricsHost.searchTitel(CStr(txtTagTitle.Text), CStr(txtArtist.Text))
        ' The returned text replaces whatever the lyrics box held.
        txtLyrics.Text = LyricsTmp.ToString
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Starting a Process whose FileName is a web address opens it with the system's default
        ' handler.
        Dim a As New System.Diagnostics.Process
        a.StartInfo.FileName = "http://www.lyricswiki.org"
        a.Start()
    End Sub

    Private Sub btnLyricsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLyricsSave.Click
        Dim fname(0) As String
        Dim ftag(0) As String
        ' Lyrics are saved only when exactly one file is selected; with several selected, nothing
        ' happens.
        If Me.treeFile.SelectedNodes.Count = 1 Then
            ' The whole tag is read first, so the lyrics are the only field that changes.
            Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(CStr(Me.treeFile.SelectedNodes.Item(0).Tag))
            Dim tg As GenericTag = New GenericTag(fi.FullName)
            tg.ReadFromTag()
            tg.Lyrics = Me.txtLyrics.Text()
            ' This SaveToTag is not inside a Try, so a write failure is not caught inside this
            ' handler.
            tg.SaveToTag()
        End If
    End Sub

    Private Sub btnLyricsTranslate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLyricsTranslate.Click
        Dim myWs As New gxTranslationWS.myAPI
        Dim outtext As String
        ' TranslateUKDE receives the whole lyrics text in one call.
        outtext = myWs.TranslateUKDE(Me.txtLyrics.Text)
        ' The translation is only shown, never written back to the lyrics box or the file.
        MsgBox(outtext, MsgBoxStyle.Information, "Result")
    End Sub

    Private Sub btnLastFM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFM.Click
        ' The artist comes from the text box, so edits not yet saved to the file are used in the
        ' lookup.
        Dim request As New LastFmLib.WebRequests.ArtistMetadataRequest(Me.txtArtist.Text)

        ' succeeded and errorMessage are read as soon as Start returns.
        request.Start()

        ' Even after success the metadata may lack a wiki text. That case falls into the catch and
        ' shows the error message.
        If request.succeeded Then
            Try
                Me.txtArtistInfo.Text = request.Metadata.Wiki.ToString
            Catch ex As Exception
                Me.txtArtistInfo.Text = "Request failed: " & request.errorMessage
            End Try
        Else
            Me.txtArtistInfo.Text = "Request failed: " & request.errorMessage
        End If
    End Sub

    ''' <summary>
    ''' The last.fm image that LastFMImage asks for (0 the album's cover, 1 the cover of the track's
    ''' album, 2 the artist's picture) goes into the preview, from where Save Cover writes it.
    ''' </summary>
    Private Sub btnGetLastFMCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetLastFMCover.Click
        ' url stays Nothing when the case 1 request fails or the setting is outside 0 to 2, and
        ' the preview is then left unchanged.
        Dim url As Uri = Nothing
        Select Case My.Settings.LastFMImage
            Case 0
                ' The artist and album come from the text boxes, not from the file's tag.
                Dim request As New LastFmLib.WebRequests.AlbumMetaDataRequest(Me.txtArtist.Text, Me.txtAlbum.Text)
                request.Start()
                url = request.CoverLarge
            Case 1
                ' The track is built from the title and artist boxes, and TrackGetInfo uses the
                ' API20 settings set in Tagger_Load.
                Dim track As New API20.Types.Track With {.Title = Me.txtTagTitle.Text}
                track.Artist.Name = Me.txtArtist.Text
                Dim request As New API20.Tracks.TrackGetInfo(track)
                request.Start()
                ' GetLargestImageUrl picks the biggest image the track information offers.
                If request.succeeded Then url = request.Result.GetLargestImageUrl
            Case 2
                Dim request As New LastFmLib.WebRequests.ArtistMetadataRequest(Me.txtArtist.Text)
                request.Start()
                url = request.Metadata.artistPicUrl
        End Select
        ' The preview loads the image from the URL, and Save Cover can then write it as the front
        ' cover.
        If url IsNot Nothing Then imgPreview.ImageLocation = url.ToString
    End Sub

    'Update the tags with last.fm infos
    Private Sub btnTagScrobbler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTagScrobbler.Click
        Dim albumRequest As LastFmLib.WebRequests.AlbumMetaDataRequest
        Dim searchStringArtist As String = ""
        Dim searchStringAlbum As String = ""

        ' The text boxes supply the default answers shown in the two input boxes.
        searchStringArtist = Me.txtArtist.Text
        searchStringAlbum = Me.txtAlbum.Text

        ' InputBox returns an empty string on Cancel, so cancelling and clearing the box both
        ' abort.
        searchStringArtist = InputBox("Search string: ", "Artist", searchStringArtist)
        If searchStringArtist = "" Then
            MsgBox("Please input the artist name.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        searchStringAlbum = InputBox("Search string: ", "Album", searchStringAlbum)
        If searchStringAlbum = "" Then
            MsgBox("Please input the album name.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        albumRequest = New LastFmLib.WebRequests.AlbumMetaDataRequest(searchStringArtist, searchStringAlbum)
        ' The Tracks list is used right after Start, first in the count check below.
        albumRequest.Start()

        ' The loop below maps web track N to local list node N-1, so both lists must hold the same
        ' number of entries. For example, track 1 goes to the first file in the list and track 12
        ' to the twelfth.
        If albumRequest.Tracks.Count <> Me.treeFile.Nodes.Count Then
            ' On a mismatch, no file is touched.
            MsgBox("Count of local and web tracks are different.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Dim fi As System.IO.FileInfo

        Dim tag As GenericTag
        Dim artistsList As List(Of String)

        Me.Cursor = Cursors.WaitCursor

        ' Every file in the list is written, selected or not, because each web track is matched by
        ' number to a node.
        For Each s As LastFmLib.TypeClasses.TrackInfo In albumRequest.Tracks
            artistsList = New List(Of String)

            ' TrackNumber starts at 1, so web track 3 goes to Nodes(2).
            fi = New FileInfo(Me.treeFile.Nodes(s.TrackNumber - 1).Tag)
            tag = New GenericTag(fi.FullName)
            tag.ReadFromTag()

            artistsList.Add(s.ArtistName)

            ' Album artists and performers get the same one-entry list: the track's artist from
            ' the web.
            tag.AlbumArtists = artistsList
            tag.Performers = artistsList
            tag.Performers = artistsList

            ' The album, title and track number come from the web; the year, genre and other
            ' fields keep what the file held.
            tag.Album = s.Album
            tag.Title = s.Title
            tag.Track = s.TrackNumber

            Try
                ' A failed save is skipped, and the loop goes on with the next track.
                tag.SaveToTag()
            Catch ex As Exception
            End Try

        Next

        Me.Cursor = Cursors.Default
    End Sub

    'Update alle lyrics in selektierten Dateien
    Private Sub btnLyricsAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLyricsAll.Click
        Dim nod As DevComponents.AdvTree.Node
        Dim intI As Integer = 0

        ' The wait cursor is reset only after the loop.
        Me.Cursor = Cursors.WaitCursor

        ' Only selected files are looked up, with one web request per file.
        For Each nod In Me.treeFile.Nodes
            If nod.IsSelected Then
                'Search lyrics and put them into files
                Dim t As New GenericTag(CStr(nod.Tag))
                t.ReadFromTag()
                ' The lookup uses the artist and title stored in each file, not the form's text
                ' boxes.
                Dim artist As String = t.FirstPerformer
                Dim title As String = t.Title
                Dim LyricsHost As New gxLyricsWikiAPI.myAPI
                Dim LyricsTmp As Object
                LyricsTmp = LyricsHost.searchTitel(CStr(title), CStr(artist))
                ' The returned text replaces the file's existing lyrics.
                Dim Lyrics As String = LyricsTmp.ToString
                t.Lyrics = Lyrics
                ' This save is not wrapped in a Try.
                t.SaveToTag()
                ' Only files whose save did not throw reach this count.
                intI = intI + 1
            End If
        Next
        Me.Cursor = Cursors.Default
        ' The message reports how many files were written.
        MsgBox(CStr(intI) & " files lyrics updated.", MsgBoxStyle.Information, "Info")
    End Sub

    ''' <summary>
    ''' Unlike the other batch actions, this one shows no wait cursor.
    ''' </summary>
    Private Sub btnTrackAssist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrackAssist.Click
        Dim nod As DevComponents.AdvTree.Node
        Dim intI As Integer = 0

        For Each nod In Me.treeFile.Nodes
            If nod.IsSelected Then
                ' The count is taken before saving, so the total in the message includes files
                ' whose save threw.
                intI = intI + 1
                Dim fi As New FileInfo(CStr(nod.Tag))
                ' The tag is read first, so every field except Track keeps its stored value when
                ' saved.
                Dim t As New GenericTag(fi.FullName)
                t.ReadFromTag()
                ' The track number comes from the node's position in the whole list, not from its
                ' place among the selected nodes. If only the third file is selected, it still
                ' gets track 3.
                t.Track = nod.Index + 1
                Try
                    t.SaveToTag()
                Catch ex As Exception

                End Try

            End If
        Next
        ' intI counts every selected file.
        MsgBox(CStr(intI) & " files uptated.", MsgBoxStyle.Information, "Info")
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Copy only stores the form fields in memory; no file is read or written.
        CopyTag.Album = txtAlbum.Text
        CopyTag.Artist = txtArtist.Text
        CopyTag.Comment = txtComment.Text
        CopyTag.Genre = txtGenre.Text
        CopyTag.Title = txtTagTitle.Text
        ' Track and Title are copied as well, so Paste brings them back into those boxes even
        ' while they are disabled.
        CopyTag.Track = txtTrack.Text
        CopyTag.Tracks = txtTracks.Text
        CopyTag.Year = txtYear.Text
    End Sub

    ''' <summary>
    ''' Paste fills the form only; the files change only when the tags are saved.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        ' The fields are filled in a different order from Copy; the order does not matter, because
        ' each field is separate.
        txtAlbum.Text = CopyTag.Album
        txtArtist.Text = CopyTag.Artist
        txtComment.Text = CopyTag.Comment
        txtGenre.Text = CopyTag.Genre
        txtTagTitle.Text = CopyTag.Title
        txtYear.Text = CopyTag.Year
        ' Setting Text on the disabled title and track boxes still works, and a multi-file Save
        ' then writes these values to every selected file.
        txtTrack.Text = CopyTag.Track
        txtTracks.Text = CopyTag.Tracks
    End Sub

#Region "Filetree"
    ''' <summary>
    ''' Only fixed drives are listed; removable, network and optical drives are skipped.
    ''' </summary>
    Private Sub LoadTree()
        ' Show the available drives (ignoring removable for this example)
        Dim drives() As DriveInfo = DriveInfo.GetDrives()
        ' Add the drives to the treeview
        Me.sysTree.BeginUpdate()
        ' DriveInfo.GetDrives returns every drive, and only those of type Fixed pass the test
        ' below.
        For Each d As DriveInfo In drives
            If d.DriveType = DriveType.Fixed Then
                Dim Node As New DevComponents.AdvTree.Node
                ' Tag keeps the DriveInfo so that sysTree_NodeDoubleClick can tell a drive node
                ' from a folder node.
                Node.Tag = d
                ' The backslash is dropped from the name, so "C:\" shows as "C:".
                Node.Text = d.Name.Replace("\", "")
                Node.Image = My.Resources.harddisk
                ' The two extra cells fill the Type and Size columns; Size is left empty for
                ' drives.
                Node.Cells.Add(New DevComponents.AdvTree.Cell("Local Disk"))
                Node.Cells.Add(New DevComponents.AdvTree.Cell())
                Me.sysTree.Nodes.Add(Node)
                ' The expand arrow is shown before any children exist, because subfolders are
                ' loaded on the first double-click.
                Node.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
            End If
        Next
        ' BeginUpdate and EndUpdate bracket the additions, so the tree repaints once.
        Me.sysTree.EndUpdate()
        ' AddOneFile assigns this style to its size cell, so LoadTree must run before any file is
        ' added.
        Me._RightAlignFileSizeStyle = New DevComponents.DotNetBar.ElementStyle
        Me._RightAlignFileSizeStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
    End Sub

    ''' <summary>
    ''' A double-click loads the subfolders into sysTree and refills the file list. A folder whose
    ''' subfolders are already loaded exits at once, so double-clicking it again does not show its
    ''' files again.
    ''' </summary>
    Private Sub sysTree_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles sysTree.NodeDoubleClick
        Dim directoryNode As DevComponents.AdvTree.Node = e.Node
        Dim info As IO.DirectoryInfo

        ' Skip nodes whose children are already loaded
        If directoryNode.Nodes.Count > 0 Then Exit Sub
        ' Load the info for the directory info
        If TypeOf directoryNode.Tag Is IO.DriveInfo Then
            ' Only the drive branch suspends painting; folder nodes are filled without
            ' BeginUpdate.
            Me.sysTree.BeginUpdate()
            Dim d As DriveInfo = directoryNode.Tag
            ' LoadDirectories adds the child folders under the node and refills treeFile with the
            ' files of the drive root.
            LoadDirectories(directoryNode, d.RootDirectory)
            ' Auto hides the arrow again if the drive root produced no child nodes.
            directoryNode.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Auto
            Me.sysTree.EndUpdate(True)
        ElseIf TypeOf directoryNode.Tag Is IO.DirectoryInfo Then
            ' Folder nodes keep ExpandVisibility set to Visible even when they turn out to have no
            ' subfolders.
            info = directoryNode.Tag
            LoadDirectories(directoryNode, info)
        End If
    End Sub

    Private Sub LoadDirectories(ByVal parent As DevComponents.AdvTree.Node, ByVal directoryInfo As IO.DirectoryInfo)

        Dim newNode As DevComponents.AdvTree.Node
        Dim children() As IO.DirectoryInfo
        Dim files() As IO.FileInfo
        Try
            ' GetDirectories throws when access to the folder is denied.
            children = directoryInfo.GetDirectories
        Catch ex As Exception
            ' If the folder cannot be listed, the file list keeps showing the previous folder's
            ' files.
            Exit Sub
        End Try

        ' Folders with the Hidden attribute are skipped, while system folders without that
        ' attribute are still shown.
        For Each d As IO.DirectoryInfo In children
            ' Check the attributes of the directory - these will determine if we show the directory
            If (d.Attributes And IO.FileAttributes.Hidden) <> IO.FileAttributes.Hidden Then
                ' Add the node to the tree
                newNode = New DevComponents.AdvTree.Node()
                ' Tag keeps the DirectoryInfo for the next double-click on this folder.
                newNode.Tag = d
                newNode.Text = d.Name
                newNode.Image = My.Resources.folder_closed
                newNode.ImageExpanded = My.Resources.folder
                newNode.Cells.Add(New DevComponents.AdvTree.Cell("Local Folder"))
                newNode.Cells.Add(New DevComponents.AdvTree.Cell())
                ' The arrow is shown before it is known whether the folder has any subfolders.
                newNode.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
                parent.Nodes.Add(newNode)
            End If
        Next
        ' Now show any files
        Me.treeFile.Nodes.Clear()
        ' Selected nodes are cleared together with the nodes, so no selection refers to a removed
        ' file.
        Me.treeFile.SelectedNodes.Clear()
        ' Only the files directly in this folder are listed, not those in its subfolders.
        files = directoryInfo.GetFiles()
        ' treeFile repaints once, after all the file nodes are added.
        Me.treeFile.BeginUpdate()
        For Each f As IO.FileInfo In files
            'Proof extension and add it
            If ProofExtension(LCase(f.Extension)) Then
                ' AddOneFile takes the full path and builds the node from a new FileInfo.
                AddOneFile(f.FullName)
            End If

        Next
        Me.treeFile.EndUpdate()
    End Sub

    Public Sub AddOneFile(ByVal strFile As String)
        ' Each file becomes one top-level node, with its name as the text and its size in the
        ' second column.
        Dim nod As New DevComponents.AdvTree.Node()
        Dim sdc As DevComponents.AdvTree.Cell
        Dim fi As FileInfo = New FileInfo(strFile)
        ' The node text is the file name alone, without the folder.
        nod.Text = fi.Name
        ' The full path is kept in Tag; the other handlers read it back with CStr or ToString.
        nod.Tag = fi.FullName
        ' Every file node uses the same document icon, whatever its type.
        nod.Image = My.Resources.document
        ' N0 adds group separators and no decimals, e.g. 1234567 bytes show as "1,234,567" under
        ' an English culture.
        sdc = New DevComponents.AdvTree.Cell(fi.Length.ToString("N0"))
        ' The shared right-aligned style comes from LoadTree, and it would be Nothing if LoadTree
        ' had not run.
        sdc.StyleNormal = Me._RightAlignFileSizeStyle
        nod.Cells.Add(sdc)
        ' Nodes are added in the order GetFiles returns them, and btnTrackAssist and
        ' btnTagScrobbler number the tracks by this order.
        Me.treeFile.Nodes.Add(nod)
    End Sub

#End Region

End Class
