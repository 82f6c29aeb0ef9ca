Partial Public Class Player
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.tProperties.BackColor = System.Drawing.SystemColors.Window
        Me.tProperties.BackgroundStyle.Class = "TreeBorderKey"
        Me.tProperties.Columns.Add(Me.colEntry)
        Me.tProperties.Columns.Add(Me.colValue)
        Me.tProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tProperties.GridLinesColor = System.Drawing.Color.Gray
        Me.tProperties.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.tProperties.Location = New System.Drawing.Point(0, 0)
        Me.tProperties.Name = "tProperties"
        Me.tProperties.NodesConnector = Me.NodeConnector4
        Me.tProperties.NodeStyle = Me.ElementStyle8
        Me.tProperties.PathSeparator = ";"
        Me.tProperties.Size = New System.Drawing.Size(459, 289)
        Me.tProperties.Styles.Add(Me.ElementStyle8)
        Me.tProperties.SuspendPaint = False
        Me.tProperties.TabIndex = 0
        Me.tProperties.Text = "AdvTree3"
        '
        'colEntry
        '
        Me.colEntry.Name = "colEntry"
        Me.colEntry.Text = "Entry"
        Me.colEntry.Width.Relative = 33
        '
        'colValue
        '
        Me.colValue.Name = "colValue"
        Me.colValue.Text = "Value"
        Me.colValue.Width.Relative = 66
        '
        'NodeConnector4
        '
        Me.NodeConnector4.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle8
        '
        Me.ElementStyle8.Name = "ElementStyle8"
        Me.ElementStyle8.TextColor = System.Drawing.SystemColors.ControlText
        '
        'tabProperties
        '
        Me.tabProperties.AttachedControl = Me.TabControlPanel16
        Me.tabProperties.Name = "tabProperties"
        Me.tabProperties.Text = "Properties"
        '
        'TabControlPanel20
        '
        Me.TabControlPanel20.Controls.Add(Me.SplitContainer16)
        Me.TabControlPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel20.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel20.Name = "TabControlPanel20"
        Me.TabControlPanel20.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel20.Size = New System.Drawing.Size(461, 291)
        '
        '
        '
        Me.TabControlPanel20.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel20.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel20.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel20.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel20.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel20.Style.GradientAngle = 90
        Me.TabControlPanel20.TabIndex = 7
        Me.TabControlPanel20.TabItem = Me.tabWavForm
        '
        'SplitContainer16
        '
        Me.SplitContainer16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer16.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer16.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer16.Name = "SplitContainer16"
        Me.SplitContainer16.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer16.Panel1
        '
        Me.SplitContainer16.Panel1.Controls.Add(Me.PictureBox10)
        '
        'SplitContainer16.Panel2
        '
        Me.SplitContainer16.Panel2.Controls.Add(Me.TableLayoutPanel6)
        Me.SplitContainer16.Size = New System.Drawing.Size(459, 289)
        Me.SplitContainer16.SplitterDistance = 258
        Me.SplitContainer16.TabIndex = 0
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox10.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(459, 258)
        Me.PictureBox10.TabIndex = 17
        Me.PictureBox10.TabStop = False
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.buttonZoom, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(459, 27)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'buttonZoom
        '
        Me.buttonZoom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.buttonZoom.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.buttonZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.buttonZoom.Location = New System.Drawing.Point(342, 3)
        Me.buttonZoom.Name = "buttonZoom"
        Me.buttonZoom.Size = New System.Drawing.Size(114, 21)
        Me.buttonZoom.TabIndex = 0
        Me.buttonZoom.Text = "Zoom"
        '
        'tabWavForm
        '
        Me.tabWavForm.AttachedControl = Me.TabControlPanel20
        Me.tabWavForm.Name = "tabWavForm"
        Me.tabWavForm.Text = "WavForm"
        '
        'RibbonClientPanel3
        '
        Me.RibbonClientPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel3.Controls.Add(Me.trackerVolume)
        Me.RibbonClientPanel3.Controls.Add(Me.sldrBalance)
        Me.RibbonClientPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel3.Location = New System.Drawing.Point(0, 0)
        Me.RibbonClientPanel3.Name = "RibbonClientPanel3"
        Me.RibbonClientPanel3.Size = New System.Drawing.Size(109, 315)
        '
        '
        '
        Me.RibbonClientPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel3.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel3.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel3.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel3.Style.BorderRightWidth = 1
        Me.RibbonClientPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel3.Style.BorderTopWidth = 1
        Me.RibbonClientPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel3.TabIndex = 0
        '
        'trackerVolume
        '
        Me.trackerVolume.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trackerVolume.BackColor = System.Drawing.Color.Transparent
        Me.trackerVolume.LabelWidth = 60
        Me.trackerVolume.Location = New System.Drawing.Point(62, 9)
        Me.trackerVolume.Name = "trackerVolume"
        Me.trackerVolume.Size = New System.Drawing.Size(43, 295)
        Me.trackerVolume.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackerVolume.TabIndex = 13
        Me.trackerVolume.Text = "Volume"
        Me.trackerVolume.Value = 0
        '
        'sldrBalance
        '
        Me.sldrBalance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sldrBalance.BackColor = System.Drawing.Color.Transparent
        Me.sldrBalance.LabelWidth = 60
        Me.sldrBalance.Location = New System.Drawing.Point(6, 9)
        Me.sldrBalance.Name = "sldrBalance"
        Me.sldrBalance.Size = New System.Drawing.Size(50, 295)
        Me.sldrBalance.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.sldrBalance.TabIndex = 12
        Me.sldrBalance.Text = "Balance"
        Me.sldrBalance.Value = 50
        '
        'tabPlayer
        '
        Me.tabPlayer.AttachedControl = Me.TabControlPanel1
        Me.tabPlayer.Name = "tabPlayer"
        Me.tabPlayer.Text = "Player"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.SplitContainer2)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1000, 676)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.tabSetting
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.AdvTree2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(998, 674)
        Me.SplitContainer2.SplitterDistance = 225
        Me.SplitContainer2.TabIndex = 0
        '
        'AdvTree2
        '
        Me.AdvTree2.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree2.AllowDrop = True
        Me.AdvTree2.BackColor = System.Drawing.SystemColors.Window
        Me.AdvTree2.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree2.Columns.Add(Me.colHeaderSetting)
        Me.AdvTree2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree2.GridLinesColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AdvTree2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.AdvTree2.Location = New System.Drawing.Point(0, 0)
        Me.AdvTree2.Name = "AdvTree2"
        Me.AdvTree2.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.mDirectory, Me.mRating, Me.mSorting, Me.mLastFm, Me.mAddins, Me.mAudio, Me.mLanguage, Me.mDSP, Me.miTunesRemote})
        Me.AdvTree2.NodesConnector = Me.NodeConnector2
        Me.AdvTree2.NodeStyle = Me.ElementStyle6
        Me.AdvTree2.PathSeparator = ";"
        Me.AdvTree2.Size = New System.Drawing.Size(225, 674)
        Me.AdvTree2.Styles.Add(Me.ElementStyle6)
        Me.AdvTree2.SuspendPaint = False
        Me.AdvTree2.TabIndex = 0
        Me.AdvTree2.Text = "AdvTree2"
        '
        'colHeaderSetting
        '
        Me.colHeaderSetting.Name = "colHeaderSetting"
        Me.colHeaderSetting.Text = "Setting"
        Me.colHeaderSetting.Width.Relative = 99
        '
        'mDirectory
        '
        Me.mDirectory.Expanded = True
        Me.mDirectory.Image = My.Resources.Resources.folder_closed
        Me.mDirectory.Name = "mDirectory"
        Me.mDirectory.Text = "Directory"
        '
        'mRating
        '
        Me.mRating.Image = My.Resources.Resources.trafficlight_on
        Me.mRating.Name = "mRating"
        Me.mRating.Text = "Rating"
        '
        'mSorting
        '
        Me.mSorting.Image = My.Resources.Resources.sort_ascending
        Me.mSorting.Name = "mSorting"
        Me.mSorting.Text = "Sorting"
        '
        'mLastFm
        '
        Me.mLastFm.Image = My.Resources.Resources.radio
        Me.mLastFm.Name = "mLastFm"
        Me.mLastFm.Text = "last.FM"
        '
        'mAddins
        '
        Me.mAddins.Image = My.Resources.Resources.gears_run
        Me.mAddins.Name = "mAddins"
        Me.mAddins.Text = "Addins"
        '
        'mAudio
        '
        Me.mAudio.Image = My.Resources.Resources.headphones
        Me.mAudio.Name = "mAudio"
        Me.mAudio.Text = "Audio"
        '
        'mLanguage
        '
        Me.mLanguage.Expanded = True
        Me.mLanguage.Image = My.Resources.Resources.flag_australia
        Me.mLanguage.Name = "mLanguage"
        Me.mLanguage.Text = "Language"
        '
        'mDSP
        '
        Me.mDSP.Image = My.Resources.Resources.loudspeaker_edit
        Me.mDSP.Name = "mDSP"
        Me.mDSP.Text = "DSP"
        '
        'miTunesRemote
        '
        Me.miTunesRemote.Expanded = True
        Me.miTunesRemote.Image = My.Resources.Resources.itunes
        Me.miTunesRemote.Name = "miTunesRemote"
        Me.miTunesRemote.Text = "iTunes Remote"
        Me.miTunesRemote.Visible = False
        '
        'NodeConnector2
        '
        Me.NodeConnector2.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle6
        '
        Me.ElementStyle6.Name = "ElementStyle6"
        Me.ElementStyle6.TextColor = System.Drawing.SystemColors.ControlText
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.tabSettings)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.RibbonClientPanel2)
        Me.SplitContainer4.Size = New System.Drawing.Size(769, 674)
        Me.SplitContainer4.SplitterDistance = 614
        Me.SplitContainer4.TabIndex = 0
        '
        'tabSettings
        '
        Me.tabSettings.BackColor = System.Drawing.Color.Transparent
        Me.tabSettings.CanReorderTabs = True
        Me.tabSettings.Controls.Add(Me.TabControlPanel9)
        Me.tabSettings.Controls.Add(Me.TabControlPanel22)
        Me.tabSettings.Controls.Add(Me.TabControlPanel15)
        Me.tabSettings.Controls.Add(Me.TabControlPanel17)
        Me.tabSettings.Controls.Add(Me.TabControlPanel19)
        Me.tabSettings.Controls.Add(Me.TabControlPanel12)
        Me.tabSettings.Controls.Add(Me.TabControlPanel13)
        Me.tabSettings.Controls.Add(Me.TabControlPanel10)
        Me.tabSettings.Controls.Add(Me.TabControlPanel14)
        Me.tabSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabSettings.Location = New System.Drawing.Point(0, 0)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabSettings.SelectedTabIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(769, 614)
        Me.tabSettings.Style = DevComponents.DotNetBar.eTabStripStyle.Classic
        Me.tabSettings.TabIndex = 0
        Me.tabSettings.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabSettings.Tabs.Add(Me.tabDirectory)
        Me.tabSettings.Tabs.Add(Me.tabRating)
        Me.tabSettings.Tabs.Add(Me.tabSorting)
        Me.tabSettings.Tabs.Add(Me.tabAddins)
        Me.tabSettings.Tabs.Add(Me.tabAudio)
        Me.tabSettings.Tabs.Add(Me.tabLastFm)
        Me.tabSettings.Tabs.Add(Me.tabLanguage)
        Me.tabSettings.Tabs.Add(Me.tabDSP)
        Me.tabSettings.Tabs.Add(Me.tabITunesRemote)
        Me.tabSettings.Text = "TabControl1"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.RibbonClientPanel4)
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(769, 573)
        '
        '
        '
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 1
        Me.TabControlPanel9.TabItem = Me.tabDirectory
        '
        'RibbonClientPanel4
        '
        Me.RibbonClientPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel4.Controls.Add(Me.picTempCover)
        Me.RibbonClientPanel4.Controls.Add(Me.chkShowVisuals)
        Me.RibbonClientPanel4.Controls.Add(Me.chkLoadNAS)
        Me.RibbonClientPanel4.Controls.Add(Me.chkLoadCD)
        Me.RibbonClientPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel4.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel4.Name = "RibbonClientPanel4"
        Me.RibbonClientPanel4.Size = New System.Drawing.Size(767, 571)
        '
        '
        '
        Me.RibbonClientPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel4.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel4.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel4.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel4.Style.BorderRightWidth = 1
        Me.RibbonClientPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel4.Style.BorderTopWidth = 1
        Me.RibbonClientPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel4.TabIndex = 0
        '
        'picTempCover
        '
        Me.picTempCover.Location = New System.Drawing.Point(595, 329)
        Me.picTempCover.Name = "picTempCover"
        Me.picTempCover.Size = New System.Drawing.Size(95, 68)
        Me.picTempCover.TabIndex = 3
        Me.picTempCover.TabStop = False
        Me.picTempCover.Visible = False
        '
        'chkShowVisuals
        '
        Me.chkShowVisuals.BackColor = System.Drawing.Color.Transparent
        Me.chkShowVisuals.Location = New System.Drawing.Point(20, 116)
        Me.chkShowVisuals.Name = "chkShowVisuals"
        Me.chkShowVisuals.Size = New System.Drawing.Size(279, 25)
        Me.chkShowVisuals.TabIndex = 2
        Me.chkShowVisuals.Text = "Show visuals (more cpu need)"
        '
        'chkLoadNAS
        '
        Me.chkLoadNAS.BackColor = System.Drawing.Color.Transparent
        Me.chkLoadNAS.Location = New System.Drawing.Point(20, 68)
        Me.chkLoadNAS.Name = "chkLoadNAS"
        Me.chkLoadNAS.Size = New System.Drawing.Size(279, 25)
        Me.chkLoadNAS.TabIndex = 1
        Me.chkLoadNAS.Text = "Load NAS at Start (slower)"
        '
        'chkLoadCD
        '
        Me.chkLoadCD.BackColor = System.Drawing.Color.Transparent
        Me.chkLoadCD.Location = New System.Drawing.Point(20, 21)
        Me.chkLoadCD.Name = "chkLoadCD"
        Me.chkLoadCD.Size = New System.Drawing.Size(279, 24)
        Me.chkLoadCD.TabIndex = 0
        Me.chkLoadCD.Text = "Load CD's at Start (slower)"
        '
        'tabDirectory
        '
        Me.tabDirectory.AttachedControl = Me.TabControlPanel9
        Me.tabDirectory.Image = My.Resources.Resources.folder_closed
        Me.tabDirectory.Name = "tabDirectory"
        Me.tabDirectory.Text = "Directory"
        '
        'TabControlPanel22
        '
        Me.TabControlPanel22.Controls.Add(Me.RibbonClientPanel11)
        Me.TabControlPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel22.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel22.Name = "TabControlPanel22"
        Me.TabControlPanel22.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel22.Size = New System.Drawing.Size(769, 573)
        '
        '
        '
        Me.TabControlPanel22.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel22.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel22.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel22.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel22.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel22.Style.GradientAngle = 90
        Me.TabControlPanel22.TabIndex = 10
        Me.TabControlPanel22.TabItem = Me.tabITunesRemote
        '
        'RibbonClientPanel11
        '
        Me.RibbonClientPanel11.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel11.Controls.Add(Me.txtIT_Port)
        Me.RibbonClientPanel11.Controls.Add(Me.txtIT_Host)
        Me.RibbonClientPanel11.Controls.Add(Me.LabelX31)
        Me.RibbonClientPanel11.Controls.Add(Me.LabelX32)
        Me.RibbonClientPanel11.Controls.Add(Me.chkUseITunesRemote)
        Me.RibbonClientPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel11.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel11.Name = "RibbonClientPanel11"
        Me.RibbonClientPanel11.Size = New System.Drawing.Size(767, 571)
        '
        '
        '
        Me.RibbonClientPanel11.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel11.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel11.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel11.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel11.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel11.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel11.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel11.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel11.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel11.Style.BorderRightWidth = 1
        Me.RibbonClientPanel11.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel11.Style.BorderTopWidth = 1
        Me.RibbonClientPanel11.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel11.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel11.TabIndex = 0
        '
        'txtIT_Port
        '
        '
        '
        '
        Me.txtIT_Port.Border.Class = "TextBoxBorder"
        Me.txtIT_Port.Enabled = False
        Me.txtIT_Port.Location = New System.Drawing.Point(172, 87)
        Me.txtIT_Port.Name = "txtIT_Port"
        Me.txtIT_Port.Size = New System.Drawing.Size(292, 22)
        Me.txtIT_Port.TabIndex = 14
        '
        'txtIT_Host
        '
        '
        '
        '
        Me.txtIT_Host.Border.Class = "TextBoxBorder"
        Me.txtIT_Host.Enabled = False
        Me.txtIT_Host.Location = New System.Drawing.Point(172, 54)
        Me.txtIT_Host.Name = "txtIT_Host"
        Me.txtIT_Host.Size = New System.Drawing.Size(292, 22)
        Me.txtIT_Host.TabIndex = 13
        '
        'LabelX31
        '
        Me.LabelX31.BackColor = System.Drawing.Color.Transparent
        Me.LabelX31.Location = New System.Drawing.Point(26, 87)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(144, 21)
        Me.LabelX31.TabIndex = 12
        Me.LabelX31.Text = "Server Port : "
        '
        'LabelX32
        '
        Me.LabelX32.BackColor = System.Drawing.Color.Transparent
        Me.LabelX32.Location = New System.Drawing.Point(26, 57)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(144, 19)
        Me.LabelX32.TabIndex = 11
        Me.LabelX32.Text = "Server IP : "
        '
        'chkUseITunesRemote
        '
        Me.chkUseITunesRemote.BackColor = System.Drawing.Color.Transparent
        Me.chkUseITunesRemote.Enabled = False
        Me.chkUseITunesRemote.Location = New System.Drawing.Point(26, 23)
        Me.chkUseITunesRemote.Name = "chkUseITunesRemote"
        Me.chkUseITunesRemote.Size = New System.Drawing.Size(279, 25)
        Me.chkUseITunesRemote.TabIndex = 1
        Me.chkUseITunesRemote.Text = "Use iTunes Remote"
        '
        'tabITunesRemote
        '
        Me.tabITunesRemote.AttachedControl = Me.TabControlPanel22
        Me.tabITunesRemote.Image = My.Resources.Resources.itunes
        Me.tabITunesRemote.Name = "tabITunesRemote"
        Me.tabITunesRemote.Text = "iTunesRemote"
        Me.tabITunesRemote.Visible = False
        '
        'TabControlPanel15
        '
        Me.TabControlPanel15.Controls.Add(Me.RibbonClientPanel7)
        Me.TabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel15.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel15.Name = "TabControlPanel15"
        Me.TabControlPanel15.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel15.Size = New System.Drawing.Size(769, 573)
        '
        '
        '
        Me.TabControlPanel15.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel15.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel15.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel15.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel15.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel15.Style.GradientAngle = 90
        Me.TabControlPanel15.TabIndex = 6
        Me.TabControlPanel15.TabItem = Me.tabLastFm
        '
        'RibbonClientPanel7
        '
        Me.RibbonClientPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel7.Controls.Add(Me.chkGetLFMTags)
        Me.RibbonClientPanel7.Controls.Add(Me.txtLastFMGroup)
        Me.RibbonClientPanel7.Controls.Add(Me.LabelX30)
        Me.RibbonClientPanel7.Controls.Add(Me.chkNoImageLastFM)
        Me.RibbonClientPanel7.Controls.Add(Me.chkNoOnlineContent)
        Me.RibbonClientPanel7.Controls.Add(Me.cmbLFMCountry)
        Me.RibbonClientPanel7.Controls.Add(Me.LabelX29)
        Me.RibbonClientPanel7.Controls.Add(Me.btnLastFMAllowAccess)
        Me.RibbonClientPanel7.Controls.Add(Me.picLastFMUser)
        Me.RibbonClientPanel7.Controls.Add(Me.sldrScrobblerPercent)
        Me.RibbonClientPanel7.Controls.Add(Me.chkScrobble)
        Me.RibbonClientPanel7.Controls.Add(Me.txtLastFmPassword)
        Me.RibbonClientPanel7.Controls.Add(Me.txtLastFmUser)
        Me.RibbonClientPanel7.Controls.Add(Me.lblLastFmPassword)
        Me.RibbonClientPanel7.Controls.Add(Me.lblLastFmUser)
        Me.RibbonClientPanel7.Controls.Add(Me.chkCoverArtTrackInfo)
        Me.RibbonClientPanel7.Controls.Add(Me.chkShowArtistPic)
        Me.RibbonClientPanel7.Controls.Add(Me.chkShowLyrics)
        Me.RibbonClientPanel7.Controls.Add(Me.chkShowArtistInfo)
        Me.RibbonClientPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel7.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel7.Name = "RibbonClientPanel7"
        Me.RibbonClientPanel7.Size = New System.Drawing.Size(767, 571)
        '
        '
        '
        Me.RibbonClientPanel7.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel7.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel7.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel7.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel7.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel7.Style.BorderRightWidth = 1
        Me.RibbonClientPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel7.Style.BorderTopWidth = 1
        Me.RibbonClientPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel7.TabIndex = 0
        '
        'chkGetLFMTags
        '
        Me.chkGetLFMTags.BackColor = System.Drawing.Color.Transparent
        Me.chkGetLFMTags.Location = New System.Drawing.Point(26, 398)
        Me.chkGetLFMTags.Name = "chkGetLFMTags"
        Me.chkGetLFMTags.Size = New System.Drawing.Size(418, 26)
        Me.chkGetLFMTags.TabIndex = 21
        Me.chkGetLFMTags.Text = "On play get tags from last.fm"
        '
        'txtLastFMGroup
        '
        '
        '
        '
        Me.txtLastFMGroup.Border.Class = "TextBoxBorder"
        Me.txtLastFMGroup.Location = New System.Drawing.Point(172, 370)
        Me.txtLastFMGroup.Name = "txtLastFMGroup"
        Me.txtLastFMGroup.Size = New System.Drawing.Size(292, 22)
        Me.txtLastFMGroup.TabIndex = 20
        '
        'LabelX30
        '
        Me.LabelX30.BackColor = System.Drawing.Color.Transparent
        Me.LabelX30.Location = New System.Drawing.Point(26, 373)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(144, 19)
        Me.LabelX30.TabIndex = 19
        Me.LabelX30.Text = "Last.fm Group :"
        '
        'chkNoImageLastFM
        '
        Me.chkNoImageLastFM.BackColor = System.Drawing.Color.Transparent
        Me.chkNoImageLastFM.Location = New System.Drawing.Point(26, 341)
        Me.chkNoImageLastFM.Name = "chkNoImageLastFM"
        Me.chkNoImageLastFM.Size = New System.Drawing.Size(347, 26)
        Me.chkNoImageLastFM.TabIndex = 18
        Me.chkNoImageLastFM.Text = "Dont load images from last.fm (lowe bandwith user)"
        '
        'chkNoOnlineContent
        '
        Me.chkNoOnlineContent.BackColor = System.Drawing.Color.Transparent
        Me.chkNoOnlineContent.Location = New System.Drawing.Point(26, 310)
        Me.chkNoOnlineContent.Name = "chkNoOnlineContent"
        Me.chkNoOnlineContent.Size = New System.Drawing.Size(121, 26)
        Me.chkNoOnlineContent.TabIndex = 17
        Me.chkNoOnlineContent.Text = "No Online Content"
        '
        'cmbLFMCountry
        '
        Me.cmbLFMCountry.DisplayMember = "Text"
        Me.cmbLFMCountry.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLFMCountry.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLFMCountry.FormattingEnabled = True
        Me.cmbLFMCountry.ItemHeight = 16
        Me.cmbLFMCountry.Location = New System.Drawing.Point(176, 277)
        Me.cmbLFMCountry.Name = "cmbLFMCountry"
        Me.cmbLFMCountry.Size = New System.Drawing.Size(292, 22)
        Me.cmbLFMCountry.TabIndex = 16
        '
        'LabelX29
        '
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        Me.LabelX29.Location = New System.Drawing.Point(26, 282)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(144, 21)
        Me.LabelX29.TabIndex = 15
        Me.LabelX29.Text = "Country :"
        '
        'btnLastFMAllowAccess
        '
        Me.btnLastFMAllowAccess.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLastFMAllowAccess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLastFMAllowAccess.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLastFMAllowAccess.Location = New System.Drawing.Point(611, 529)
        Me.btnLastFMAllowAccess.Name = "btnLastFMAllowAccess"
        Me.btnLastFMAllowAccess.Size = New System.Drawing.Size(146, 31)
        Me.btnLastFMAllowAccess.TabIndex = 14
        Me.btnLastFMAllowAccess.Text = "Ask for granting permission"
        '
        'picLastFMUser
        '
        Me.picLastFMUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLastFMUser.BackColor = System.Drawing.Color.Transparent
        Me.picLastFMUser.Location = New System.Drawing.Point(629, 23)
        Me.picLastFMUser.Name = "picLastFMUser"
        Me.picLastFMUser.Size = New System.Drawing.Size(128, 128)
        Me.picLastFMUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLastFMUser.TabIndex = 13
        Me.picLastFMUser.TabStop = False
        '
        'sldrScrobblerPercent
        '
        Me.sldrScrobblerPercent.BackColor = System.Drawing.Color.Transparent
        Me.sldrScrobblerPercent.LabelWidth = 160
        Me.sldrScrobblerPercent.Location = New System.Drawing.Point(26, 249)
        Me.sldrScrobblerPercent.Maximum = 99
        Me.sldrScrobblerPercent.Minimum = 50
        Me.sldrScrobblerPercent.Name = "sldrScrobblerPercent"
        Me.sldrScrobblerPercent.Size = New System.Drawing.Size(442, 22)
        Me.sldrScrobblerPercent.TabIndex = 11
        Me.sldrScrobblerPercent.Text = "Scrobbeln After % (Min 50%) : "
        Me.sldrScrobblerPercent.Value = 50
        '
        'chkScrobble
        '
        Me.chkScrobble.BackColor = System.Drawing.Color.Transparent
        Me.chkScrobble.Location = New System.Drawing.Point(26, 221)
        Me.chkScrobble.Name = "chkScrobble"
        Me.chkScrobble.Size = New System.Drawing.Size(250, 19)
        Me.chkScrobble.TabIndex = 1
        Me.chkScrobble.Text = "Scrobble your Tracks"
        '
        'txtLastFmPassword
        '
        '
        '
        '
        Me.txtLastFmPassword.Border.Class = "TextBoxBorder"
        Me.txtLastFmPassword.Location = New System.Drawing.Point(172, 191)
        Me.txtLastFmPassword.Name = "txtLastFmPassword"
        Me.txtLastFmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLastFmPassword.Size = New System.Drawing.Size(292, 22)
        Me.txtLastFmPassword.TabIndex = 9
        '
        'txtLastFmUser
        '
        '
        '
        '
        Me.txtLastFmUser.Border.Class = "TextBoxBorder"
        Me.txtLastFmUser.Location = New System.Drawing.Point(172, 158)
        Me.txtLastFmUser.Name = "txtLastFmUser"
        Me.txtLastFmUser.Size = New System.Drawing.Size(292, 22)
        Me.txtLastFmUser.TabIndex = 8
        '
        'lblLastFmPassword
        '
        Me.lblLastFmPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblLastFmPassword.Location = New System.Drawing.Point(26, 191)
        Me.lblLastFmPassword.Name = "lblLastFmPassword"
        Me.lblLastFmPassword.Size = New System.Drawing.Size(144, 21)
        Me.lblLastFmPassword.TabIndex = 7
        Me.lblLastFmPassword.Text = "Last.fm Password  :"
        '
        'lblLastFmUser
        '
        Me.lblLastFmUser.BackColor = System.Drawing.Color.Transparent
        Me.lblLastFmUser.Location = New System.Drawing.Point(26, 161)
        Me.lblLastFmUser.Name = "lblLastFmUser"
        Me.lblLastFmUser.Size = New System.Drawing.Size(144, 19)
        Me.lblLastFmUser.TabIndex = 6
        Me.lblLastFmUser.Text = "Last.fm User :"
        '
        'chkCoverArtTrackInfo
        '
        Me.chkCoverArtTrackInfo.BackColor = System.Drawing.Color.Transparent
        Me.chkCoverArtTrackInfo.Location = New System.Drawing.Point(26, 127)
        Me.chkCoverArtTrackInfo.Name = "chkCoverArtTrackInfo"
        Me.chkCoverArtTrackInfo.Size = New System.Drawing.Size(279, 25)
        Me.chkCoverArtTrackInfo.TabIndex = 5
        Me.chkCoverArtTrackInfo.Text = "Load cover art in track info"
        '
        'chkShowArtistPic
        '
        Me.chkShowArtistPic.BackColor = System.Drawing.Color.Transparent
        Me.chkShowArtistPic.Location = New System.Drawing.Point(26, 93)
        Me.chkShowArtistPic.Name = "chkShowArtistPic"
        Me.chkShowArtistPic.Size = New System.Drawing.Size(279, 25)
        Me.chkShowArtistPic.TabIndex = 4
        Me.chkShowArtistPic.Text = "Show artist image from last.fm"
        '
        'chkShowLyrics
        '
        Me.chkShowLyrics.BackColor = System.Drawing.Color.Transparent
        Me.chkShowLyrics.Location = New System.Drawing.Point(26, 59)
        Me.chkShowLyrics.Name = "chkShowLyrics"
        Me.chkShowLyrics.Size = New System.Drawing.Size(279, 25)
        Me.chkShowLyrics.TabIndex = 3
        Me.chkShowLyrics.Text = "Show Lyrics from Lyrics.Wiki"
        '
        'chkShowArtistInfo
        '
        Me.chkShowArtistInfo.BackColor = System.Drawing.Color.Transparent
        Me.chkShowArtistInfo.Location = New System.Drawing.Point(26, 25)
        Me.chkShowArtistInfo.Name = "chkShowArtistInfo"
        Me.chkShowArtistInfo.Size = New System.Drawing.Size(279, 25)
        Me.chkShowArtistInfo.TabIndex = 2
        Me.chkShowArtistInfo.Text = "Show last.fm artist info"
        '
        'tabLastFm
        '
        Me.tabLastFm.AttachedControl = Me.TabControlPanel15
        Me.tabLastFm.Image = My.Resources.Resources.radio
        Me.tabLastFm.Name = "tabLastFm"
        Me.tabLastFm.Text = "last.FM"
        '
        'TabControlPanel17
        '
        Me.TabControlPanel17.Controls.Add(Me.lvLan)
        Me.TabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel17.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel17.Name = "TabControlPanel17"
        Me.TabControlPanel17.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel17.Size = New System.Drawing.Size(769, 573)
        '
        '
        '
        Me.TabControlPanel17.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel17.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel17.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel17.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel17.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel17.Style.GradientAngle = 90
        Me.TabControlPanel17.TabIndex = 7
        Me.TabControlPanel17.TabItem = Me.tabLanguage
        '
        'lvLan
        '
        Me.lvLan.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.lvLan.AllowDrop = True
    End Sub

End Class
