Partial Class Renamer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Renamer))
        Me.imgDir = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnselectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.sysTree = New DevComponents.AdvTree.AdvTree()
        Me.colName = New DevComponents.AdvTree.ColumnHeader()
        Me.colType = New DevComponents.AdvTree.ColumnHeader()
        Me.colSize = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.lView = New DevComponents.AdvTree.AdvTree()
        Me.columnFile = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle()
        Me.TabControl6 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl8 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.optOnlyLow = New System.Windows.Forms.RadioButton()
        Me.optOnlyFirst = New System.Windows.Forms.RadioButton()
        Me.optOnlyUp = New System.Windows.Forms.RadioButton()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cmbTrackFormat = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnAdd2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnRemove2 = New DevComponents.DotNetBar.ButtonX()
        Me.lvReplace2 = New DevComponents.AdvTree.AdvTree()
        Me.ColumnHeader5 = New DevComponents.AdvTree.ColumnHeader()
        Me.ColumnHeader6 = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector3 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle4 = New DevComponents.DotNetBar.ElementStyle()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chkUpdateDatabase = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkRename = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ProgressBar1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.btnOK2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel2 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtNewFilename = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOldFilename = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnHelp2 = New DevComponents.DotNetBar.ButtonX()
        Me.txtSettings2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.contTag = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtIDTrack = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtIDYear = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtIDTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtIDAlbum = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtIDArtist = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl7 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.optLow = New System.Windows.Forms.RadioButton()
        Me.optFirst = New System.Windows.Forms.RadioButton()
        Me.optUp = New System.Windows.Forms.RadioButton()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnRemove = New DevComponents.DotNetBar.ButtonX()
        Me.lvReplace = New DevComponents.AdvTree.AdvTree()
        Me.ColumnHeader7 = New DevComponents.AdvTree.ColumnHeader()
        Me.ColumnHeader8 = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector4 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle5 = New DevComponents.DotNetBar.ElementStyle()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.pgFilenameToTag = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.btnOK = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblYear = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.lblTrack = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.lblArtist = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.lblAlbum = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.lblTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.lblFile = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnHelp = New DevComponents.DotNetBar.ButtonX()
        Me.txtSetting = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.mnuContext.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.sysTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl6.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.TabControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl8.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.lvReplace2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel7.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.contTag.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl7.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.GroupPanel9.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupPanel8.SuspendLayout()
        CType(Me.lvReplace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        Me.GroupPanel7.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgDir
        '
        Me.imgDir.ImageStream = CType(resources.GetObject("imgDir.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDir.TransparentColor = System.Drawing.Color.Transparent
        Me.imgDir.Images.SetKeyName(0, "folder1")
        Me.imgDir.Images.SetKeyName(1, "folder2")
        '
        'mnuContext
        '
        Me.mnuContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllToolStripMenuItem, Me.UnselectAllToolStripMenuItem})
        Me.mnuContext.Name = "mnuContext"
        Me.mnuContext.Size = New System.Drawing.Size(137, 48)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Image = My.Resources.Resources.selection
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'UnselectAllToolStripMenuItem
        '
        Me.UnselectAllToolStripMenuItem.Image = My.Resources.Resources.selection_delete
        Me.UnselectAllToolStripMenuItem.Name = "UnselectAllToolStripMenuItem"
        Me.UnselectAllToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.UnselectAllToolStripMenuItem.Text = "Unselect All"
        '
        'TabControl5
        '
        Me.TabControl5.BackColor = System.Drawing.Color.Transparent
        Me.TabControl5.CanReorderTabs = True
        Me.TabControl5.Controls.Add(Me.TabControlPanel1)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(0, 0)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(816, 577)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Dock
        Me.TabControl5.TabIndex = 2
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl5.Tabs.Add(Me.TabItem1)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.SplitContainer3)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(816, 552)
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
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TabControl6)
        Me.SplitContainer3.Size = New System.Drawing.Size(814, 550)
        Me.SplitContainer3.SplitterDistance = 191
        Me.SplitContainer3.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.sysTree)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.lView)
        Me.SplitContainer4.Size = New System.Drawing.Size(814, 191)
        Me.SplitContainer4.SplitterDistance = 346
        Me.SplitContainer4.TabIndex = 0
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
        Me.sysTree.Size = New System.Drawing.Size(346, 191)
        Me.sysTree.Styles.Add(Me.ElementStyle1)
        Me.sysTree.SuspendPaint = False
        Me.sysTree.TabIndex = 3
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
        'lView
        '
        Me.lView.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.lView.AllowDrop = True
        Me.lView.BackColor = System.Drawing.SystemColors.Window
        Me.lView.BackgroundStyle.Class = "TreeBorderKey"
        Me.lView.Columns.Add(Me.columnFile)
        Me.lView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lView.GridLinesColor = System.Drawing.Color.Silver
        Me.lView.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lView.Location = New System.Drawing.Point(0, 0)
        Me.lView.MultiSelect = True
        Me.lView.Name = "lView"
        Me.lView.NodesConnector = Me.NodeConnector2
        Me.lView.NodeStyle = Me.ElementStyle2
        Me.lView.NodeStyleSelected = Me.ElementStyle3
        Me.lView.PathSeparator = ";"
        Me.lView.Size = New System.Drawing.Size(464, 191)
        Me.lView.Styles.Add(Me.ElementStyle2)
        Me.lView.Styles.Add(Me.ElementStyle3)
        Me.lView.SuspendPaint = False
        Me.lView.TabIndex = 1
        Me.lView.Text = "AdvTree1"
        '
        'columnFile
        '
        Me.columnFile.Name = "columnFile"
        Me.columnFile.Text = "File"
        Me.columnFile.Width.Relative = 100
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
        'TabControl6
        '
        Me.TabControl6.BackColor = System.Drawing.Color.Transparent
        Me.TabControl6.CanReorderTabs = True
        Me.TabControl6.Controls.Add(Me.TabControlPanel3)
        Me.TabControl6.Controls.Add(Me.TabControlPanel4)
        Me.TabControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl6.Location = New System.Drawing.Point(0, 0)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl6.SelectedTabIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(814, 355)
        Me.TabControl6.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Dock
        Me.TabControl6.TabIndex = 0
        Me.TabControl6.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl6.Tabs.Add(Me.TabItem3)
        Me.TabControl6.Tabs.Add(Me.TabItem4)
        Me.TabControl6.Text = "TabControl6"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.TabControl8)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(814, 331)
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
        'TabControl8
        '
        Me.TabControl8.CanReorderTabs = True
        Me.TabControl8.Controls.Add(Me.TabControlPanel7)
        Me.TabControl8.Controls.Add(Me.TabControlPanel9)
        Me.TabControl8.Controls.Add(Me.TabControlPanel8)
        Me.TabControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl8.Location = New System.Drawing.Point(1, 1)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl8.SelectedTabIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(812, 329)
        Me.TabControl8.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Dock
        Me.TabControl8.TabIndex = 0
        Me.TabControl8.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl8.Tabs.Add(Me.TabItem7)
        Me.TabControl8.Tabs.Add(Me.TabItem8)
        Me.TabControl8.Tabs.Add(Me.TabItem9)
        Me.TabControl8.Text = "TabControl8"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.GroupPanel5)
        Me.TabControlPanel9.Controls.Add(Me.GroupPanel4)
        Me.TabControlPanel9.Controls.Add(Me.GroupPanel3)
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(812, 305)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 3
        Me.TabControlPanel9.TabItem = Me.TabItem9
        '
        'GroupPanel5
        '
        Me.GroupPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupPanel5.Location = New System.Drawing.Point(4, 240)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(804, 55)
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel5.TabIndex = 2
        Me.GroupPanel5.Text = "Characters"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Controls.Add(Me.optOnlyLow, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.optOnlyFirst, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.optOnlyUp, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(789, 24)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'optOnlyLow
        '
        Me.optOnlyLow.AutoSize = True
        Me.optOnlyLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optOnlyLow.Location = New System.Drawing.Point(3, 3)
        Me.optOnlyLow.Name = "optOnlyLow"
        Me.optOnlyLow.Size = New System.Drawing.Size(257, 18)
        Me.optOnlyLow.TabIndex = 1
        Me.optOnlyLow.TabStop = True
        Me.optOnlyLow.Text = "Only lower character"
        Me.optOnlyLow.UseVisualStyleBackColor = True
        '
        'optOnlyFirst
        '
        Me.optOnlyFirst.AutoSize = True
        Me.optOnlyFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optOnlyFirst.Location = New System.Drawing.Point(529, 3)
        Me.optOnlyFirst.Name = "optOnlyFirst"
        Me.optOnlyFirst.Size = New System.Drawing.Size(257, 18)
        Me.optOnlyFirst.TabIndex = 3
        Me.optOnlyFirst.TabStop = True
        Me.optOnlyFirst.Text = "Only first char upper character"
        Me.optOnlyFirst.UseVisualStyleBackColor = True
        '
        'optOnlyUp
        '
        Me.optOnlyUp.AutoSize = True
        Me.optOnlyUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optOnlyUp.Location = New System.Drawing.Point(266, 3)
        Me.optOnlyUp.Name = "optOnlyUp"
        Me.optOnlyUp.Size = New System.Drawing.Size(257, 18)
        Me.optOnlyUp.TabIndex = 2
        Me.optOnlyUp.TabStop = True
        Me.optOnlyUp.Text = "Only upper character"
        Me.optOnlyUp.UseVisualStyleBackColor = True
        '
        'GroupPanel4
        '
        Me.GroupPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.cmbTrackFormat)
        Me.GroupPanel4.Location = New System.Drawing.Point(4, 176)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(804, 58)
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
        Me.GroupPanel4.TabIndex = 1
        Me.GroupPanel4.Text = "Track Format"
        '
        'cmbTrackFormat
        '
        Me.cmbTrackFormat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTrackFormat.DisplayMember = "Text"
        Me.cmbTrackFormat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTrackFormat.FormattingEnabled = True
        Me.cmbTrackFormat.ItemHeight = 16
        Me.cmbTrackFormat.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3})
        Me.cmbTrackFormat.Location = New System.Drawing.Point(3, 3)
        Me.cmbTrackFormat.Name = "cmbTrackFormat"
        Me.cmbTrackFormat.Size = New System.Drawing.Size(792, 22)
        Me.cmbTrackFormat.TabIndex = 0
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "# (1,2,3 .... 11,12)"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "## (01, 02, 03, ... 11, 12)"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "### (001, 002, 003, ... 011, 012)"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.btnAdd2)
        Me.GroupPanel3.Controls.Add(Me.btnRemove2)
        Me.GroupPanel3.Controls.Add(Me.lvReplace2)
        Me.GroupPanel3.Location = New System.Drawing.Point(4, 4)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(804, 166)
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
        Me.GroupPanel3.TabIndex = 0
        Me.GroupPanel3.Text = "Replace"
        '
        'btnAdd2
        '
        Me.btnAdd2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAdd2.Location = New System.Drawing.Point(615, 117)
        Me.btnAdd2.Name = "btnAdd2"
        Me.btnAdd2.Size = New System.Drawing.Size(87, 23)
        Me.btnAdd2.TabIndex = 4
        Me.btnAdd2.Text = "Add"
        '
        'btnRemove2
        '
        Me.btnRemove2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRemove2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRemove2.Location = New System.Drawing.Point(708, 117)
        Me.btnRemove2.Name = "btnRemove2"
        Me.btnRemove2.Size = New System.Drawing.Size(87, 23)
        Me.btnRemove2.TabIndex = 3
        Me.btnRemove2.Text = "Remove"
        '
        'lvReplace2
        '
        Me.lvReplace2.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.lvReplace2.AllowDrop = True
        Me.lvReplace2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvReplace2.BackColor = System.Drawing.SystemColors.Window
        Me.lvReplace2.BackgroundStyle.Class = "TreeBorderKey"
        Me.lvReplace2.Columns.Add(Me.ColumnHeader5)
        Me.lvReplace2.Columns.Add(Me.ColumnHeader6)
        Me.lvReplace2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lvReplace2.Location = New System.Drawing.Point(3, 3)
        Me.lvReplace2.Name = "lvReplace2"
        Me.lvReplace2.NodesConnector = Me.NodeConnector3
        Me.lvReplace2.NodeStyle = Me.ElementStyle4
        Me.lvReplace2.PathSeparator = ";"
        Me.lvReplace2.Size = New System.Drawing.Size(792, 108)
        Me.lvReplace2.Styles.Add(Me.ElementStyle4)
        Me.lvReplace2.SuspendPaint = False
        Me.lvReplace2.TabIndex = 0
        Me.lvReplace2.Text = "AdvTree2"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Name = "ColumnHeader5"
        Me.ColumnHeader5.Text = "Original"
        Me.ColumnHeader5.Width.Relative = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Name = "ColumnHeader6"
        Me.ColumnHeader6.Text = "Replace with"
        Me.ColumnHeader6.Width.Relative = 50
        '
        'NodeConnector3
        '
        Me.NodeConnector3.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle4
        '
        Me.ElementStyle4.Name = "ElementStyle4"
        Me.ElementStyle4.TextColor = System.Drawing.SystemColors.ControlText
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Replace and Character Settings"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.chkUpdateDatabase)
        Me.TabControlPanel7.Controls.Add(Me.chkRename)
        Me.TabControlPanel7.Controls.Add(Me.ProgressBar1)
        Me.TabControlPanel7.Controls.Add(Me.btnOK2)
        Me.TabControlPanel7.Controls.Add(Me.btnCancel2)
        Me.TabControlPanel7.Controls.Add(Me.GroupPanel2)
        Me.TabControlPanel7.Controls.Add(Me.GroupPanel1)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(812, 305)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 1
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'chkUpdateDatabase
        '
        Me.chkUpdateDatabase.BackColor = System.Drawing.Color.Transparent
        Me.chkUpdateDatabase.Checked = True
        Me.chkUpdateDatabase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdateDatabase.CheckValue = "Y"
        Me.chkUpdateDatabase.Location = New System.Drawing.Point(134, 268)
        Me.chkUpdateDatabase.Name = "chkUpdateDatabase"
        Me.chkUpdateDatabase.Size = New System.Drawing.Size(236, 24)
        Me.chkUpdateDatabase.TabIndex = 6
        Me.chkUpdateDatabase.Text = "Update player db with new filename"
        '
        'chkRename
        '
        Me.chkRename.BackColor = System.Drawing.Color.Transparent
        Me.chkRename.Checked = True
        Me.chkRename.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRename.CheckValue = "Y"
        Me.chkRename.Location = New System.Drawing.Point(3, 268)
        Me.chkRename.Name = "chkRename"
        Me.chkRename.Size = New System.Drawing.Size(125, 24)
        Me.chkRename.TabIndex = 5
        Me.chkRename.Text = "Test mode"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 240)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(804, 22)
        Me.ProgressBar1.TabIndex = 4
        Me.ProgressBar1.Text = "ProgressBarX1"
        '
        'btnOK2
        '
        Me.btnOK2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOK2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOK2.Location = New System.Drawing.Point(630, 268)
        Me.btnOK2.Name = "btnOK2"
        Me.btnOK2.Size = New System.Drawing.Size(85, 27)
        Me.btnOK2.TabIndex = 3
        Me.btnOK2.Text = "Start"
        '
        'btnCancel2
        '
        Me.btnCancel2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel2.Location = New System.Drawing.Point(721, 268)
        Me.btnCancel2.Name = "btnCancel2"
        Me.btnCancel2.Size = New System.Drawing.Size(85, 27)
        Me.btnCancel2.TabIndex = 2
        Me.btnCancel2.Text = "Cancel"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.txtNewFilename)
        Me.GroupPanel2.Controls.Add(Me.txtOldFilename)
        Me.GroupPanel2.Controls.Add(Me.LabelX2)
        Me.GroupPanel2.Controls.Add(Me.LabelX1)
        Me.GroupPanel2.Location = New System.Drawing.Point(4, 79)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(804, 144)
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
        Me.GroupPanel2.Text = "Filename Examples"
        '
        'txtNewFilename
        '
        Me.txtNewFilename.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewFilename.Border.Class = "TextBoxBorder"
        Me.txtNewFilename.Location = New System.Drawing.Point(3, 91)
        Me.txtNewFilename.Name = "txtNewFilename"
        Me.txtNewFilename.Size = New System.Drawing.Size(789, 22)
        Me.txtNewFilename.TabIndex = 3
        '
        'txtOldFilename
        '
        Me.txtOldFilename.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOldFilename.Border.Class = "TextBoxBorder"
        Me.txtOldFilename.Location = New System.Drawing.Point(3, 37)
        Me.txtOldFilename.Name = "txtOldFilename"
        Me.txtOldFilename.Size = New System.Drawing.Size(789, 22)
        Me.txtOldFilename.TabIndex = 2
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(3, 69)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(74, 16)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "New Filename :"
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(3, 15)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(74, 16)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Old Filename :"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.btnHelp2)
        Me.GroupPanel1.Controls.Add(Me.txtSettings2)
        Me.GroupPanel1.Location = New System.Drawing.Point(4, 14)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(804, 59)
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
        Me.GroupPanel1.Text = "Parameter"
        '
        'btnHelp2
        '
        Me.btnHelp2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHelp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnHelp2.Location = New System.Drawing.Point(734, 3)
        Me.btnHelp2.Name = "btnHelp2"
        Me.btnHelp2.Size = New System.Drawing.Size(61, 22)
        Me.btnHelp2.TabIndex = 1
        Me.btnHelp2.Text = "Help"
        '
        'txtSettings2
        '
        Me.txtSettings2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSettings2.Border.Class = "TextBoxBorder"
        Me.txtSettings2.Location = New System.Drawing.Point(3, 3)
        Me.txtSettings2.Name = "txtSettings2"
        Me.txtSettings2.Size = New System.Drawing.Size(725, 22)
        Me.txtSettings2.TabIndex = 0
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Rename"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.contTag)
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(812, 305)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 2
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'contTag
        '
        Me.contTag.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.contTag.BackColor = System.Drawing.Color.Transparent
        Me.contTag.CanvasColor = System.Drawing.SystemColors.Control
        Me.contTag.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.contTag.Controls.Add(Me.txtIDTrack)
        Me.contTag.Controls.Add(Me.LabelX7)
        Me.contTag.Controls.Add(Me.txtIDYear)
        Me.contTag.Controls.Add(Me.LabelX6)
        Me.contTag.Controls.Add(Me.txtIDTitle)
        Me.contTag.Controls.Add(Me.LabelX5)
        Me.contTag.Controls.Add(Me.txtIDAlbum)
        Me.contTag.Controls.Add(Me.LabelX4)
        Me.contTag.Controls.Add(Me.txtIDArtist)
        Me.contTag.Controls.Add(Me.LabelX3)
        Me.contTag.Location = New System.Drawing.Point(4, 4)
        Me.contTag.Name = "contTag"
        Me.contTag.Size = New System.Drawing.Size(804, 297)
        Me.contTag.TabIndex = 0
        Me.contTag.Text = "Tag"
        '
        'txtIDTrack
        '
        Me.txtIDTrack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDTrack.Border.Class = "TextBoxBorder"
        Me.txtIDTrack.Location = New System.Drawing.Point(83, 132)
        Me.txtIDTrack.Name = "txtIDTrack"
        Me.txtIDTrack.Size = New System.Drawing.Size(712, 22)
        Me.txtIDTrack.TabIndex = 9
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.Location = New System.Drawing.Point(3, 131)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(74, 20)
        Me.LabelX7.TabIndex = 8
        Me.LabelX7.Text = "Track"
        '
        'txtIDYear
        '
        Me.txtIDYear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDYear.Border.Class = "TextBoxBorder"
        Me.txtIDYear.Location = New System.Drawing.Point(83, 104)
        Me.txtIDYear.Name = "txtIDYear"
        Me.txtIDYear.Size = New System.Drawing.Size(712, 22)
        Me.txtIDYear.TabIndex = 7
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Location = New System.Drawing.Point(3, 103)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(74, 20)
        Me.LabelX6.TabIndex = 6
        Me.LabelX6.Text = "Year"
        '
        'txtIDTitle
        '
        Me.txtIDTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDTitle.Border.Class = "TextBoxBorder"
        Me.txtIDTitle.Location = New System.Drawing.Point(83, 76)
        Me.txtIDTitle.Name = "txtIDTitle"
        Me.txtIDTitle.Size = New System.Drawing.Size(712, 22)
        Me.txtIDTitle.TabIndex = 5
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Location = New System.Drawing.Point(3, 75)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(74, 20)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "Title"
        '
        'txtIDAlbum
        '
        Me.txtIDAlbum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDAlbum.Border.Class = "TextBoxBorder"
        Me.txtIDAlbum.Location = New System.Drawing.Point(83, 48)
        Me.txtIDAlbum.Name = "txtIDAlbum"
        Me.txtIDAlbum.Size = New System.Drawing.Size(712, 22)
        Me.txtIDAlbum.TabIndex = 3
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Location = New System.Drawing.Point(3, 47)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(74, 20)
        Me.LabelX4.TabIndex = 2
        Me.LabelX4.Text = "Album"
        '
        'txtIDArtist
        '
        Me.txtIDArtist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDArtist.Border.Class = "TextBoxBorder"
        Me.txtIDArtist.Location = New System.Drawing.Point(83, 20)
        Me.txtIDArtist.Name = "txtIDArtist"
        Me.txtIDArtist.Size = New System.Drawing.Size(712, 22)
        Me.txtIDArtist.TabIndex = 1
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Location = New System.Drawing.Point(3, 19)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(74, 20)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "Artist"
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Tag"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Tag to Filename"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl7)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(814, 331)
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
        'TabControl7
        '
        Me.TabControl7.BackColor = System.Drawing.Color.Transparent
        Me.TabControl7.CanReorderTabs = True
        Me.TabControl7.Controls.Add(Me.TabControlPanel5)
        Me.TabControl7.Controls.Add(Me.TabControlPanel6)
        Me.TabControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl7.Location = New System.Drawing.Point(1, 1)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl7.SelectedTabIndex = 0
        Me.TabControl7.Size = New System.Drawing.Size(812, 329)
        Me.TabControl7.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Dock
        Me.TabControl7.TabIndex = 0
        Me.TabControl7.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl7.Tabs.Add(Me.TabItem5)
        Me.TabControl7.Tabs.Add(Me.TabItem6)
        Me.TabControl7.Text = "Operations"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.GroupPanel9)
        Me.TabControlPanel6.Controls.Add(Me.GroupPanel8)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(812, 305)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 2
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'GroupPanel9
        '
        Me.GroupPanel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel9.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel9.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel9.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupPanel9.Location = New System.Drawing.Point(4, 199)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(804, 81)
        Me.GroupPanel9.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel9.Style.BackColorGradientAngle = 90
        Me.GroupPanel9.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel9.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderBottomWidth = 1
        Me.GroupPanel9.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel9.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderLeftWidth = 1
        Me.GroupPanel9.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderRightWidth = 1
        Me.GroupPanel9.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderTopWidth = 1
        Me.GroupPanel9.Style.CornerDiameter = 4
        Me.GroupPanel9.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel9.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel9.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel9.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel9.TabIndex = 1
        Me.GroupPanel9.Text = "Character"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.optLow, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.optFirst, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.optUp, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(789, 25)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'optLow
        '
        Me.optLow.AutoSize = True
        Me.optLow.Checked = True
        Me.optLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optLow.Location = New System.Drawing.Point(3, 3)
        Me.optLow.Name = "optLow"
        Me.optLow.Size = New System.Drawing.Size(257, 19)
        Me.optLow.TabIndex = 1
        Me.optLow.TabStop = True
        Me.optLow.Text = "Only lower character"
        Me.optLow.UseVisualStyleBackColor = True
        '
        'optFirst
        '
        Me.optFirst.AutoSize = True
        Me.optFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optFirst.Location = New System.Drawing.Point(529, 3)
        Me.optFirst.Name = "optFirst"
        Me.optFirst.Size = New System.Drawing.Size(257, 19)
        Me.optFirst.TabIndex = 3
        Me.optFirst.Text = "Only first char upper character"
        Me.optFirst.UseVisualStyleBackColor = True
        '
        'optUp
        '
        Me.optUp.AutoSize = True
        Me.optUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optUp.Location = New System.Drawing.Point(266, 3)
        Me.optUp.Name = "optUp"
        Me.optUp.Size = New System.Drawing.Size(257, 19)
        Me.optUp.TabIndex = 2
        Me.optUp.Text = "Only upper character"
        Me.optUp.UseVisualStyleBackColor = True
        '
        'GroupPanel8
        '
        Me.GroupPanel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel8.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.btnAdd)
        Me.GroupPanel8.Controls.Add(Me.btnRemove)
        Me.GroupPanel8.Controls.Add(Me.lvReplace)
        Me.GroupPanel8.Location = New System.Drawing.Point(4, 4)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(804, 191)
        Me.GroupPanel8.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel8.Style.BackColorGradientAngle = 90
        Me.GroupPanel8.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderBottomWidth = 1
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderTopWidth = 1
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel8.TabIndex = 0
        Me.GroupPanel8.Text = "Replace"
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAdd.Location = New System.Drawing.Point(615, 142)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(87, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add"
        '
        'btnRemove
        '
        Me.btnRemove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRemove.Location = New System.Drawing.Point(708, 142)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(87, 23)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "Remove"
        '
        'lvReplace
        '
        Me.lvReplace.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.lvReplace.AllowDrop = True
        Me.lvReplace.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvReplace.BackColor = System.Drawing.SystemColors.Window
        Me.lvReplace.BackgroundStyle.Class = "TreeBorderKey"
        Me.lvReplace.Columns.Add(Me.ColumnHeader7)
        Me.lvReplace.Columns.Add(Me.ColumnHeader8)
        Me.lvReplace.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lvReplace.Location = New System.Drawing.Point(3, 3)
        Me.lvReplace.Name = "lvReplace"
        Me.lvReplace.NodesConnector = Me.NodeConnector4
        Me.lvReplace.NodeStyle = Me.ElementStyle5
        Me.lvReplace.PathSeparator = ";"
        Me.lvReplace.Size = New System.Drawing.Size(792, 133)
        Me.lvReplace.Styles.Add(Me.ElementStyle5)
        Me.lvReplace.SuspendPaint = False
        Me.lvReplace.TabIndex = 0
        Me.lvReplace.Text = "AdvTree3"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Name = "ColumnHeader7"
        Me.ColumnHeader7.Text = "Original"
        Me.ColumnHeader7.Width.Relative = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Name = "ColumnHeader8"
        Me.ColumnHeader8.Text = "Raplace with"
        Me.ColumnHeader8.Width.Relative = 50
        '
        'NodeConnector4
        '
        Me.NodeConnector4.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle5
        '
        Me.ElementStyle5.Name = "ElementStyle5"
        Me.ElementStyle5.TextColor = System.Drawing.SystemColors.ControlText
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Replace and Character Settings"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.pgFilenameToTag)
        Me.TabControlPanel5.Controls.Add(Me.btnOK)
        Me.TabControlPanel5.Controls.Add(Me.btnCancel)
        Me.TabControlPanel5.Controls.Add(Me.GroupPanel7)
        Me.TabControlPanel5.Controls.Add(Me.GroupPanel6)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(812, 305)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 1
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'pgFilenameToTag
        '
        Me.pgFilenameToTag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgFilenameToTag.Location = New System.Drawing.Point(4, 272)
        Me.pgFilenameToTag.Name = "pgFilenameToTag"
        Me.pgFilenameToTag.Size = New System.Drawing.Size(604, 14)
        Me.pgFilenameToTag.TabIndex = 4
        Me.pgFilenameToTag.Text = "ProgressBarX1"
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOK.Location = New System.Drawing.Point(614, 272)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 26)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "Start"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(714, 272)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'GroupPanel7
        '
        Me.GroupPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel7.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.lblYear)
        Me.GroupPanel7.Controls.Add(Me.LabelX12)
        Me.GroupPanel7.Controls.Add(Me.lblTrack)
        Me.GroupPanel7.Controls.Add(Me.LabelX11)
        Me.GroupPanel7.Controls.Add(Me.lblArtist)
        Me.GroupPanel7.Controls.Add(Me.LabelX10)
        Me.GroupPanel7.Controls.Add(Me.lblAlbum)
        Me.GroupPanel7.Controls.Add(Me.LabelX9)
        Me.GroupPanel7.Controls.Add(Me.lblTitle)
        Me.GroupPanel7.Controls.Add(Me.LabelX8)
        Me.GroupPanel7.Controls.Add(Me.lblFile)
        Me.GroupPanel7.Location = New System.Drawing.Point(4, 68)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(804, 198)
        Me.GroupPanel7.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderBottomWidth = 1
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderLeftWidth = 1
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRightWidth = 1
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTopWidth = 1
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel7.TabIndex = 1
        Me.GroupPanel7.Text = "Sample"
        '
        'lblYear
        '
        Me.lblYear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblYear.Border.Class = "TextBoxBorder"
        Me.lblYear.Location = New System.Drawing.Point(76, 143)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(719, 22)
        Me.lblYear.TabIndex = 10
        '
        'LabelX12
        '
        Me.LabelX12.Location = New System.Drawing.Point(3, 143)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(50, 17)
        Me.LabelX12.TabIndex = 9
        Me.LabelX12.Text = "Year:"
        '
        'lblTrack
        '
        Me.lblTrack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTrack.Border.Class = "TextBoxBorder"
        Me.lblTrack.Location = New System.Drawing.Point(76, 115)
        Me.lblTrack.Name = "lblTrack"
        Me.lblTrack.Size = New System.Drawing.Size(719, 22)
        Me.lblTrack.TabIndex = 8
        '
        'LabelX11
        '
        Me.LabelX11.Location = New System.Drawing.Point(3, 115)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(50, 17)
        Me.LabelX11.TabIndex = 7
        Me.LabelX11.Text = "Track:"
        '
        'lblArtist
        '
        Me.lblArtist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblArtist.Border.Class = "TextBoxBorder"
        Me.lblArtist.Location = New System.Drawing.Point(76, 87)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(719, 22)
        Me.lblArtist.TabIndex = 6
        '
        'LabelX10
        '
        Me.LabelX10.Location = New System.Drawing.Point(3, 87)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(50, 17)
        Me.LabelX10.TabIndex = 5
        Me.LabelX10.Text = "Artist:"
        '
        'lblAlbum
        '
        Me.lblAlbum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAlbum.Border.Class = "TextBoxBorder"
        Me.lblAlbum.Location = New System.Drawing.Point(76, 59)
        Me.lblAlbum.Name = "lblAlbum"
        Me.lblAlbum.Size = New System.Drawing.Size(719, 22)
        Me.lblAlbum.TabIndex = 4
        '
        'LabelX9
        '
        Me.LabelX9.Location = New System.Drawing.Point(3, 59)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(50, 17)
        Me.LabelX9.TabIndex = 3
        Me.LabelX9.Text = "Album:"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.Border.Class = "TextBoxBorder"
        Me.lblTitle.Location = New System.Drawing.Point(76, 31)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(719, 22)
        Me.lblTitle.TabIndex = 2
        '
        'LabelX8
        '
        Me.LabelX8.Location = New System.Drawing.Point(3, 31)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(50, 17)
        Me.LabelX8.TabIndex = 1
        Me.LabelX8.Text = "Title"
        '
        'lblFile
        '
        Me.lblFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFile.Border.Class = "TextBoxBorder"
        Me.lblFile.Location = New System.Drawing.Point(3, 3)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(792, 22)
        Me.lblFile.TabIndex = 0
        '
        'GroupPanel6
        '
        Me.GroupPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel6.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.btnHelp)
        Me.GroupPanel6.Controls.Add(Me.txtSetting)
        Me.GroupPanel6.Location = New System.Drawing.Point(4, 4)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(804, 58)
        Me.GroupPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel6.TabIndex = 0
        Me.GroupPanel6.Text = "Parameter"
        '
        'btnHelp
        '
        Me.btnHelp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnHelp.Location = New System.Drawing.Point(749, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(46, 22)
        Me.btnHelp.TabIndex = 1
        Me.btnHelp.Text = "Help"
        '
        'txtSetting
        '
        Me.txtSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSetting.Border.Class = "TextBoxBorder"
        Me.txtSetting.Location = New System.Drawing.Point(3, 3)
        Me.txtSetting.Name = "txtSetting"
        Me.txtSetting.Size = New System.Drawing.Size(740, 22)
        Me.txtSetting.TabIndex = 0
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Operation"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Filename to Tag"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Renamer"
        '
        'Renamer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 577)
        Me.Controls.Add(Me.TabControl5)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Renamer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Renamer"
        Me.mnuContext.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.sysTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl6.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.TabControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl8.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.lvReplace2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel7.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.contTag.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl7.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupPanel8.ResumeLayout(False)
        CType(Me.lvReplace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents imgDir As System.Windows.Forms.ImageList
    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnselectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl6 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl7 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl8 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents sysTree As DevComponents.AdvTree.AdvTree
    Friend WithEvents colName As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents colType As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents colSize As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents lView As DevComponents.AdvTree.AdvTree
    Friend WithEvents columnFile As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector2 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle3 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnHelp2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtSettings2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOK2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtNewFilename As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOldFilename As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents contTag As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtIDTrack As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtIDYear As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtIDTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtIDAlbum As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtIDArtist As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lvReplace2 As DevComponents.AdvTree.AdvTree
    Friend WithEvents ColumnHeader5 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader6 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector3 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle4 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
End Class
