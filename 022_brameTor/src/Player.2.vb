Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.AddOn.Tags
Imports System.IO
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports brameTor.gxTools
Imports System.Data.Common
Imports System.Xml.XPath
Imports brameTor.dalreNo
Imports DevComponents.AdvTree
Imports System.Data.SQLite
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents
Imports brameTor.lanvaRex
Imports brameTor.priviRa
Imports LastFmLibNet

Partial Public Class Player
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        'btnSimular
        Me.btnSimular.Size = New System.Drawing.Size(23, 23)
        Me.btnSimular.TabIndex = 38
        Me.btnSimular.Tooltip = "Get simular artists from Last.fm"
        'btnRemovePlaylist
        Me.btnRemovePlaylist.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRemovePlaylist.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemovePlaylist.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnRemovePlaylist.Image = My.Resources.Resources.bookmark_blue_delete
        Me.btnRemovePlaylist.Location = New System.Drawing.Point(752, 35)
        Me.btnRemovePlaylist.Name = "btnRemovePlaylist"
        Me.btnRemovePlaylist.Size = New System.Drawing.Size(23, 23)
        Me.btnRemovePlaylist.TabIndex = 37
        Me.btnRemovePlaylist.Tooltip = "Remove from Playlist"
        'btnAddPlaylist
        Me.btnAddPlaylist.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddPlaylist.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddPlaylist.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnAddPlaylist.Image = My.Resources.Resources.bookmark_blue_add
        Me.btnAddPlaylist.Location = New System.Drawing.Point(752, 8)
        Me.btnAddPlaylist.Name = "btnAddPlaylist"
        Me.btnAddPlaylist.Size = New System.Drawing.Size(23, 23)
        Me.btnAddPlaylist.TabIndex = 36
        Me.btnAddPlaylist.Tooltip = "Add to playlist"
        'btnRandom
        Me.btnRandom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRandom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRandom.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnRandom.Image = My.Resources.Resources.randomNO
        Me.btnRandom.Location = New System.Drawing.Point(826, 35)
        Me.btnRandom.Name = "btnRandom"
        Me.btnRandom.Size = New System.Drawing.Size(23, 23)
        Me.btnRandom.TabIndex = 35
        Me.btnRandom.Tooltip = "Random"
        'btnRepeat
        Me.btnRepeat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRepeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRepeat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnRepeat.Image = My.Resources.Resources.repeatNo
        Me.btnRepeat.Location = New System.Drawing.Point(826, 8)
        Me.btnRepeat.Name = "btnRepeat"
        Me.btnRepeat.Size = New System.Drawing.Size(23, 23)
        Me.btnRepeat.TabIndex = 34
        Me.btnRepeat.Tooltip = "Repeat"
        'btnPlayMode
        Me.btnPlayMode.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPlayMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPlayMode.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPlayMode.Image = My.Resources.Resources.red_48
        Me.btnPlayMode.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.btnPlayMode.Location = New System.Drawing.Point(931, 8)
        Me.btnPlayMode.Name = "btnPlayMode"
        Me.btnPlayMode.Size = New System.Drawing.Size(64, 50)
        Me.btnPlayMode.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLastFM_addToPlaylist, Me.btnLastFM_Love, Me.btnLastFM_Cover, Me.btnTagTitle, Me.btnTagArtist, Me.btnTagAlbum})
        Me.btnPlayMode.TabIndex = 32
        'btnLastFM_addToPlaylist
        Me.btnLastFM_addToPlaylist.Image = My.Resources.Resources.add1
        Me.btnLastFM_addToPlaylist.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnLastFM_addToPlaylist.ImagePaddingHorizontal = 8
        Me.btnLastFM_addToPlaylist.ImageSmall = My.Resources.Resources.add
        Me.btnLastFM_addToPlaylist.Name = "btnLastFM_addToPlaylist"
        Me.btnLastFM_addToPlaylist.Text = "Add to Last.fm Playlist"
        'btnLastFM_Love
        Me.btnLastFM_Love.Image = My.Resources.Resources.heart_add1
        Me.btnLastFM_Love.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnLastFM_Love.ImagePaddingHorizontal = 8
        Me.btnLastFM_Love.Name = "btnLastFM_Love"
        Me.btnLastFM_Love.Text = "Love this Track at Last.fm"
        'btnLastFM_Cover
        Me.btnLastFM_Cover.Image = My.Resources.Resources.photo_landscape2
        Me.btnLastFM_Cover.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnLastFM_Cover.ImagePaddingHorizontal = 8
        Me.btnLastFM_Cover.Name = "btnLastFM_Cover"
        Me.btnLastFM_Cover.Text = "Get Covers from Last.fm"
        'btnTagTitle
        Me.btnTagTitle.Image = My.Resources.Resources.bookmark_blue_add
        Me.btnTagTitle.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnTagTitle.ImagePaddingHorizontal = 8
        Me.btnTagTitle.Name = "btnTagTitle"
        Me.btnTagTitle.Text = "Tag Title"
        'btnTagArtist
        Me.btnTagArtist.Image = My.Resources.Resources.bookmark_blue_add
        Me.btnTagArtist.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnTagArtist.ImagePaddingHorizontal = 8
        Me.btnTagArtist.Name = "btnTagArtist"
        Me.btnTagArtist.Text = "Tag Artist"
        'btnTagAlbum
        Me.btnTagAlbum.Image = My.Resources.Resources.bookmark_blue_add
        Me.btnTagAlbum.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnTagAlbum.ImagePaddingHorizontal = 8
        Me.btnTagAlbum.Name = "btnTagAlbum"
        Me.btnTagAlbum.Text = "Tag Album"
        'btnSoundOff
        Me.btnSoundOff.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSoundOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSoundOff.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnSoundOff.Image = My.Resources.Resources.loudspeakerOn
        Me.btnSoundOff.Location = New System.Drawing.Point(851, 8)
        Me.btnSoundOff.Name = "btnSoundOff"
        Me.btnSoundOff.Size = New System.Drawing.Size(48, 50)
        Me.btnSoundOff.TabIndex = 31
        'btnFWD
        Me.btnFWD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFWD.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnFWD.Image = My.Resources.Resources.media_end
        Me.btnFWD.Location = New System.Drawing.Point(121, 9)
        Me.btnFWD.Name = "btnFWD"
        Me.btnFWD.Size = New System.Drawing.Size(49, 49)
        Me.btnFWD.TabIndex = 30
        'btnPause
        Me.btnPause.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPause.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPause.Image = My.Resources.Resources.media_pause1
        Me.btnPause.Location = New System.Drawing.Point(66, 8)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(49, 50)
        Me.btnPause.TabIndex = 29
        'btnBack
        Me.btnBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBack.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnBack.Image = My.Resources.Resources.media_beginning
        Me.btnBack.Location = New System.Drawing.Point(11, 8)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(49, 50)
        Me.btnBack.TabIndex = 28
        'sldrSeek
        Me.sldrSeek.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sldrSeek.LabelVisible = False
        Me.sldrSeek.Location = New System.Drawing.Point(388, 11)
        Me.sldrSeek.Name = "sldrSeek"
        Me.sldrSeek.Size = New System.Drawing.Size(161, 20)
        Me.sldrSeek.TabIndex = 27
        Me.sldrSeek.Value = 0
        'lblTrackInfo
        Me.lblTrackInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblTrackInfo.Location = New System.Drawing.Point(233, 9)
        Me.lblTrackInfo.Name = "lblTrackInfo"
        Me.lblTrackInfo.Size = New System.Drawing.Size(149, 49)
        Me.lblTrackInfo.TabIndex = 24
        'fileInfoPIC
        Me.fileInfoPIC.Location = New System.Drawing.Point(175, 9)
        Me.fileInfoPIC.Name = "fileInfoPIC"
        Me.fileInfoPIC.Size = New System.Drawing.Size(50, 49)
        Me.fileInfoPIC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fileInfoPIC.TabIndex = 23
        Me.fileInfoPIC.TabStop = False
        'lblTimer
        Me.lblTimer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimer.Location = New System.Drawing.Point(388, 39)
        Me.lblTimer.Name = "lblTimer"
        Me.lblTimer.Size = New System.Drawing.Size(161, 19)
        Me.lblTimer.TabIndex = 22
        Me.lblTimer.Text = "::"
        Me.lblTimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'SplitContainer12
        Me.SplitContainer12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer12.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer12.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer12.Name = "SplitContainer12"
        'SplitContainer12.Panel1
        Me.SplitContainer12.Panel1.Controls.Add(Me.SplitContainer14)
        'SplitContainer12.Panel2
        Me.SplitContainer12.Panel2.Controls.Add(Me.SplitContainer13)
        Me.SplitContainer12.Size = New System.Drawing.Size(998, 605)
        Me.SplitContainer12.SplitterDistance = 420
        Me.SplitContainer12.TabIndex = 0
        'SplitContainer14
        Me.SplitContainer14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer14.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer14.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer14.Name = "SplitContainer14"
        Me.SplitContainer14.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer14.Panel1
        Me.SplitContainer14.Panel1.Controls.Add(Me.Bar1)
        'SplitContainer14.Panel2
        Me.SplitContainer14.Panel2.Controls.Add(Me.tabPlayerDir)
        Me.SplitContainer14.Size = New System.Drawing.Size(420, 605)
        Me.SplitContainer14.SplitterDistance = 42
        Me.SplitContainer14.TabIndex = 0
        'Bar1
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDirPlayer, Me.btnRefreshPlayer, Me.btnDBPlayer, Me.btnAddFiles, Me.tbtnAddDirtoDB, Me.tbtnRefreshDB, Me.tbtnDeleteDB, Me.tbtnDeleteWholeDB, Me.tbtnUserSQL, Me.tbtnUserSQLDelete, Me.tbtnCleanDB, Me.btnDBInfo})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(420, 41)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        'btnDirPlayer
        Me.btnDirPlayer.Image = My.Resources.Resources.folder1
        Me.btnDirPlayer.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnDirPlayer.ImagePaddingHorizontal = 2
        Me.btnDirPlayer.Name = "btnDirPlayer"
        Me.btnDirPlayer.Text = "Directory Player"
        Me.btnDirPlayer.Tooltip = "Directory Player"
        'btnRefreshPlayer
        Me.btnRefreshPlayer.Image = My.Resources.Resources.refresh1
        Me.btnRefreshPlayer.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnRefreshPlayer.ImagePaddingHorizontal = 2
        Me.btnRefreshPlayer.Name = "btnRefreshPlayer"
        Me.btnRefreshPlayer.Tooltip = "Refresh directory"
        'btnDBPlayer
        Me.btnDBPlayer.Image = My.Resources.Resources.data_copy1
        Me.btnDBPlayer.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnDBPlayer.ImagePaddingHorizontal = 2
        Me.btnDBPlayer.Name = "btnDBPlayer"
        Me.btnDBPlayer.Tooltip = "Database player"
        'btnAddFiles
        Me.btnAddFiles.Image = My.Resources.Resources.file_to_db
        Me.btnAddFiles.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnAddFiles.ImagePaddingHorizontal = 2
        Me.btnAddFiles.Name = "btnAddFiles"
        Me.btnAddFiles.Tooltip = "Add files to database"
        'tbtnAddDirtoDB
        Me.tbtnAddDirtoDB.Image = My.Resources.Resources.folder_to_db
        Me.tbtnAddDirtoDB.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.tbtnAddDirtoDB.ImagePaddingHorizontal = 2
        Me.tbtnAddDirtoDB.Name = "tbtnAddDirtoDB"
        Me.tbtnAddDirtoDB.Tooltip = "Add directory to database"
        'tbtnRefreshDB
        Me.tbtnRefreshDB.Image = My.Resources.Resources.data_refresh
        Me.tbtnRefreshDB.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.tbtnRefreshDB.ImagePaddingHorizontal = 2
        Me.tbtnRefreshDB.Name = "tbtnRefreshDB"
        Me.tbtnRefreshDB.Tooltip = "Refresh DB view"
        'tbtnDeleteDB
        Me.tbtnDeleteDB.Image = My.Resources.Resources.data_previous
        Me.tbtnDeleteDB.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.tbtnDeleteDB.ImagePaddingHorizontal = 2
        Me.tbtnDeleteDB.Name = "tbtnDeleteDB"
        Me.tbtnDeleteDB.Tooltip = "Delete DB entry"
        'tbtnDeleteWholeDB
        Me.tbtnDeleteWholeDB.Image = My.Resources.Resources.data_delete
        Me.tbtnDeleteWholeDB.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.tbtnDeleteWholeDB.ImagePaddingHorizontal = 2
        Me.tbtnDeleteWholeDB.Name = "tbtnDeleteWholeDB"
        Me.tbtnDeleteWholeDB.Tooltip = "Delete whole DB"
        'tbtnUserSQL
        Me.tbtnUserSQL.Image = My.Resources.Resources.data_scroll1
        Me.tbtnUserSQL.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.tbtnUserSQL.ImagePaddingHorizontal = 2
        Me.tbtnUserSQL.Name = "tbtnUserSQL"
        Me.tbtnUserSQL.Tooltip = "User SQL"
        'tbtnUserSQLDelete
        Me.tbtnUserSQLDelete.Image = My.Resources.Resources.data_scroll_delete1
        Me.tbtnUserSQLDelete.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.tbtnUserSQLDelete.ImagePaddingHorizontal = 2
        Me.tbtnUserSQLDelete.Name = "tbtnUserSQLDelete"
        Me.tbtnUserSQLDelete.Tooltip = "Delete user SQL"
        'tbtnCleanDB
        Me.tbtnCleanDB.Image = My.Resources.Resources.data_ok
        Me.tbtnCleanDB.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.tbtnCleanDB.ImagePaddingHorizontal = 2
        Me.tbtnCleanDB.Name = "tbtnCleanDB"
        Me.tbtnCleanDB.Tooltip = "Clean DB"
        'btnDBInfo
        Me.btnDBInfo.Image = My.Resources.Resources.data_information1
        Me.btnDBInfo.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.btnDBInfo.ImagePaddingHorizontal = 8
        Me.btnDBInfo.Name = "btnDBInfo"
        Me.btnDBInfo.Text = "DB Info"
        'tabPlayerDir
        Me.tabPlayerDir.AutoHideSystemBox = False
        Me.tabPlayerDir.BackColor = System.Drawing.Color.Transparent
        Me.tabPlayerDir.CanReorderTabs = True
        Me.tabPlayerDir.Controls.Add(Me.TabControlPanel3)
        Me.tabPlayerDir.Controls.Add(Me.TabControlPanel8)
        Me.tabPlayerDir.Controls.Add(Me.TabControlPanel4)
        Me.tabPlayerDir.Controls.Add(Me.TabControlPanel18)
        Me.tabPlayerDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPlayerDir.Location = New System.Drawing.Point(0, 0)
        Me.tabPlayerDir.Name = "tabPlayerDir"
        Me.tabPlayerDir.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabPlayerDir.SelectedTabIndex = 0
        Me.tabPlayerDir.Size = New System.Drawing.Size(420, 559)
        Me.tabPlayerDir.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.tabPlayerDir.TabIndex = 0
        Me.tabPlayerDir.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabPlayerDir.Tabs.Add(Me.tabDatabase)
        Me.tabPlayerDir.Tabs.Add(Me.tabDirplayer)
        Me.tabPlayerDir.Tabs.Add(Me.__tabLastFM)
        Me.tabPlayerDir.Tabs.Add(Me.tabITunes)
        'TabControlPanel3
        Me.TabControlPanel3.Controls.Add(Me.SplitContainer3)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 33)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(420, 526)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.tabDatabase
        'SplitContainer3
        Me.SplitContainer3.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer3.Panel1
        Me.SplitContainer3.Panel1.Controls.Add(Me.TableLayoutPanel1)
        'SplitContainer3.Panel2
        Me.SplitContainer3.Panel2.Controls.Add(Me.tvDB)
        Me.SplitContainer3.Size = New System.Drawing.Size(418, 524)
        Me.SplitContainer3.SplitterDistance = 25
        Me.SplitContainer3.TabIndex = 0
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnDBFilter, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDBFilter, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(418, 25)
        Me.TableLayoutPanel1.TabIndex = 0
        'btnDBFilter
        Me.btnDBFilter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDBFilter.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnDBFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDBFilter.Location = New System.Drawing.Point(322, 3)
        Me.btnDBFilter.Name = "btnDBFilter"
        Me.btnDBFilter.Size = New System.Drawing.Size(93, 19)
        Me.btnDBFilter.TabIndex = 0
        Me.btnDBFilter.Text = "Filter"
        'txtDBFilter
        Me.txtDBFilter.Border.Class = "TextBoxBorder"
        Me.txtDBFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDBFilter.Location = New System.Drawing.Point(3, 3)
        Me.txtDBFilter.Name = "txtDBFilter"
        Me.txtDBFilter.Size = New System.Drawing.Size(313, 22)
        Me.txtDBFilter.TabIndex = 1
        Me.txtDBFilter.WatermarkText = "Text"
        'tvDB
        Me.tvDB.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.tvDB.AllowDrop = True
        Me.tvDB.BackColor = System.Drawing.SystemColors.Window
        Me.tvDB.BackgroundStyle.Class = "TreeBorderKey"
        Me.tvDB.Columns.Add(Me.colItem)
        Me.tvDB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvDB.ExpandButtonType = DevComponents.AdvTree.eExpandButtonType.Triangle
        Me.tvDB.GridLinesColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tvDB.HotTracking = True
        Me.tvDB.ImageList = Me.imgDBTree
        Me.tvDB.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.tvDB.Location = New System.Drawing.Point(0, 0)
        Me.tvDB.Name = "tvDB"
        Me.tvDB.NodesConnector = Me.NodeConnector1
        Me.tvDB.NodeStyle = Me.ElementStyle4
        Me.tvDB.PathSeparator = ";"
        Me.tvDB.Size = New System.Drawing.Size(418, 495)
        Me.tvDB.Styles.Add(Me.ElementStyle4)
        Me.tvDB.SuspendPaint = False
        Me.tvDB.TabIndex = 1
        Me.tvDB.Text = "AdvTree2"
        'colItem
        Me.colItem.Name = "colItem"
        Me.colItem.Text = "Database Category"
        Me.colItem.Width.Relative = 99
        'NodeConnector1
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        'ElementStyle4
        Me.ElementStyle4.Name = "ElementStyle4"
        Me.ElementStyle4.TextColor = System.Drawing.SystemColors.ControlText
        'tabDatabase
        Me.tabDatabase.AttachedControl = Me.TabControlPanel3
        Me.tabDatabase.Image = My.Resources.Resources.data1
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Text = "DataBase"
        'TabControlPanel8
        Me.TabControlPanel8.Controls.Add(Me.SplitContainer17)
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 33)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(420, 526)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 3
        Me.TabControlPanel8.TabItem = Me.__tabLastFM
        'SplitContainer17
        Me.SplitContainer17.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer17.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer17.Name = "SplitContainer17"
        Me.SplitContainer17.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer17.Panel1
        Me.SplitContainer17.Panel1.Controls.Add(Me.treeLastFM)
        'SplitContainer17.Panel2
        Me.SplitContainer17.Panel2.Controls.Add(Me.SplitContainer18)
        Me.SplitContainer17.Size = New System.Drawing.Size(418, 524)
        Me.SplitContainer17.SplitterDistance = 296
        Me.SplitContainer17.TabIndex = 0
        'treeLastFM
        Me.treeLastFM.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.treeLastFM.AllowDrop = True
        Me.treeLastFM.BackColor = System.Drawing.SystemColors.Window
        Me.treeLastFM.BackgroundStyle.Class = "TreeBorderKey"
        Me.treeLastFM.Columns.Add(Me.colLastFM)
        Me.treeLastFM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeLastFM.ExpandButtonType = DevComponents.AdvTree.eExpandButtonType.Triangle
        Me.treeLastFM.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.treeLastFM.Location = New System.Drawing.Point(0, 0)
        Me.treeLastFM.Name = "treeLastFM"
        Me.treeLastFM.NodesConnector = Me.NodeConnector6
        Me.treeLastFM.NodeStyle = Me.ElementStyle11
        Me.treeLastFM.PathSeparator = ";"
        Me.treeLastFM.Size = New System.Drawing.Size(418, 296)
        Me.treeLastFM.Styles.Add(Me.ElementStyle11)
        Me.treeLastFM.SuspendPaint = False
        Me.treeLastFM.TabIndex = 0
        Me.treeLastFM.Text = "AdvTree3"
        'colLastFM
        Me.colLastFM.Name = "colLastFM"
        Me.colLastFM.Text = "lastFM"
        Me.colLastFM.Width.Relative = 99
        'NodeConnector6
        Me.NodeConnector6.LineColor = System.Drawing.SystemColors.ControlText
        'ElementStyle11
        Me.ElementStyle11.Name = "ElementStyle11"
        Me.ElementStyle11.TextColor = System.Drawing.SystemColors.ControlText
        'SplitContainer18
        Me.SplitContainer18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer18.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer18.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer18.Name = "SplitContainer18"
        Me.SplitContainer18.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer18.Panel1
        Me.SplitContainer18.Panel1.Controls.Add(Me.lfInfo)
        'SplitContainer18.Panel2
        Me.SplitContainer18.Panel2.Controls.Add(Me.pgLF)
        Me.SplitContainer18.Size = New System.Drawing.Size(418, 224)
        Me.SplitContainer18.SplitterDistance = 195
        Me.SplitContainer18.TabIndex = 0
        'lfInfo
        Me.lfInfo.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.lfInfo.AllowDrop = True
        Me.lfInfo.BackColor = System.Drawing.SystemColors.Window
        Me.lfInfo.BackgroundStyle.Class = "TreeBorderKey"
        Me.lfInfo.Columns.Add(Me.colLFMInfo)
        Me.lfInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lfInfo.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lfInfo.Location = New System.Drawing.Point(0, 0)
        Me.lfInfo.Name = "lfInfo"
        Me.lfInfo.NodesConnector = Me.NodeConnector7
        Me.lfInfo.NodeStyle = Me.ElementStyle12
        Me.lfInfo.PathSeparator = ";"
        Me.lfInfo.Size = New System.Drawing.Size(418, 195)
        Me.lfInfo.Styles.Add(Me.ElementStyle12)
        Me.lfInfo.SuspendPaint = False
        Me.lfInfo.TabIndex = 1
        Me.lfInfo.Text = "AdvTree3"
        'colLFMInfo
        Me.colLFMInfo.Name = "colLFMInfo"
        Me.colLFMInfo.Text = "Info"
        Me.colLFMInfo.Width.Relative = 99
        'NodeConnector7
        Me.NodeConnector7.LineColor = System.Drawing.SystemColors.ControlText
        'ElementStyle12
        Me.ElementStyle12.Name = "ElementStyle12"
        Me.ElementStyle12.TextColor = System.Drawing.SystemColors.ControlText
        'pgLF
        Me.pgLF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pgLF.Location = New System.Drawing.Point(0, 0)
        Me.pgLF.Name = "pgLF"
        Me.pgLF.Size = New System.Drawing.Size(418, 25)
        Me.pgLF.TabIndex = 0
        Me.pgLF.Text = "ProgressBarX1"
        '__tabLastFM
        Me.__tabLastFM.AttachedControl = Me.TabControlPanel8
        Me.__tabLastFM.Image = My.Resources.Resources.red_24
        Me.__tabLastFM.Name = "__tabLastFM"
        Me.__tabLastFM.Text = "lastFM"
        'TabControlPanel4
        Me.TabControlPanel4.Controls.Add(Me.advTree1)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 33)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(420, 526)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 2
        Me.TabControlPanel4.TabItem = Me.tabDirplayer
        'advTree1
        Me.advTree1.AllowDrop = True
        Me.advTree1.BackColor = System.Drawing.SystemColors.Window
        Me.advTree1.BackgroundStyle.Class = "TreeBorderKey"
        Me.advTree1.Columns.Add(Me.colFolder)
        Me.advTree1.Columns.Add(Me.colType)
        Me.advTree1.Columns.Add(Me.colSize)
        Me.advTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.advTree1.ExpandButtonType = DevComponents.AdvTree.eExpandButtonType.Triangle
        Me.advTree1.ExpandWidth = 14
        Me.advTree1.HotTracking = True
        Me.advTree1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.advTree1.Location = New System.Drawing.Point(1, 1)
        Me.advTree1.Name = "advTree1"
        Me.advTree1.NodeStyle = Me.elementStyle1
        Me.advTree1.PathSeparator = ";"
        Me.advTree1.Size = New System.Drawing.Size(418, 524)
        Me.advTree1.Styles.Add(Me.elementStyle1)
        Me.advTree1.SuspendPaint = False
        Me.advTree1.TabIndex = 1
        Me.advTree1.Text = "advTree1"
        'colFolder
        Me.colFolder.Name = "colFolder"
        Me.colFolder.Text = "Name"
        Me.colFolder.Width.Relative = 50
        'colType
        Me.colType.Name = "colType"
        Me.colType.Text = "Type"
        Me.colType.Width.Relative = 25
        'colSize
        Me.colSize.Name = "colSize"
        Me.colSize.Text = "Create Time"
        Me.colSize.Width.Relative = 25
        'elementStyle1
        Me.elementStyle1.Name = "elementStyle1"
        Me.elementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        'tabDirplayer
        Me.tabDirplayer.AttachedControl = Me.TabControlPanel4
        Me.tabDirplayer.Image = My.Resources.Resources.folders
        Me.tabDirplayer.Name = "tabDirplayer"
        Me.tabDirplayer.Text = "Directory"
        'TabControlPanel18
        Me.TabControlPanel18.Controls.Add(Me.treeItunes)
        Me.TabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel18.Location = New System.Drawing.Point(0, 33)
        Me.TabControlPanel18.Name = "TabControlPanel18"
        Me.TabControlPanel18.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel18.Size = New System.Drawing.Size(420, 526)
        Me.TabControlPanel18.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel18.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel18.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel18.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel18.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel18.Style.GradientAngle = 90
        Me.TabControlPanel18.TabIndex = 4
        Me.TabControlPanel18.TabItem = Me.tabITunes
        'treeItunes
        Me.treeItunes.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.treeItunes.AllowDrop = True
        Me.treeItunes.BackColor = System.Drawing.SystemColors.Window
        Me.treeItunes.BackgroundStyle.Class = "TreeBorderKey"
        Me.treeItunes.Columns.Add(Me.colItunesPlaylist)
        Me.treeItunes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeItunes.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.treeItunes.Location = New System.Drawing.Point(1, 1)
        Me.treeItunes.Name = "treeItunes"
        Me.treeItunes.NodesConnector = Me.NodeConnector8
        Me.treeItunes.NodeStyle = Me.ElementStyle13
        Me.treeItunes.PathSeparator = ";"
        Me.treeItunes.Size = New System.Drawing.Size(418, 524)
        Me.treeItunes.Styles.Add(Me.ElementStyle13)
        Me.treeItunes.SuspendPaint = False
        Me.treeItunes.TabIndex = 0
        Me.treeItunes.Text = "AdvTree3"
        'colItunesPlaylist
        Me.colItunesPlaylist.Name = "colItunesPlaylist"
        Me.colItunesPlaylist.Text = "Playlist"
        Me.colItunesPlaylist.Width.Relative = 99
        'NodeConnector8
        Me.NodeConnector8.LineColor = System.Drawing.SystemColors.ControlText
        'ElementStyle13
        Me.ElementStyle13.Name = "ElementStyle13"
        Me.ElementStyle13.TextColor = System.Drawing.SystemColors.ControlText
        'tabITunes
        Me.tabITunes.AttachedControl = Me.TabControlPanel18
        Me.tabITunes.Image = My.Resources.Resources.itunesprev_24
        Me.tabITunes.Name = "tabITunes"
        Me.tabITunes.Text = "iTunes Remote"
        Me.tabITunes.Visible = False
        'SplitContainer13
        Me.SplitContainer13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer13.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer13.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer13.Name = "SplitContainer13"
        Me.SplitContainer13.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer13.Panel1
        Me.SplitContainer13.Panel1.Controls.Add(Me.tabPlayGrid)
        'SplitContainer13.Panel2
        Me.SplitContainer13.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer13.Size = New System.Drawing.Size(574, 605)
        Me.SplitContainer13.SplitterDistance = 286
        Me.SplitContainer13.TabIndex = 0
        'tabPlayGrid
        Me.tabPlayGrid.BackColor = System.Drawing.Color.Transparent
        Me.tabPlayGrid.CanReorderTabs = True
        Me.tabPlayGrid.Controls.Add(Me.TabControlPanel23)
        Me.tabPlayGrid.Controls.Add(Me.TabControlPanel24)
        Me.tabPlayGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPlayGrid.Location = New System.Drawing.Point(0, 0)
        Me.tabPlayGrid.Name = "tabPlayGrid"
        Me.tabPlayGrid.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabPlayGrid.SelectedTabIndex = 1
        Me.tabPlayGrid.Size = New System.Drawing.Size(574, 286)
        Me.tabPlayGrid.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.tabPlayGrid.TabIndex = 0
        Me.tabPlayGrid.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabPlayGrid.Tabs.Add(Me.tabPlayerGrid)
        Me.tabPlayGrid.Tabs.Add(Me.tabBrowser)
        Me.tabPlayGrid.Text = "TabControl1"
        'TabControlPanel23
        Me.TabControlPanel23.Controls.Add(Me.SplitContainer6)
        Me.TabControlPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel23.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel23.Name = "TabControlPanel23"
        Me.TabControlPanel23.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel23.Size = New System.Drawing.Size(574, 262)
        Me.TabControlPanel23.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel23.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel23.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel23.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel23.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel23.Style.GradientAngle = 90
        Me.TabControlPanel23.TabIndex = 1
        Me.TabControlPanel23.TabItem = Me.tabPlayerGrid
        'SplitContainer6
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer6.Panel1
        Me.SplitContainer6.Panel1.Controls.Add(Me.TableLayoutPanel2)
        'SplitContainer6.Panel2
        Me.SplitContainer6.Panel2.Controls.Add(Me.lView)
        Me.SplitContainer6.Size = New System.Drawing.Size(572, 260)
        Me.SplitContainer6.SplitterDistance = 25
        Me.SplitContainer6.TabIndex = 1
        'TableLayoutPanel2
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnFileFilter, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtTrackFilter, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(572, 25)
        Me.TableLayoutPanel2.TabIndex = 0
        'btnFileFilter
        Me.btnFileFilter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFileFilter.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnFileFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFileFilter.Location = New System.Drawing.Point(495, 3)
        Me.btnFileFilter.Name = "btnFileFilter"
        Me.btnFileFilter.Size = New System.Drawing.Size(74, 19)
        Me.btnFileFilter.TabIndex = 0
        Me.btnFileFilter.Text = "Filter"
        'txtTrackFilter
        Me.txtTrackFilter.Border.Class = "TextBoxBorder"
        Me.txtTrackFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTrackFilter.Location = New System.Drawing.Point(3, 3)
        Me.txtTrackFilter.Name = "txtTrackFilter"
        Me.txtTrackFilter.Size = New System.Drawing.Size(486, 22)
        Me.txtTrackFilter.TabIndex = 1
        Me.txtTrackFilter.WatermarkText = "Text"
        'lView
        Me.lView.AllowDrop = True
        Me.lView.BackColor = System.Drawing.SystemColors.Window
        Me.lView.BackgroundStyle.BackgroundImageAlpha = CType(30, Byte)
        Me.lView.BackgroundStyle.BackgroundImagePosition = CType(1, DevComponents.DotNetBar.eStyleBackgroundImage)
        Me.lView.BackgroundStyle.Class = "TreeBorderKey"
        Me.lView.CellStyleDefault = Me.ElementStyle2
        Me.lView.CellStyleSelected = Me.ElementStyle2
        Me.lView.Columns.Add(Me.colRating)
        Me.lView.Columns.Add(Me.colTrack)
        Me.lView.Columns.Add(Me.colArtist)
        Me.lView.Columns.Add(Me.colTitle)
        Me.lView.Columns.Add(Me.colAlbum)
        Me.lView.Columns.Add(Me.colTime)
        Me.lView.Columns.Add(Me.colPlayCount)
        Me.lView.Columns.Add(Me.colFile)
        Me.lView.ColumnsBackgroundStyle = Me.ElementStyle10
        Me.lView.ColumnStyleMouseDown = Me.ElementStyle2
        Me.lView.ColumnStyleMouseOver = Me.ElementStyle2
        Me.lView.ColumnStyleNormal = Me.ElementStyle2
        Me.lView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lView.ExpandButtonType = DevComponents.AdvTree.eExpandButtonType.Triangle
        Me.lView.ExpandWidth = 14
        Me.lView.GridLinesColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lView.HotTracking = True
        Me.lView.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lView.Location = New System.Drawing.Point(0, 0)
        Me.lView.MultiSelect = True
        Me.lView.Name = "lView"
        Me.lView.NodeStyleSelected = Me.ElementStyle5
        Me.lView.PathSeparator = ";"
        Me.lView.Size = New System.Drawing.Size(572, 231)
        Me.lView.Styles.Add(Me.ElementStyle5)
        Me.lView.Styles.Add(Me.ElementStyle2)
        Me.lView.Styles.Add(Me.ElementStyle3)
        Me.lView.Styles.Add(Me.ElementStyle10)
        Me.lView.SuspendPaint = False
        Me.lView.TabIndex = 3
        Me.lView.Text = "AdvTree2"
        'ElementStyle2
        Me.ElementStyle2.BackColor2SchemePart = CType(0, DevComponents.DotNetBar.eColorSchemePart)
        Me.ElementStyle2.BackColorSchemePart = CType(16, DevComponents.DotNetBar.eColorSchemePart)
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        'colRating
        Me.colRating.Name = "colRating"
        Me.colRating.Text = "Rating"
        Me.colRating.Width.Absolute = 70
        'colTrack
        Me.colTrack.Name = "colTrack"
        Me.colTrack.Text = "Track"
        Me.colTrack.Width.Absolute = 40
        'colArtist
        Me.colArtist.Name = "colArtist"
        Me.colArtist.Text = "Artist"
        Me.colArtist.Width.Relative = 20
        'colTitle
        Me.colTitle.Name = "colTitle"
        Me.colTitle.Text = "Title"
        Me.colTitle.Width.Relative = 20
        'colAlbum
        Me.colAlbum.Name = "colAlbum"
        Me.colAlbum.Text = "Album"
        Me.colAlbum.Width.Relative = 20
        'colTime
        Me.colTime.Name = "colTime"
        Me.colTime.Text = "Time"
        Me.colTime.Width.Absolute = 40
        'colPlayCount
        Me.colPlayCount.Name = "colPlayCount"
        Me.colPlayCount.Text = "Count"
        Me.colPlayCount.Width.Absolute = 40
        'colFile
        Me.colFile.Name = "colFile"
        Me.colFile.Text = "File"
        Me.colFile.Width.Relative = 15
        'ElementStyle10
        Me.ElementStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementStyle10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ElementStyle10.BackColorGradientAngle = 90
        Me.ElementStyle10.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle10.BorderBottomWidth = 1
        Me.ElementStyle10.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle10.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle10.BorderLeftWidth = 1
        Me.ElementStyle10.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle10.BorderRightWidth = 1
        Me.ElementStyle10.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle10.BorderTopWidth = 1
        Me.ElementStyle10.CornerDiameter = 4
        Me.ElementStyle10.Description = "BlueLight"
        Me.ElementStyle10.Name = "ElementStyle10"
        Me.ElementStyle10.PaddingBottom = 1
        Me.ElementStyle10.PaddingLeft = 1
        Me.ElementStyle10.PaddingRight = 1
        Me.ElementStyle10.PaddingTop = 1
        Me.ElementStyle10.TextColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(115, Byte), Integer))
        'ElementStyle5
        Me.ElementStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle5.BackColorGradientAngle = 90
        Me.ElementStyle5.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderBottomWidth = 1
        Me.ElementStyle5.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle5.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderLeftWidth = 1
        Me.ElementStyle5.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderRightWidth = 1
        Me.ElementStyle5.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderTopWidth = 1
        Me.ElementStyle5.CornerDiameter = 4
        Me.ElementStyle5.Description = "Blue"
        Me.ElementStyle5.Name = "ElementStyle5"
        Me.ElementStyle5.PaddingBottom = 1
        Me.ElementStyle5.PaddingLeft = 1
        Me.ElementStyle5.PaddingRight = 1
        Me.ElementStyle5.PaddingTop = 1
        Me.ElementStyle5.TextColor = System.Drawing.Color.Black
        Me.ElementStyle5.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        'ElementStyle3
        Me.ElementStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ElementStyle3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(120, Byte), Integer))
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
        Me.ElementStyle3.Description = "Orange"
        Me.ElementStyle3.Name = "ElementStyle3"
        Me.ElementStyle3.PaddingBottom = 1
    End Sub
End Class
