Partial Class Player
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = _
            New System.ComponentModel.ComponentResourceManager(GetType(Player))
        Me.imgDBTree = New System.Windows.Forms.ImageList(Me.components)
        Me.imgDir = New System.Windows.Forms.ImageList(Me.components)
        Me.imgRating = New System.Windows.Forms.ImageList(Me.components)
        Me.cMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mMenuRate = New System.Windows.Forms.ToolStripMenuItem
        Me.mBtnRateBad = New System.Windows.Forms.ToolStripMenuItem
        Me.mBtnRatePoor = New System.Windows.Forms.ToolStripMenuItem
        Me.mBtnRateOK = New System.Windows.Forms.ToolStripMenuItem
        Me.mBtnRateGood = New System.Windows.Forms.ToolStripMenuItem
        Me.mBtnRateExcellent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectNone = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMood = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWild = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuickly = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCheerful = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRelaxed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGloomy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAsleeping = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddToPlaylist = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveFromPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddFileToDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.oFile = New System.Windows.Forms.OpenFileDialog
        Me.oFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.tabForm = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer11 = New System.Windows.Forms.SplitContainer
        Me.RibbonClientPanel1 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.pictureBoxSpectrum = New System.Windows.Forms.PictureBox
        Me.btnConnectIPOD = New DevComponents.DotNetBar.ButtonX
        Me.btnIntTranscoder = New DevComponents.DotNetBar.ButtonItem
        Me.btnIntTagger = New DevComponents.DotNetBar.ButtonItem
        Me.btnIntRenamer = New DevComponents.DotNetBar.ButtonItem
        Me.btnDownload = New DevComponents.DotNetBar.ButtonX
        Me.btnSimular = New DevComponents.DotNetBar.ButtonX
        Me.btnRemovePlaylist = New DevComponents.DotNetBar.ButtonX
        Me.btnAddPlaylist = New DevComponents.DotNetBar.ButtonX
        Me.btnRandom = New DevComponents.DotNetBar.ButtonX
        Me.btnRepeat = New DevComponents.DotNetBar.ButtonX
        Me.btnPlayMode = New DevComponents.DotNetBar.ButtonX
        Me.btnLastFM_addToPlaylist = New DevComponents.DotNetBar.ButtonItem
        Me.btnLastFM_Love = New DevComponents.DotNetBar.ButtonItem
        Me.btnLastFM_Cover = New DevComponents.DotNetBar.ButtonItem
        Me.btnTagTitle = New DevComponents.DotNetBar.ButtonItem
        Me.btnTagArtist = New DevComponents.DotNetBar.ButtonItem
        Me.btnTagAlbum = New DevComponents.DotNetBar.ButtonItem
        Me.btnSoundOff = New DevComponents.DotNetBar.ButtonX
        Me.btnFWD = New DevComponents.DotNetBar.ButtonX
        Me.btnPause = New DevComponents.DotNetBar.ButtonX
        Me.btnBack = New DevComponents.DotNetBar.ButtonX
        Me.sldrSeek = New DevComponents.DotNetBar.Controls.Slider
        Me.lblTrackInfo = New System.Windows.Forms.Label
        Me.fileInfoPIC = New System.Windows.Forms.PictureBox
        Me.lblTimer = New System.Windows.Forms.Label
        Me.SplitContainer12 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer14 = New System.Windows.Forms.SplitContainer
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnDirPlayer = New DevComponents.DotNetBar.ButtonItem
        Me.btnRefreshPlayer = New DevComponents.DotNetBar.ButtonItem
        Me.btnDBPlayer = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddFiles = New DevComponents.DotNetBar.ButtonItem
        Me.tbtnAddDirtoDB = New DevComponents.DotNetBar.ButtonItem
        Me.tbtnRefreshDB = New DevComponents.DotNetBar.ButtonItem
        Me.tbtnDeleteDB = New DevComponents.DotNetBar.ButtonItem
        Me.tbtnDeleteWholeDB = New DevComponents.DotNetBar.ButtonItem
        Me.tbtnUserSQL = New DevComponents.DotNetBar.ButtonItem
        Me.tbtnUserSQLDelete = New DevComponents.DotNetBar.ButtonItem
        Me.tbtnCleanDB = New DevComponents.DotNetBar.ButtonItem
        Me.btnDBInfo = New DevComponents.DotNetBar.ButtonItem
        Me.tabPlayerDir = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnDBFilter = New DevComponents.DotNetBar.ButtonX
        Me.txtDBFilter = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.tvDB = New DevComponents.AdvTree.AdvTree
        Me.colItem = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle4 = New DevComponents.DotNetBar.ElementStyle
        Me.tabDatabase = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer17 = New System.Windows.Forms.SplitContainer
        Me.treeLastFM = New DevComponents.AdvTree.AdvTree
        Me.colLastFM = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector6 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle11 = New DevComponents.DotNetBar.ElementStyle
        Me.SplitContainer18 = New System.Windows.Forms.SplitContainer
        Me.lfInfo = New DevComponents.AdvTree.AdvTree
        Me.colLFMInfo = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector7 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle12 = New DevComponents.DotNetBar.ElementStyle
        Me.pgLF = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.__tabLastFM = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.advTree1 = New DevComponents.AdvTree.AdvTree
        Me.colFolder = New DevComponents.AdvTree.ColumnHeader
        Me.colType = New DevComponents.AdvTree.ColumnHeader
        Me.colSize = New DevComponents.AdvTree.ColumnHeader
        Me.elementStyle1 = New DevComponents.DotNetBar.ElementStyle
        Me.tabDirplayer = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel18 = New DevComponents.DotNetBar.TabControlPanel
        Me.treeItunes = New DevComponents.AdvTree.AdvTree
        Me.colItunesPlaylist = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector8 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle13 = New DevComponents.DotNetBar.ElementStyle
        Me.tabITunes = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SplitContainer13 = New System.Windows.Forms.SplitContainer
        Me.tabPlayGrid = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel23 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnFileFilter = New DevComponents.DotNetBar.ButtonX
        Me.txtTrackFilter = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lView = New DevComponents.AdvTree.AdvTree
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle
        Me.colRating = New DevComponents.AdvTree.ColumnHeader
        Me.colTrack = New DevComponents.AdvTree.ColumnHeader
        Me.colArtist = New DevComponents.AdvTree.ColumnHeader
        Me.colTitle = New DevComponents.AdvTree.ColumnHeader
        Me.colAlbum = New DevComponents.AdvTree.ColumnHeader
        Me.colTime = New DevComponents.AdvTree.ColumnHeader
        Me.colPlayCount = New DevComponents.AdvTree.ColumnHeader
        Me.colFile = New DevComponents.AdvTree.ColumnHeader
        Me.ElementStyle10 = New DevComponents.DotNetBar.ElementStyle
        Me.ElementStyle5 = New DevComponents.DotNetBar.ElementStyle
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle
        Me.tabPlayerGrid = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel24 = New DevComponents.DotNetBar.TabControlPanel
        Me.Browser = New System.Windows.Forms.WebBrowser
        Me.tabBrowser = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tabPeak = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.txtLyrics = New System.Windows.Forms.RichTextBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.btnGetLyrics = New DevComponents.DotNetBar.ButtonX
        Me.btnSaveLyrics = New DevComponents.DotNetBar.ButtonX
        Me.tabLyrics = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer15 = New System.Windows.Forms.SplitContainer
        Me.txtArtistInfo = New System.Windows.Forms.RichTextBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.lblPlayCountCount = New DevComponents.DotNetBar.LabelX
        Me.lblPlaycount = New DevComponents.DotNetBar.LabelX
        Me.lblListener = New DevComponents.DotNetBar.LabelX
        Me.lblListenerCount = New DevComponents.DotNetBar.LabelX
        Me.tabArtistInfo = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel5 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.txtIDGenre = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.btnIDSaveDB = New DevComponents.DotNetBar.ButtonX
        Me.btnIDSave = New DevComponents.DotNetBar.ButtonX
        Me.txtIDYear = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtIDTrack = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtIDAlbum = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtIDArtist = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtIDTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblIDGenre = New DevComponents.DotNetBar.LabelX
        Me.lblIDYear = New DevComponents.DotNetBar.LabelX
        Me.lblIDTrack = New DevComponents.DotNetBar.LabelX
        Me.lblIDAlbum = New DevComponents.DotNetBar.LabelX
        Me.lblIDArtist = New DevComponents.DotNetBar.LabelX
        Me.lblIDTitle = New DevComponents.DotNetBar.LabelX
        Me.tabIDTag = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.picArtistInfo = New System.Windows.Forms.PictureBox
        Me.tabArtistPicture = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel21 = New DevComponents.DotNetBar.TabControlPanel
        Me.progressBarPeak2Right = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.progressBarPeak2Left = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.progressBarPeak1Right = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.progressBarPeak1Left = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.checkBoxLevel2Bypass = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.checkBoxLevel1Bypass = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.labelLevel2 = New DevComponents.DotNetBar.LabelX
        Me.labelLevel1 = New DevComponents.DotNetBar.LabelX
        Me.trackBarEffect = New DevComponents.DotNetBar.Controls.Slider
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel16 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel10 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.tProperties = New DevComponents.AdvTree.AdvTree
        Me.colEntry = New DevComponents.AdvTree.ColumnHeader
        Me.colValue = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector4 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle8 = New DevComponents.DotNetBar.ElementStyle
        Me.tabProperties = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel20 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer16 = New System.Windows.Forms.SplitContainer
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.buttonZoom = New DevComponents.DotNetBar.ButtonX
        Me.tabWavForm = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.RibbonClientPanel3 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.trackerVolume = New DevComponents.DotNetBar.Controls.Slider
        Me.sldrBalance = New DevComponents.DotNetBar.Controls.Slider
        Me.tabPlayer = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.AdvTree2 = New DevComponents.AdvTree.AdvTree
        Me.colHeaderSetting = New DevComponents.AdvTree.ColumnHeader
        Me.mDirectory = New DevComponents.AdvTree.Node
        Me.mRating = New DevComponents.AdvTree.Node
        Me.mSorting = New DevComponents.AdvTree.Node
        Me.mLastFm = New DevComponents.AdvTree.Node
        Me.mAddins = New DevComponents.AdvTree.Node
        Me.mAudio = New DevComponents.AdvTree.Node
        Me.mLanguage = New DevComponents.AdvTree.Node
        Me.mDSP = New DevComponents.AdvTree.Node
        Me.miTunesRemote = New DevComponents.AdvTree.Node
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle6 = New DevComponents.DotNetBar.ElementStyle
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.tabSettings = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel4 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.picTempCover = New System.Windows.Forms.PictureBox
        Me.chkShowVisuals = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkLoadNAS = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkLoadCD = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.tabDirectory = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel22 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel11 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.txtIT_Port = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtIT_Host = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX
        Me.chkUseITunesRemote = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.tabITunesRemote = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel15 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel7 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.chkGetLFMTags = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtLastFMGroup = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX
        Me.chkNoImageLastFM = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkNoOnlineContent = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.cmbLFMCountry = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX
        Me.btnLastFMAllowAccess = New DevComponents.DotNetBar.ButtonX
        Me.picLastFMUser = New System.Windows.Forms.PictureBox
        Me.sldrScrobblerPercent = New DevComponents.DotNetBar.Controls.Slider
        Me.chkScrobble = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtLastFmPassword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtLastFmUser = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblLastFmPassword = New DevComponents.DotNetBar.LabelX
        Me.lblLastFmUser = New DevComponents.DotNetBar.LabelX
        Me.chkCoverArtTrackInfo = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkShowArtistPic = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkShowLyrics = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkShowArtistInfo = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.tabLastFm = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel17 = New DevComponents.DotNetBar.TabControlPanel
        Me.lvLan = New DevComponents.AdvTree.AdvTree
        Me.colLan = New DevComponents.AdvTree.ColumnHeader
        Me.colAuthor = New DevComponents.AdvTree.ColumnHeader
        Me.colVersion = New DevComponents.AdvTree.ColumnHeader
        Me.colLangN = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector5 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle9 = New DevComponents.DotNetBar.ElementStyle
        Me.tabLanguage = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel19 = New DevComponents.DotNetBar.TabControlPanel
        Me.checkBoxCompressor = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.trackBarCompressor = New DevComponents.DotNetBar.Controls.Slider
        Me.labelCompThreshold = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.trackBarIIRDelayFeedback = New DevComponents.DotNetBar.Controls.Slider
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.trackBarIIRDelayWet = New DevComponents.DotNetBar.Controls.Slider
        Me.checkBoxIIRDelay = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.trackBarIIRDelay = New DevComponents.DotNetBar.Controls.Slider
        Me.labelIIRDelay = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.trackBarStereoEnhancerWetDry = New DevComponents.DotNetBar.Controls.Slider
        Me.checkBoxStereoEnhancer = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.trackBarStereoEnhancerWide = New DevComponents.DotNetBar.Controls.Slider
        Me.labelStereoEnhancer = New DevComponents.DotNetBar.LabelX
        Me.checkBoxSoftSat = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.trackBarSoftSatDepth = New DevComponents.DotNetBar.Controls.Slider
        Me.trackBarSoftSat = New DevComponents.DotNetBar.Controls.Slider
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.buttonSetGain = New DevComponents.DotNetBar.ButtonX
        Me.textBoxGainDBValue = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.trackBarGain = New DevComponents.DotNetBar.Controls.Slider
        Me.checkBoxDAmp = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.checkBoxMonoInvert = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.checkBoxMono = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.checkBoxGainDither = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.tabDSP = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel8 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.cmbSort2 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.lblSort3 = New DevComponents.DotNetBar.LabelX
        Me.lblSort2 = New DevComponents.DotNetBar.LabelX
        Me.cmbSort1 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.itmTrack = New DevComponents.Editors.ComboItem
        Me.itmTitle = New DevComponents.Editors.ComboItem
        Me.itmArtist = New DevComponents.Editors.ComboItem
        Me.itmAlbum = New DevComponents.Editors.ComboItem
        Me.itmRating = New DevComponents.Editors.ComboItem
        Me.itmPlaycount = New DevComponents.Editors.ComboItem
        Me.lblSort1 = New DevComponents.DotNetBar.LabelX
        Me.tabSorting = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel
        Me.lvPlugins = New DevComponents.AdvTree.AdvTree
        Me.colPluginFile = New DevComponents.AdvTree.ColumnHeader
        Me.colPluginDesc = New DevComponents.AdvTree.ColumnHeader
        Me.colPluginVersion = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector3 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle7 = New DevComponents.DotNetBar.ElementStyle
        Me.tabAddins = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel6 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.lblRandomPlaylistCount = New DevComponents.DotNetBar.LabelX
        Me.txtRandomPlaylistCount = New DevComponents.Editors.IntegerInput
        Me.optRating5 = New System.Windows.Forms.RadioButton
        Me.panelRatingStyle = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.optBarStyle3 = New System.Windows.Forms.RadioButton
        Me.optBarStyle2 = New System.Windows.Forms.RadioButton
        Me.optBarStyle1 = New System.Windows.Forms.RadioButton
        Me.optRating4 = New System.Windows.Forms.RadioButton
        Me.optRating3 = New System.Windows.Forms.RadioButton
        Me.optRating2 = New System.Windows.Forms.RadioButton
        Me.optRating1 = New System.Windows.Forms.RadioButton
        Me.tabRating = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel14 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonClientPanel9 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.inpFadeIn = New DevComponents.Editors.IntegerInput
        Me.inpCrossfading = New DevComponents.Editors.IntegerInput
        Me.chkCrossfading = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkFadeIn = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.lblFadeIn = New DevComponents.DotNetBar.LabelX
        Me.lblCrossfade = New DevComponents.DotNetBar.LabelX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.sldrBuffer = New DevComponents.DotNetBar.Controls.Slider
        Me.cmbSampleRate = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.itm16Bit = New DevComponents.Editors.ComboItem
        Me.itm32Bit = New DevComponents.Editors.ComboItem
        Me.cmbDevice = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblBuffer = New DevComponents.DotNetBar.LabelX
        Me.lblBitrate = New DevComponents.DotNetBar.LabelX
        Me.lblAudioDevice = New DevComponents.DotNetBar.LabelX
        Me.tabAudio = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.RibbonClientPanel2 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel
        Me.btnApply = New DevComponents.DotNetBar.ButtonX
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.tabSetting = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer9 = New System.Windows.Forms.SplitContainer
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.TabControl7 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TreeView2 = New System.Windows.Forms.TreeView
        Me.SplitContainer10 = New System.Windows.Forms.SplitContainer
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Slider1 = New DevComponents.DotNetBar.Controls.Slider
        Me.Slider2 = New DevComponents.DotNetBar.Controls.Slider
        Me.TabControl8 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.cMenu.SuspendLayout()
        CType(Me.tabForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabForm.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.SplitContainer11.Panel1.SuspendLayout()
        Me.SplitContainer11.Panel2.SuspendLayout()
        Me.SplitContainer11.SuspendLayout()
        Me.RibbonClientPanel1.SuspendLayout()
        CType(Me.pictureBoxSpectrum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fileInfoPIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer12.Panel1.SuspendLayout()
        Me.SplitContainer12.Panel2.SuspendLayout()
        Me.SplitContainer12.SuspendLayout()
        Me.SplitContainer14.Panel1.SuspendLayout()
        Me.SplitContainer14.Panel2.SuspendLayout()
        Me.SplitContainer14.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPlayerDir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPlayerDir.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tvDB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel8.SuspendLayout()
        Me.SplitContainer17.Panel1.SuspendLayout()
        Me.SplitContainer17.Panel2.SuspendLayout()
        Me.SplitContainer17.SuspendLayout()
        CType(Me.treeLastFM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer18.Panel1.SuspendLayout()
        Me.SplitContainer18.Panel2.SuspendLayout()
        Me.SplitContainer18.SuspendLayout()
        CType(Me.lfInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.advTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel18.SuspendLayout()
        CType(Me.treeItunes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer13.Panel1.SuspendLayout()
        Me.SplitContainer13.Panel2.SuspendLayout()
        Me.SplitContainer13.SuspendLayout()
        CType(Me.tabPlayGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPlayGrid.SuspendLayout()
        Me.TabControlPanel23.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.lView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel24.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.tabPeak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPeak.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.SplitContainer15.Panel1.SuspendLayout()
        Me.SplitContainer15.Panel2.SuspendLayout()
        Me.SplitContainer15.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        Me.RibbonClientPanel5.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.picArtistInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel21.SuspendLayout()
        Me.TabControlPanel16.SuspendLayout()
        Me.RibbonClientPanel10.SuspendLayout()
        CType(Me.tProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel20.SuspendLayout()
        Me.SplitContainer16.Panel1.SuspendLayout()
        Me.SplitContainer16.Panel2.SuspendLayout()
        Me.SplitContainer16.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.RibbonClientPanel3.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.AdvTree2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.tabSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.RibbonClientPanel4.SuspendLayout()
        CType(Me.picTempCover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel22.SuspendLayout()
        Me.RibbonClientPanel11.SuspendLayout()
        Me.TabControlPanel15.SuspendLayout()
        Me.RibbonClientPanel7.SuspendLayout()
        CType(Me.picLastFMUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel17.SuspendLayout()
        CType(Me.lvLan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel19.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        Me.RibbonClientPanel8.SuspendLayout()
        Me.TabControlPanel13.SuspendLayout()
        CType(Me.lvPlugins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel10.SuspendLayout()
        Me.RibbonClientPanel6.SuspendLayout()
        CType(Me.txtRandomPlaylistCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelRatingStyle.SuspendLayout()
        Me.TabControlPanel14.SuspendLayout()
        Me.RibbonClientPanel9.SuspendLayout()
        CType(Me.inpFadeIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inpCrossfading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonClientPanel2.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.SplitContainer9.Panel1.SuspendLayout()
        Me.SplitContainer9.Panel2.SuspendLayout()
        Me.SplitContainer9.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabControl7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SplitContainer10.Panel1.SuspendLayout()
        Me.SplitContainer10.Panel2.SuspendLayout()
        Me.SplitContainer10.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl8.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgDBTree
        '
        Me.imgDBTree.ImageStream = CType(resources.GetObject("imgDBTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDBTree.TransparentColor = System.Drawing.Color.Transparent
        Me.imgDBTree.Images.SetKeyName(0, "mCPlaylist")
        Me.imgDBTree.Images.SetKeyName(1, "mArtist4")
        Me.imgDBTree.Images.SetKeyName(2, "mAlbum")
        Me.imgDBTree.Images.SetKeyName(3, "mGenre")
        Me.imgDBTree.Images.SetKeyName(4, "mYear")
        Me.imgDBTree.Images.SetKeyName(5, "mMood")
        Me.imgDBTree.Images.SetKeyName(6, "mRating")
        Me.imgDBTree.Images.SetKeyName(7, "mRating1")
        Me.imgDBTree.Images.SetKeyName(8, "mRating2")
        Me.imgDBTree.Images.SetKeyName(9, "mRating3")
        Me.imgDBTree.Images.SetKeyName(Me._resume, "mArtist")
        Me.imgDBTree.Images.SetKeyName(11, "mPlaylists")
        '
        'imgDir
        '
        Me.imgDir.ImageStream = CType(resources.GetObject("imgDir.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDir.TransparentColor = System.Drawing.Color.Transparent
        Me.imgDir.Images.SetKeyName(0, "folder1")
        Me.imgDir.Images.SetKeyName(1, "folder2")
        '
        'imgRating
        '
        Me.imgRating.ImageStream = CType(resources.GetObject("imgRating.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgRating.TransparentColor = System.Drawing.Color.Transparent
        Me.imgRating.Images.SetKeyName(0, "neutro")
        Me.imgRating.Images.SetKeyName(1, "red")
        Me.imgRating.Images.SetKeyName(2, "yellow")
        Me.imgRating.Images.SetKeyName(3, "green")
        '
        'cMenu
        '
        Me.cMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mMenuRate, Me.mnuSelectAll, Me.mnuSelectNone, Me.mnuMood, Me.mnuAddToPlaylist, Me.RemoveFromPlaylistToolStripMenuItem, Me.AddFileToDBToolStripMenuItem})
        Me.cMenu.Name = "contextMenu"
        Me.cMenu.Size = New System.Drawing.Size(187, 158)
        '
        'mMenuRate
        '
        Me.mMenuRate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mBtnRateBad, Me.mBtnRatePoor, Me.mBtnRateOK, Me.mBtnRateGood, Me.mBtnRateExcellent})
        Me.mMenuRate.Image = My.Resources.Resources.thought
        Me.mMenuRate.Name = "mMenuRate"
        Me.mMenuRate.Size = New System.Drawing.Size(186, 22)
        Me.mMenuRate.Text = "Rate"
        '
        'mBtnRateBad
        '
        Me.mBtnRateBad.Image = CType(resources.GetObject("mBtnRateBad.Image"), System.Drawing.Image)
        Me.mBtnRateBad.Name = "mBtnRateBad"
        Me.mBtnRateBad.Size = New System.Drawing.Size(146, 22)
        Me.mBtnRateBad.Text = "Rate Bad"
        '
        'mBtnRatePoor
        '
        Me.mBtnRatePoor.Image = CType(resources.GetObject("mBtnRatePoor.Image"), System.Drawing.Image)
        Me.mBtnRatePoor.Name = "mBtnRatePoor"
        Me.mBtnRatePoor.Size = New System.Drawing.Size(146, 22)
        Me.mBtnRatePoor.Text = "Rate Poor"
        '
        'mBtnRateOK
        '
        Me.mBtnRateOK.Image = CType(resources.GetObject("mBtnRateOK.Image"), System.Drawing.Image)
        Me.mBtnRateOK.Name = "mBtnRateOK"
        Me.mBtnRateOK.Size = New System.Drawing.Size(146, 22)
        Me.mBtnRateOK.Text = "Rate OK"
        '
        'mBtnRateGood
        '
        Me.mBtnRateGood.Image = CType(resources.GetObject("mBtnRateGood.Image"), System.Drawing.Image)
        Me.mBtnRateGood.Name = "mBtnRateGood"
        Me.mBtnRateGood.Size = New System.Drawing.Size(146, 22)
        Me.mBtnRateGood.Text = "Rate Good"
        '
        'mBtnRateExcellent
        '
        Me.mBtnRateExcellent.Image = CType(resources.GetObject("mBtnRateExcellent.Image"), System.Drawing.Image)
        Me.mBtnRateExcellent.Name = "mBtnRateExcellent"
        Me.mBtnRateExcellent.Size = New System.Drawing.Size(146, 22)
        Me.mBtnRateExcellent.Text = "Rate Excellent"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Image = My.Resources.Resources.selection
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.Size = New System.Drawing.Size(186, 22)
        Me.mnuSelectAll.Text = "Select All"
        '
        'mnuSelectNone
        '
        Me.mnuSelectNone.Image = My.Resources.Resources.selection_delete
        Me.mnuSelectNone.Name = "mnuSelectNone"
        Me.mnuSelectNone.Size = New System.Drawing.Size(186, 22)
        Me.mnuSelectNone.Text = "Select None"
        '
        'mnuMood
        '
        Me.mnuMood.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWild, Me.mnuQuickly, Me.mnuCheerful, Me.mnuRelaxed, Me.mnuGloomy, Me.mnuAsleeping})
        Me.mnuMood.Name = "mnuMood"
        Me.mnuMood.Size = New System.Drawing.Size(186, 22)
        Me.mnuMood.Text = "Mood"
        '
        'mnuWild
        '
        Me.mnuWild.Name = "mnuWild"
        Me.mnuWild.Size = New System.Drawing.Size(126, 22)
        Me.mnuWild.Text = "Wild"
        '
        'mnuQuickly
        '
        Me.mnuQuickly.Name = "mnuQuickly"
        Me.mnuQuickly.Size = New System.Drawing.Size(126, 22)
        Me.mnuQuickly.Text = "Quietly"
        '
        'mnuCheerful
        '
        Me.mnuCheerful.Name = "mnuCheerful"
        Me.mnuCheerful.Size = New System.Drawing.Size(126, 22)
        Me.mnuCheerful.Text = "Cheerful"
        '
        'mnuRelaxed
        '
        Me.mnuRelaxed.Name = "mnuRelaxed"
        Me.mnuRelaxed.Size = New System.Drawing.Size(126, 22)
        Me.mnuRelaxed.Text = "Relaxed"
        '
        'mnuGloomy
        '
        Me.mnuGloomy.Name = "mnuGloomy"
        Me.mnuGloomy.Size = New System.Drawing.Size(126, 22)
        Me.mnuGloomy.Text = "Gloomy"
        '
        'mnuAsleeping
        '
        Me.mnuAsleeping.Name = "mnuAsleeping"
        Me.mnuAsleeping.Size = New System.Drawing.Size(126, 22)
        Me.mnuAsleeping.Text = "Asleeping"
        '
        'mnuAddToPlaylist
        '
        Me.mnuAddToPlaylist.Image = My.Resources.Resources.bookmark_add
        Me.mnuAddToPlaylist.Name = "mnuAddToPlaylist"
        Me.mnuAddToPlaylist.Size = New System.Drawing.Size(186, 22)
        Me.mnuAddToPlaylist.Text = "Add to Playlist"
        '
        'RemoveFromPlaylistToolStripMenuItem
        '
        Me.RemoveFromPlaylistToolStripMenuItem.Image = My.Resources.Resources.bookmark_delete
        Me.RemoveFromPlaylistToolStripMenuItem.Name = "RemoveFromPlaylistToolStripMenuItem"
        Me.RemoveFromPlaylistToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.RemoveFromPlaylistToolStripMenuItem.Text = "Remove from Playlist"
        '
        'AddFileToDBToolStripMenuItem
        '
        Me.AddFileToDBToolStripMenuItem.Image = My.Resources.Resources.add2
        Me.AddFileToDBToolStripMenuItem.Name = "AddFileToDBToolStripMenuItem"
        Me.AddFileToDBToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.AddFileToDBToolStripMenuItem.Text = "Add file to DB"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'oFile
        '
        Me.oFile.FileName = "OpenFileDialog1"
        '
        'tabForm
        '
        Me.tabForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.tabForm.CanReorderTabs = True
        Me.tabForm.Controls.Add(Me.TabControlPanel1)
        Me.tabForm.Controls.Add(Me.TabControlPanel2)
        Me.tabForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabForm.Location = New System.Drawing.Point(0, 0)
        Me.tabForm.Name = "tabForm"
        Me.tabForm.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabForm.SelectedTabIndex = 0
        Me.tabForm.Size = New System.Drawing.Size(1000, 700)
        Me.tabForm.Style = DevComponents.DotNetBar.eTabStripStyle.SimulatedTheme
        Me.tabForm.TabIndex = 1
        Me.tabForm.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabForm.Tabs.Add(Me.tabPlayer)
        Me.tabForm.Tabs.Add(Me.tabSetting)
        Me.tabForm.Text = "TabControl6"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.SplitContainer11)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1000, 676)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.tabPlayer
        '
        'SplitContainer11
        '
        Me.SplitContainer11.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer11.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer11.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer11.Name = "SplitContainer11"
        Me.SplitContainer11.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer11.Panel1
        '
        Me.SplitContainer11.Panel1.Controls.Add(Me.RibbonClientPanel1)
        '
        'SplitContainer11.Panel2
        '
        Me.SplitContainer11.Panel2.Controls.Add(Me.SplitContainer12)
        Me.SplitContainer11.Size = New System.Drawing.Size(998, 674)
        Me.SplitContainer11.SplitterDistance = 65
        Me.SplitContainer11.TabIndex = 0
        '
        'RibbonClientPanel1
        '
        Me.RibbonClientPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel1.Controls.Add(Me.pictureBoxSpectrum)
        Me.RibbonClientPanel1.Controls.Add(Me.btnConnectIPOD)
        Me.RibbonClientPanel1.Controls.Add(Me.btnDownload)
        Me.RibbonClientPanel1.Controls.Add(Me.btnSimular)
        Me.RibbonClientPanel1.Controls.Add(Me.btnRemovePlaylist)
        Me.RibbonClientPanel1.Controls.Add(Me.btnAddPlaylist)
        Me.RibbonClientPanel1.Controls.Add(Me.btnRandom)
        Me.RibbonClientPanel1.Controls.Add(Me.btnRepeat)
        Me.RibbonClientPanel1.Controls.Add(Me.btnPlayMode)
        Me.RibbonClientPanel1.Controls.Add(Me.btnSoundOff)
        Me.RibbonClientPanel1.Controls.Add(Me.btnFWD)
        Me.RibbonClientPanel1.Controls.Add(Me.btnPause)
        Me.RibbonClientPanel1.Controls.Add(Me.btnBack)
        Me.RibbonClientPanel1.Controls.Add(Me.sldrSeek)
        Me.RibbonClientPanel1.Controls.Add(Me.lblTrackInfo)
        Me.RibbonClientPanel1.Controls.Add(Me.fileInfoPIC)
        Me.RibbonClientPanel1.Controls.Add(Me.lblTimer)
        Me.RibbonClientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel1.IsShadowEnabled = False
        Me.RibbonClientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonClientPanel1.Name = "RibbonClientPanel1"
        Me.RibbonClientPanel1.Size = New System.Drawing.Size(998, 65)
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
        'pictureBoxSpectrum
        '
        Me.pictureBoxSpectrum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pictureBoxSpectrum.BackColor = System.Drawing.Color.Black
        Me.pictureBoxSpectrum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBoxSpectrum.Location = New System.Drawing.Point(555, 8)
        Me.pictureBoxSpectrum.Name = "pictureBoxSpectrum"
        Me.pictureBoxSpectrum.Size = New System.Drawing.Size(191, 50)
        Me.pictureBoxSpectrum.TabIndex = 63
        Me.pictureBoxSpectrum.TabStop = False
        '
        'btnConnectIPOD
        '
        Me.btnConnectIPOD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnConnectIPOD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConnectIPOD.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnConnectIPOD.Image = CType(resources.GetObject("btnConnectIPOD.Image"), System.Drawing.Image)
        Me.btnConnectIPOD.Location = New System.Drawing.Point(776, 8)
        Me.btnConnectIPOD.Name = "btnConnectIPOD"
        Me.btnConnectIPOD.Size = New System.Drawing.Size(48, 50)
        Me.btnConnectIPOD.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnIntTranscoder, Me.btnIntTagger, Me.btnIntRenamer})
        Me.btnConnectIPOD.TabIndex = 40
        '
        'btnIntTranscoder
        '
        Me.btnIntTranscoder.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnIntTranscoder.ImagePaddingHorizontal = 8
        Me.btnIntTranscoder.Name = "btnIntTranscoder"
        Me.btnIntTranscoder.Text = "Transcode files"
        '
        'btnIntTagger
        '
        Me.btnIntTagger.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnIntTagger.ImagePaddingHorizontal = 8
        Me.btnIntTagger.Name = "btnIntTagger"
        Me.btnIntTagger.Text = "Tag files"
        '
        'btnIntRenamer
        '
        Me.btnIntRenamer.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.btnIntRenamer.ImagePaddingHorizontal = 8
        Me.btnIntRenamer.Name = "btnIntRenamer"
        Me.btnIntRenamer.Text = "Rename files"
        '
        'btnDownload
        '
        Me.btnDownload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnDownload.Image = My.Resources.Resources.document_down
        Me.btnDownload.Location = New System.Drawing.Point(900, 35)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(23, 23)
        Me.btnDownload.TabIndex = 39
        Me.btnDownload.Tooltip = "Download files"
        '
        'btnSimular
        '
        Me.btnSimular.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSimular.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSimular.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSimular.Image = My.Resources.Resources.heart_new
        Me.btnSimular.Location = New System.Drawing.Point(900, 8)
        Me.btnSimular.Name = "btnSimular"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
