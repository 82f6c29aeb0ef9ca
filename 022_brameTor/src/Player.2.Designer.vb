Partial Class Player
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Me.ElementStyle3.PaddingLeft = 1
        Me.ElementStyle3.PaddingRight = 1
        Me.ElementStyle3.PaddingTop = 1
        Me.ElementStyle3.TextColor = System.Drawing.Color.Black
        '
        'tabPlayerGrid
        '
        Me.tabPlayerGrid.AttachedControl = Me.TabControlPanel23
        Me.tabPlayerGrid.Name = "tabPlayerGrid"
        Me.tabPlayerGrid.Text = "Playlist"
        '
        'TabControlPanel24
        '
        Me.TabControlPanel24.Controls.Add(Me.Browser)
        Me.TabControlPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel24.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel24.Name = "TabControlPanel24"
        Me.TabControlPanel24.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel24.Size = New System.Drawing.Size(574, 262)
        Me.TabControlPanel24.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel24.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel24.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel24.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel24.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel24.Style.GradientAngle = 90
        Me.TabControlPanel24.TabIndex = 2
        Me.TabControlPanel24.TabItem = Me.tabBrowser
        '
        'Browser
        '
        Me.Browser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Browser.Location = New System.Drawing.Point(1, 1)
        Me.Browser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Browser.Name = "Browser"
        Me.Browser.Size = New System.Drawing.Size(572, 260)
        Me.Browser.TabIndex = 0
        '
        'tabBrowser
        '
        Me.tabBrowser.AttachedControl = Me.TabControlPanel24
        Me.tabBrowser.Name = "tabBrowser"
        Me.tabBrowser.Text = "Browser"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tabPeak)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.RibbonClientPanel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(574, 315)
        Me.SplitContainer1.SplitterDistance = 461
        Me.SplitContainer1.TabIndex = 0
        '
        'tabPeak
        '
        Me.tabPeak.BackColor = System.Drawing.Color.Transparent
        Me.tabPeak.CanReorderTabs = True
        Me.tabPeak.Controls.Add(Me.TabControlPanel5)
        Me.tabPeak.Controls.Add(Me.TabControlPanel6)
        Me.tabPeak.Controls.Add(Me.TabControlPanel11)
        Me.tabPeak.Controls.Add(Me.TabControlPanel7)
        Me.tabPeak.Controls.Add(Me.TabControlPanel21)
        Me.tabPeak.Controls.Add(Me.TabControlPanel16)
        Me.tabPeak.Controls.Add(Me.TabControlPanel20)
        Me.tabPeak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPeak.Location = New System.Drawing.Point(0, 0)
        Me.tabPeak.Name = "tabPeak"
        Me.tabPeak.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabPeak.SelectedTabIndex = 0
        Me.tabPeak.Size = New System.Drawing.Size(461, 315)
        Me.tabPeak.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.tabPeak.TabIndex = 0
        Me.tabPeak.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabPeak.Tabs.Add(Me.tabLyrics)
        Me.tabPeak.Tabs.Add(Me.tabArtistInfo)
        Me.tabPeak.Tabs.Add(Me.tabArtistPicture)
        Me.tabPeak.Tabs.Add(Me.tabIDTag)
        Me.tabPeak.Tabs.Add(Me.tabProperties)
        Me.tabPeak.Tabs.Add(Me.tabWavForm)
        Me.tabPeak.Tabs.Add(Me.TabItem1)
        Me.tabPeak.Text = "Peak Level"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.TableLayoutPanel3)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(461, 291)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 1
        Me.TabControlPanel5.TabItem = Me.tabLyrics
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.txtLyrics, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 88.58131!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.41868!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(459, 289)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'txtLyrics
        '
        Me.txtLyrics.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLyrics.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLyrics.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLyrics.Location = New System.Drawing.Point(3, 3)
        Me.txtLyrics.Name = "txtLyrics"
        Me.txtLyrics.Size = New System.Drawing.Size(453, 250)
        Me.txtLyrics.TabIndex = 5
        Me.txtLyrics.Text = ""
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.btnGetLyrics, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnSaveLyrics, 2, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 259)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(453, 27)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'btnGetLyrics
        '
        Me.btnGetLyrics.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGetLyrics.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnGetLyrics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetLyrics.Location = New System.Drawing.Point(216, 3)
        Me.btnGetLyrics.Name = "btnGetLyrics"
        Me.btnGetLyrics.Size = New System.Drawing.Size(114, 21)
        Me.btnGetLyrics.TabIndex = 0
        Me.btnGetLyrics.Text = "Get Lyrics"
        '
        'btnSaveLyrics
        '
        Me.btnSaveLyrics.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveLyrics.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSaveLyrics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveLyrics.Location = New System.Drawing.Point(336, 3)
        Me.btnSaveLyrics.Name = "btnSaveLyrics"
        Me.btnSaveLyrics.Size = New System.Drawing.Size(114, 21)
        Me.btnSaveLyrics.TabIndex = 1
        Me.btnSaveLyrics.Text = "Save Lyrics"
        '
        'tabLyrics
        '
        Me.tabLyrics.AttachedControl = Me.TabControlPanel5
        Me.tabLyrics.Name = "tabLyrics"
        Me.tabLyrics.Text = "Lyrics"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.SplitContainer15)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(461, 291)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 2
        Me.TabControlPanel6.TabItem = Me.tabArtistInfo
        '
        'SplitContainer15
        '
        Me.SplitContainer15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer15.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer15.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer15.Name = "SplitContainer15"
        Me.SplitContainer15.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer15.Panel1
        '
        Me.SplitContainer15.Panel1.Controls.Add(Me.txtArtistInfo)
        '
        'SplitContainer15.Panel2
        '
        Me.SplitContainer15.Panel2.Controls.Add(Me.TableLayoutPanel5)
        Me.SplitContainer15.Size = New System.Drawing.Size(459, 289)
        Me.SplitContainer15.SplitterDistance = 260
        Me.SplitContainer15.TabIndex = 0
        '
        'txtArtistInfo
        '
        Me.txtArtistInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtArtistInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtArtistInfo.Location = New System.Drawing.Point(0, 0)
        Me.txtArtistInfo.Name = "txtArtistInfo"
        Me.txtArtistInfo.Size = New System.Drawing.Size(459, 260)
        Me.txtArtistInfo.TabIndex = 0
        Me.txtArtistInfo.Text = ""
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.lblPlayCountCount, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblPlaycount, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblListener, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblListenerCount, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(459, 25)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'lblPlayCountCount
        '
        Me.lblPlayCountCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPlayCountCount.Location = New System.Drawing.Point(345, 3)
        Me.lblPlayCountCount.Name = "lblPlayCountCount"
        Me.lblPlayCountCount.Size = New System.Drawing.Size(111, 19)
        Me.lblPlayCountCount.TabIndex = 3
        Me.lblPlayCountCount.Text = "0"
        Me.lblPlayCountCount.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPlaycount
        '
        Me.lblPlaycount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPlaycount.Location = New System.Drawing.Point(231, 3)
        Me.lblPlaycount.Name = "lblPlaycount"
        Me.lblPlaycount.Size = New System.Drawing.Size(108, 19)
        Me.lblPlaycount.TabIndex = 2
        Me.lblPlaycount.Text = "Playcount Last.fm:"
        '
        'lblListener
        '
        Me.lblListener.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblListener.Location = New System.Drawing.Point(3, 3)
        Me.lblListener.Name = "lblListener"
        Me.lblListener.Size = New System.Drawing.Size(108, 19)
        Me.lblListener.TabIndex = 0
        Me.lblListener.Text = "Listener Last.fm:"
        '
        'lblListenerCount
        '
        Me.lblListenerCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblListenerCount.Location = New System.Drawing.Point(117, 3)
        Me.lblListenerCount.Name = "lblListenerCount"
        Me.lblListenerCount.Size = New System.Drawing.Size(108, 19)
        Me.lblListenerCount.TabIndex = 1
        Me.lblListenerCount.Text = "0"
        Me.lblListenerCount.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'tabArtistInfo
        '
        Me.tabArtistInfo.AttachedControl = Me.TabControlPanel6
        Me.tabArtistInfo.Name = "tabArtistInfo"
        Me.tabArtistInfo.Text = "Artist Info"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.RibbonClientPanel5)
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(461, 291)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 5
        Me.TabControlPanel11.TabItem = Me.tabIDTag
        '
        'RibbonClientPanel5
        '
        Me.RibbonClientPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel5.Controls.Add(Me.txtIDGenre)
        Me.RibbonClientPanel5.Controls.Add(Me.btnIDSaveDB)
        Me.RibbonClientPanel5.Controls.Add(Me.btnIDSave)
        Me.RibbonClientPanel5.Controls.Add(Me.txtIDYear)
        Me.RibbonClientPanel5.Controls.Add(Me.txtIDTrack)
        Me.RibbonClientPanel5.Controls.Add(Me.txtIDAlbum)
        Me.RibbonClientPanel5.Controls.Add(Me.txtIDArtist)
        Me.RibbonClientPanel5.Controls.Add(Me.txtIDTitle)
        Me.RibbonClientPanel5.Controls.Add(Me.lblIDGenre)
        Me.RibbonClientPanel5.Controls.Add(Me.lblIDYear)
        Me.RibbonClientPanel5.Controls.Add(Me.lblIDTrack)
        Me.RibbonClientPanel5.Controls.Add(Me.lblIDAlbum)
        Me.RibbonClientPanel5.Controls.Add(Me.lblIDArtist)
        Me.RibbonClientPanel5.Controls.Add(Me.lblIDTitle)
        Me.RibbonClientPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel5.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel5.Name = "RibbonClientPanel5"
        Me.RibbonClientPanel5.Size = New System.Drawing.Size(459, 289)
        Me.RibbonClientPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel5.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel5.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel5.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel5.Style.BorderRightWidth = 1
        Me.RibbonClientPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel5.Style.BorderTopWidth = 1
        Me.RibbonClientPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel5.TabIndex = 0
        '
        'txtIDGenre
        '
        Me.txtIDGenre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDGenre.DisplayMember = "Text"
        Me.txtIDGenre.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtIDGenre.FormattingEnabled = True
        Me.txtIDGenre.ItemHeight = 16
        Me.txtIDGenre.Location = New System.Drawing.Point(131, 145)
        Me.txtIDGenre.Name = "txtIDGenre"
        Me.txtIDGenre.Size = New System.Drawing.Size(325, 22)
        Me.txtIDGenre.TabIndex = 14
        '
        'btnIDSaveDB
        '
        Me.btnIDSaveDB.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIDSaveDB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIDSaveDB.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnIDSaveDB.Location = New System.Drawing.Point(210, 257)
        Me.btnIDSaveDB.Name = "btnIDSaveDB"
        Me.btnIDSaveDB.Size = New System.Drawing.Size(120, 22)
        Me.btnIDSaveDB.TabIndex = 13
        Me.btnIDSaveDB.Text = "Save + DB Update"
        '
        'btnIDSave
        '
        Me.btnIDSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIDSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIDSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnIDSave.Location = New System.Drawing.Point(336, 257)
        Me.btnIDSave.Name = "btnIDSave"
        Me.btnIDSave.Size = New System.Drawing.Size(120, 22)
        Me.btnIDSave.TabIndex = 12
        Me.btnIDSave.Text = "Save"
        '
        'txtIDYear
        '
        Me.txtIDYear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDYear.Border.Class = "TextBoxBorder"
        Me.txtIDYear.Location = New System.Drawing.Point(131, 119)
        Me.txtIDYear.Name = "txtIDYear"
        Me.txtIDYear.Size = New System.Drawing.Size(325, 22)
        Me.txtIDYear.TabIndex = 11
        '
        'txtIDTrack
        '
        Me.txtIDTrack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDTrack.Border.Class = "TextBoxBorder"
        Me.txtIDTrack.Location = New System.Drawing.Point(131, 93)
        Me.txtIDTrack.Name = "txtIDTrack"
        Me.txtIDTrack.Size = New System.Drawing.Size(325, 22)
        Me.txtIDTrack.TabIndex = 9
        '
        'txtIDAlbum
        '
        Me.txtIDAlbum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDAlbum.Border.Class = "TextBoxBorder"
        Me.txtIDAlbum.Location = New System.Drawing.Point(131, 67)
        Me.txtIDAlbum.Name = "txtIDAlbum"
        Me.txtIDAlbum.Size = New System.Drawing.Size(325, 22)
        Me.txtIDAlbum.TabIndex = 8
        '
        'txtIDArtist
        '
        Me.txtIDArtist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDArtist.Border.Class = "TextBoxBorder"
        Me.txtIDArtist.Location = New System.Drawing.Point(131, 41)
        Me.txtIDArtist.Name = "txtIDArtist"
        Me.txtIDArtist.Size = New System.Drawing.Size(325, 22)
        Me.txtIDArtist.TabIndex = 7
        '
        'txtIDTitle
        '
        Me.txtIDTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDTitle.Border.Class = "TextBoxBorder"
        Me.txtIDTitle.Location = New System.Drawing.Point(131, 15)
        Me.txtIDTitle.Name = "txtIDTitle"
        Me.txtIDTitle.Size = New System.Drawing.Size(325, 22)
        Me.txtIDTitle.TabIndex = 6
        '
        'lblIDGenre
        '
        Me.lblIDGenre.BackColor = System.Drawing.Color.Transparent
        Me.lblIDGenre.Location = New System.Drawing.Point(14, 147)
        Me.lblIDGenre.Name = "lblIDGenre"
        Me.lblIDGenre.Size = New System.Drawing.Size(111, 20)
        Me.lblIDGenre.TabIndex = 5
        Me.lblIDGenre.Text = "Genre:"
        '
        'lblIDYear
        '
        Me.lblIDYear.BackColor = System.Drawing.Color.Transparent
        Me.lblIDYear.Location = New System.Drawing.Point(14, 121)
        Me.lblIDYear.Name = "lblIDYear"
        Me.lblIDYear.Size = New System.Drawing.Size(111, 20)
        Me.lblIDYear.TabIndex = 4
        Me.lblIDYear.Text = "Year:"
        '
        'lblIDTrack
        '
        Me.lblIDTrack.BackColor = System.Drawing.Color.Transparent
        Me.lblIDTrack.Location = New System.Drawing.Point(14, 95)
        Me.lblIDTrack.Name = "lblIDTrack"
        Me.lblIDTrack.Size = New System.Drawing.Size(111, 20)
        Me.lblIDTrack.TabIndex = 3
        Me.lblIDTrack.Text = "Track:"
        '
        'lblIDAlbum
        '
        Me.lblIDAlbum.BackColor = System.Drawing.Color.Transparent
        Me.lblIDAlbum.Location = New System.Drawing.Point(14, 69)
        Me.lblIDAlbum.Name = "lblIDAlbum"
        Me.lblIDAlbum.Size = New System.Drawing.Size(111, 20)
        Me.lblIDAlbum.TabIndex = 2
        Me.lblIDAlbum.Text = "Album:"
        '
        'lblIDArtist
        '
        Me.lblIDArtist.BackColor = System.Drawing.Color.Transparent
        Me.lblIDArtist.Location = New System.Drawing.Point(14, 43)
        Me.lblIDArtist.Name = "lblIDArtist"
        Me.lblIDArtist.Size = New System.Drawing.Size(111, 20)
        Me.lblIDArtist.TabIndex = 1
        Me.lblIDArtist.Text = "Artist:"
        '
        'lblIDTitle
        '
        Me.lblIDTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblIDTitle.Location = New System.Drawing.Point(14, 17)
        Me.lblIDTitle.Name = "lblIDTitle"
        Me.lblIDTitle.Size = New System.Drawing.Size(111, 20)
        Me.lblIDTitle.TabIndex = 0
        Me.lblIDTitle.Text = "Title:"
        '
        'tabIDTag
        '
        Me.tabIDTag.AttachedControl = Me.TabControlPanel11
        Me.tabIDTag.Name = "tabIDTag"
        Me.tabIDTag.Text = "ID Tag"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.picArtistInfo)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(461, 291)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 3
        Me.TabControlPanel7.TabItem = Me.tabArtistPicture
        '
        'picArtistInfo
        '
        Me.picArtistInfo.BackColor = System.Drawing.Color.Transparent
        Me.picArtistInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picArtistInfo.Location = New System.Drawing.Point(1, 1)
        Me.picArtistInfo.Name = "picArtistInfo"
        Me.picArtistInfo.Size = New System.Drawing.Size(459, 289)
        Me.picArtistInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picArtistInfo.TabIndex = 1
        Me.picArtistInfo.TabStop = False
        '
        'tabArtistPicture
        '
        Me.tabArtistPicture.AttachedControl = Me.TabControlPanel7
        Me.tabArtistPicture.Name = "tabArtistPicture"
        Me.tabArtistPicture.Text = "Artist Picture"
        '
        'TabControlPanel21
        '
        Me.TabControlPanel21.Controls.Add(Me.progressBarPeak2Right)
        Me.TabControlPanel21.Controls.Add(Me.progressBarPeak2Left)
        Me.TabControlPanel21.Controls.Add(Me.progressBarPeak1Right)
        Me.TabControlPanel21.Controls.Add(Me.progressBarPeak1Left)
        Me.TabControlPanel21.Controls.Add(Me.checkBoxLevel2Bypass)
        Me.TabControlPanel21.Controls.Add(Me.checkBoxLevel1Bypass)
        Me.TabControlPanel21.Controls.Add(Me.LabelX27)
        Me.TabControlPanel21.Controls.Add(Me.LabelX28)
        Me.TabControlPanel21.Controls.Add(Me.LabelX26)
        Me.TabControlPanel21.Controls.Add(Me.LabelX25)
        Me.TabControlPanel21.Controls.Add(Me.LabelX22)
        Me.TabControlPanel21.Controls.Add(Me.LabelX23)
        Me.TabControlPanel21.Controls.Add(Me.LabelX24)
        Me.TabControlPanel21.Controls.Add(Me.LabelX21)
        Me.TabControlPanel21.Controls.Add(Me.LabelX20)
        Me.TabControlPanel21.Controls.Add(Me.LabelX19)
        Me.TabControlPanel21.Controls.Add(Me.labelLevel2)
        Me.TabControlPanel21.Controls.Add(Me.labelLevel1)
        Me.TabControlPanel21.Controls.Add(Me.trackBarEffect)
        Me.TabControlPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel21.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel21.Name = "TabControlPanel21"
        Me.TabControlPanel21.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel21.Size = New System.Drawing.Size(461, 291)
        Me.TabControlPanel21.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel21.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel21.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel21.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel21.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel21.Style.GradientAngle = 90
        Me.TabControlPanel21.TabIndex = 8
        Me.TabControlPanel21.TabItem = Me.TabItem1
        '
        'progressBarPeak2Right
        '
        Me.progressBarPeak2Right.Location = New System.Drawing.Point(36, 157)
        Me.progressBarPeak2Right.Maximum = 65535
        Me.progressBarPeak2Right.Name = "progressBarPeak2Right"
        Me.progressBarPeak2Right.Size = New System.Drawing.Size(383, 15)
        Me.progressBarPeak2Right.TabIndex = 70
        Me.progressBarPeak2Right.Text = "ProgressBarX1"
        '
        'progressBarPeak2Left
        '
        Me.progressBarPeak2Left.Location = New System.Drawing.Point(36, 141)
        Me.progressBarPeak2Left.Maximum = 65535
        Me.progressBarPeak2Left.Name = "progressBarPeak2Left"
        Me.progressBarPeak2Left.Size = New System.Drawing.Size(383, 15)
        Me.progressBarPeak2Left.TabIndex = 69
        Me.progressBarPeak2Left.Text = "ProgressBarX1"
        '
        'progressBarPeak1Right
        '
        Me.progressBarPeak1Right.Location = New System.Drawing.Point(34, 58)
        Me.progressBarPeak1Right.Maximum = 65535
        Me.progressBarPeak1Right.Name = "progressBarPeak1Right"
        Me.progressBarPeak1Right.Size = New System.Drawing.Size(383, 15)
        Me.progressBarPeak1Right.TabIndex = 68
        Me.progressBarPeak1Right.Text = "ProgressBarX1"
        '
        'progressBarPeak1Left
        '
        Me.progressBarPeak1Left.Location = New System.Drawing.Point(34, 42)
        Me.progressBarPeak1Left.Maximum = 65535
        Me.progressBarPeak1Left.Name = "progressBarPeak1Left"
        Me.progressBarPeak1Left.Size = New System.Drawing.Size(383, 15)
        Me.progressBarPeak1Left.TabIndex = 67
        Me.progressBarPeak1Left.Text = "ProgressBarX1"
        '
        'checkBoxLevel2Bypass
        '
        Me.checkBoxLevel2Bypass.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxLevel2Bypass.Checked = True
        Me.checkBoxLevel2Bypass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkBoxLevel2Bypass.CheckValue = "Y"
        Me.checkBoxLevel2Bypass.Location = New System.Drawing.Point(4, 148)
        Me.checkBoxLevel2Bypass.Name = "checkBoxLevel2Bypass"
        Me.checkBoxLevel2Bypass.Size = New System.Drawing.Size(18, 17)
        Me.checkBoxLevel2Bypass.TabIndex = 66
        '
        'checkBoxLevel1Bypass
        '
        Me.checkBoxLevel1Bypass.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxLevel1Bypass.Checked = True
        Me.checkBoxLevel1Bypass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkBoxLevel1Bypass.CheckValue = "Y"
        Me.checkBoxLevel1Bypass.Location = New System.Drawing.Point(3, 47)
        Me.checkBoxLevel1Bypass.Name = "checkBoxLevel1Bypass"
        Me.checkBoxLevel1Bypass.Size = New System.Drawing.Size(18, 17)
        Me.checkBoxLevel1Bypass.TabIndex = 65
        '
        'LabelX27
        '
        Me.LabelX27.BackColor = System.Drawing.Color.Transparent
        Me.LabelX27.Location = New System.Drawing.Point(25, 58)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(11, 16)
        Me.LabelX27.TabIndex = 64
        Me.LabelX27.Text = "R"
        '
        'LabelX28
        '
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        Me.LabelX28.Location = New System.Drawing.Point(25, 42)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(11, 16)
        Me.LabelX28.TabIndex = 63
        Me.LabelX28.Text = "L"
        '
        'LabelX26
        '
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        Me.LabelX26.Location = New System.Drawing.Point(25, 157)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(11, 16)
        Me.LabelX26.TabIndex = 62
        Me.LabelX26.Text = "R"
        '
        'LabelX25
        '
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        Me.LabelX25.Location = New System.Drawing.Point(25, 141)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(11, 16)
        Me.LabelX25.TabIndex = 61
        Me.LabelX25.Text = "L"
        '
        'LabelX22
        '
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        Me.LabelX22.Location = New System.Drawing.Point(370, 120)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(49, 18)
        Me.LabelX22.TabIndex = 60
        Me.LabelX22.Text = "+6dB|"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.Location = New System.Drawing.Point(216, 120)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(49, 18)
        Me.LabelX23.TabIndex = 59
        Me.LabelX23.Text = "|0dB"
        '
        'LabelX24
        '
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        Me.LabelX24.Location = New System.Drawing.Point(34, 120)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(49, 18)
        Me.LabelX24.TabIndex = 58
        Me.LabelX24.Text = "|-90dB"
        '
        'LabelX21
        '
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        Me.LabelX21.Location = New System.Drawing.Point(370, 20)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(49, 18)
        Me.LabelX21.TabIndex = 57
        Me.LabelX21.Text = "+6dB|"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX20
        '
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        Me.LabelX20.Location = New System.Drawing.Point(216, 20)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(49, 18)
        Me.LabelX20.TabIndex = 56
        Me.LabelX20.Text = "|0dB"
        '
        'LabelX19
        '
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        Me.LabelX19.Location = New System.Drawing.Point(34, 20)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(49, 18)
        Me.LabelX19.TabIndex = 55
        Me.LabelX19.Text = "|-90dB"
        '
        'labelLevel2
        '
        Me.labelLevel2.BackColor = System.Drawing.Color.Transparent
        Me.labelLevel2.Location = New System.Drawing.Point(36, 176)
        Me.labelLevel2.Name = "labelLevel2"
        Me.labelLevel2.Size = New System.Drawing.Size(383, 13)
        Me.labelLevel2.TabIndex = 54
        Me.labelLevel2.Text = "Peak: 0 dB"
        '
        'labelLevel1
        '
        Me.labelLevel1.BackColor = System.Drawing.Color.Transparent
        Me.labelLevel1.Location = New System.Drawing.Point(34, 77)
        Me.labelLevel1.Name = "labelLevel1"
        Me.labelLevel1.Size = New System.Drawing.Size(383, 13)
        Me.labelLevel1.TabIndex = 53
        Me.labelLevel1.Text = "Peak: 0 dB"
        '
        'trackBarEffect
        '
        Me.trackBarEffect.BackColor = System.Drawing.Color.Transparent
        Me.trackBarEffect.Enabled = False
        Me.trackBarEffect.LabelVisible = False
        Me.trackBarEffect.Location = New System.Drawing.Point(36, 92)
        Me.trackBarEffect.Maximum = 32768
        Me.trackBarEffect.Minimum = -32768
        Me.trackBarEffect.Name = "trackBarEffect"
        Me.trackBarEffect.Size = New System.Drawing.Size(381, 24)
        Me.trackBarEffect.TabIndex = 52
        Me.trackBarEffect.Value = 0
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel21
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Peak Level"
        '
        'TabControlPanel16
        '
        Me.TabControlPanel16.Controls.Add(Me.RibbonClientPanel10)
        Me.TabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel16.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel16.Name = "TabControlPanel16"
        Me.TabControlPanel16.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel16.Size = New System.Drawing.Size(461, 291)
        Me.TabControlPanel16.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel16.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel16.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel16.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel16.Style.GradientAngle = 90
        Me.TabControlPanel16.TabIndex = 6
        Me.TabControlPanel16.TabItem = Me.tabProperties
        '
        'RibbonClientPanel10
        '
        Me.RibbonClientPanel10.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel10.Controls.Add(Me.tProperties)
        Me.RibbonClientPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel10.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel10.Name = "RibbonClientPanel10"
        Me.RibbonClientPanel10.Size = New System.Drawing.Size(459, 289)
        Me.RibbonClientPanel10.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel10.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel10.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel10.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel10.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel10.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel10.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel10.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel10.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel10.Style.BorderRightWidth = 1
        Me.RibbonClientPanel10.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel10.Style.BorderTopWidth = 1
        Me.RibbonClientPanel10.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel10.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel10.TabIndex = 0
        '
        'tProperties
        '
        Me.tProperties.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.tProperties.AllowDrop = True
    End Sub

End Class
