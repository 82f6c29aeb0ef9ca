<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(settings))
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.itmSilver = New DevComponents.Editors.ComboItem
        Me.itmBlue = New DevComponents.Editors.ComboItem
        Me.itmBlack = New DevComponents.Editors.ComboItem
        Me.itmImage = New DevComponents.Editors.ComboItem
        Me.itmText = New DevComponents.Editors.ComboItem
        Me.itmTextImage = New DevComponents.Editors.ComboItem
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.cmbStyle = New DevComponents.DotNetBar.ComboBoxItem
        Me.itemSilver = New DevComponents.Editors.ComboItem
        Me.itemBlue = New DevComponents.Editors.ComboItem
        Me.itemBlack = New DevComponents.Editors.ComboItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.cmbButtonStyle = New DevComponents.DotNetBar.ComboBoxItem
        Me.itemImageonly = New DevComponents.Editors.ComboItem
        Me.itemTextOnly = New DevComponents.Editors.ComboItem
        Me.itemImageAndText = New DevComponents.Editors.ComboItem
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel
        Me.lvAddins = New System.Windows.Forms.ListView
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.lvPlugins = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "folder.png")
        Me.imgList.Images.SetKeyName(1, "music.png")
        Me.imgList.Images.SetKeyName(2, "flag_andorra.png")
        Me.imgList.Images.SetKeyName(3, "gears.png")
        Me.imgList.Images.SetKeyName(4, "gear_connection.png")
        '
        'imgFlags
        '
        Me.imgFlags.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgFlags.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgFlags.TransparentColor = System.Drawing.Color.Transparent
        '
        'itmSilver
        '
        Me.itmSilver.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.itmSilver.Text = "Silver"
        '
        'itmBlue
        '
        Me.itmBlue.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.itmBlue.Text = "Blue"
        '
        'itmBlack
        '
        Me.itmBlack.BackColor = System.Drawing.Color.Black
        Me.itmBlack.ForeColor = System.Drawing.Color.White
        Me.itmBlack.Text = "Black"
        '
        'itmImage
        '
        Me.itmImage.Text = "Image Only"
        '
        'itmText
        '
        Me.itmText.Text = "Text Only"
        '
        'itmTextImage
        '
        Me.itmTextImage.Text = "Image and Text"
        '
        'TabControl2
        '
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel7)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Controls.Add(Me.TabControlPanel8)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(565, 436)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl2.TabIndex = 2
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Tabs.Add(Me.TabItem7)
        Me.TabControl2.Tabs.Add(Me.TabItem8)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.ItemPanel1)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 33)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(565, 403)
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
        'ItemPanel1
        '
        Me.ItemPanel1.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.ItemPanel1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel1.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.ItemPanel1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel1.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel1.BackgroundStyle.BorderRightWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel1.BackgroundStyle.BorderTopWidth = 1
        Me.ItemPanel1.BackgroundStyle.PaddingBottom = 1
        Me.ItemPanel1.BackgroundStyle.PaddingLeft = 1
        Me.ItemPanel1.BackgroundStyle.PaddingRight = 1
        Me.ItemPanel1.BackgroundStyle.PaddingTop = 1
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.cmbStyle, Me.LabelItem2, Me.cmbButtonStyle, Me.btnSave})
        Me.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanel1.Location = New System.Drawing.Point(1, 1)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(563, 401)
        Me.ItemPanel1.TabIndex = 0
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'LabelItem1
        '
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "GUI skin color"
        '
        'cmbStyle
        '
        Me.cmbStyle.DropDownHeight = 106
        Me.cmbStyle.ItemHeight = 17
        Me.cmbStyle.Items.AddRange(New Object() {Me.itemSilver, Me.itemBlue, Me.itemBlack})
        Me.cmbStyle.Name = "cmbStyle"
        '
        'itemSilver
        '
        Me.itemSilver.Text = "Silver"
        '
        'itemBlue
        '
        Me.itemBlue.Text = "Blue"
        '
        'itemBlack
        '
        Me.itemBlack.Text = "Black"
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "GUI button style"
        '
        'cmbButtonStyle
        '
        Me.cmbButtonStyle.DropDownHeight = 106
        Me.cmbButtonStyle.ItemHeight = 17
        Me.cmbButtonStyle.Items.AddRange(New Object() {Me.itemImageonly, Me.itemTextOnly, Me.itemImageAndText})
        Me.cmbButtonStyle.Name = "cmbButtonStyle"
        '
        'itemImageonly
        '
        Me.itemImageonly.Text = "Image only"
        '
        'itemTextOnly
        '
        Me.itemTextOnly.Text = "Text only"
        '
        'itemImageAndText
        '
        Me.itemImageAndText.Text = "Image and Text"
        '
        'btnSave
        '
        Me.btnSave.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnSave.ImagePaddingHorizontal = 8
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "&Save"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Image = My.Resources.Resources.folder
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Settings"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.lvAddins)
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 33)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(565, 403)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 4
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'lvAddins
        '
        Me.lvAddins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lvAddins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAddins.FullRowSelect = True
        Me.lvAddins.GridLines = True
        Me.lvAddins.Location = New System.Drawing.Point(1, 1)
        Me.lvAddins.Name = "lvAddins"
        Me.lvAddins.Size = New System.Drawing.Size(563, 401)
        Me.lvAddins.TabIndex = 3
        Me.lvAddins.UseCompatibleStateImageBehavior = False
        Me.lvAddins.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Addin Name"
        Me.ColumnHeader10.Width = 205
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Format"
        Me.ColumnHeader11.Width = 183
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Version"
        Me.ColumnHeader12.Width = 82
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Copyright"
        Me.ColumnHeader13.Width = 211
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Image = My.Resources.Resources.gear_ok
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Addins"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.lvPlugins)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 33)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(565, 403)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 3
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'lvPlugins
        '
        Me.lvPlugins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lvPlugins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPlugins.FullRowSelect = True
        Me.lvPlugins.GridLines = True
        Me.lvPlugins.Location = New System.Drawing.Point(1, 1)
        Me.lvPlugins.Name = "lvPlugins"
        Me.lvPlugins.Size = New System.Drawing.Size(563, 401)
        Me.lvPlugins.TabIndex = 2
        Me.lvPlugins.UseCompatibleStateImageBehavior = False
        Me.lvPlugins.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Plugin Name"
        Me.ColumnHeader6.Width = 178
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Copyright"
        Me.ColumnHeader7.Width = 200
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Version"
        Me.ColumnHeader8.Width = 82
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "DLL"
        Me.ColumnHeader9.Width = 154
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Image = My.Resources.Resources.gear
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Plugins"
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 436)
        Me.Controls.Add(Me.TabControl2)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "settings"
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents imgFlags As System.Windows.Forms.ImageList
    Friend WithEvents itmSilver As DevComponents.Editors.ComboItem
    Friend WithEvents itmBlue As DevComponents.Editors.ComboItem
    Friend WithEvents itmBlack As DevComponents.Editors.ComboItem
    Friend WithEvents itmImage As DevComponents.Editors.ComboItem
    Friend WithEvents itmText As DevComponents.Editors.ComboItem
    Friend WithEvents itmTextImage As DevComponents.Editors.ComboItem
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents lvAddins As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents lvPlugins As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents cmbStyle As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents cmbButtonStyle As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemSilver As DevComponents.Editors.ComboItem
    Friend WithEvents itemBlue As DevComponents.Editors.ComboItem
    Friend WithEvents itemBlack As DevComponents.Editors.ComboItem
    Friend WithEvents itemImageonly As DevComponents.Editors.ComboItem
    Friend WithEvents itemTextOnly As DevComponents.Editors.ComboItem
    Friend WithEvents itemImageAndText As DevComponents.Editors.ComboItem
End Class
