Imports RattleSoft.UI.ToolStripAdv
Imports RattleSoft.UI
Imports DevComponents.DotNetBar.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Player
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


    'REMARK: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lvLan
        '
        Me.lvLan.BackColor = System.Drawing.SystemColors.Window
        Me.lvLan.BackgroundStyle.Class = "TreeBorderKey"
        Me.lvLan.Columns.Add(Me.colLan)
        Me.lvLan.Columns.Add(Me.colAuthor)
        Me.lvLan.Columns.Add(Me.colVersion)
        Me.lvLan.Columns.Add(Me.colLangN)
        Me.lvLan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLan.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lvLan.Location = New System.Drawing.Point(1, 1)
        Me.lvLan.Name = "lvLan"
        Me.lvLan.NodesConnector = Me.NodeConnector5
        Me.lvLan.NodeStyle = Me.ElementStyle9
        Me.lvLan.PathSeparator = ";"
        Me.lvLan.Size = New System.Drawing.Size(767, 571)
        Me.lvLan.Styles.Add(Me.ElementStyle9)
        Me.lvLan.SuspendPaint = False
        Me.lvLan.TabIndex = 0
        Me.lvLan.Text = "AdvTree3"
        '
        'colLan
        '
        Me.colLan.Name = "colLan"
        Me.colLan.Text = "Language"
        Me.colLan.Width.Relative = 25
        '
        'colAuthor
        '
        Me.colAuthor.Name = "colAuthor"
        Me.colAuthor.Text = "Author"
        Me.colAuthor.Width.Relative = 25
        '
        'colVersion
        '
        Me.colVersion.Name = "colVersion"
        Me.colVersion.Text = "Version"
        Me.colVersion.Width.Relative = 25
        '
        'colLangN
        '
        Me.colLangN.Name = "colLangN"
        Me.colLangN.Text = "Language Native"
        Me.colLangN.Width.Relative = 25
        '
        'NodeConnector5
        '
        Me.NodeConnector5.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle9
        '
        Me.ElementStyle9.Name = "ElementStyle9"
        Me.ElementStyle9.TextColor = System.Drawing.SystemColors.ControlText
        '
        'tabLanguage
        '
        Me.tabLanguage.AttachedControl = Me.TabControlPanel17
        Me.tabLanguage.Image = Global.brameTor.My.Resources.Resources.flag_australia
        Me.tabLanguage.Name = "tabLanguage"
        Me.tabLanguage.Text = "Language"
        '
        'TabControlPanel19
        '
        Me.TabControlPanel19.Controls.Add(Me.checkBoxCompressor)
        Me.TabControlPanel19.Controls.Add(Me.LabelX16)
        Me.TabControlPanel19.Controls.Add(Me.LabelX17)
        Me.TabControlPanel19.Controls.Add(Me.LabelX18)
        Me.TabControlPanel19.Controls.Add(Me.trackBarCompressor)
        Me.TabControlPanel19.Controls.Add(Me.labelCompThreshold)
        Me.TabControlPanel19.Controls.Add(Me.LabelX15)
        Me.TabControlPanel19.Controls.Add(Me.trackBarIIRDelayFeedback)
        Me.TabControlPanel19.Controls.Add(Me.LabelX11)
        Me.TabControlPanel19.Controls.Add(Me.LabelX12)
        Me.TabControlPanel19.Controls.Add(Me.LabelX14)
        Me.TabControlPanel19.Controls.Add(Me.trackBarIIRDelayWet)
        Me.TabControlPanel19.Controls.Add(Me.checkBoxIIRDelay)
        Me.TabControlPanel19.Controls.Add(Me.trackBarIIRDelay)
        Me.TabControlPanel19.Controls.Add(Me.labelIIRDelay)
        Me.TabControlPanel19.Controls.Add(Me.LabelX10)
        Me.TabControlPanel19.Controls.Add(Me.LabelX9)
        Me.TabControlPanel19.Controls.Add(Me.LabelX8)
        Me.TabControlPanel19.Controls.Add(Me.trackBarStereoEnhancerWetDry)
        Me.TabControlPanel19.Controls.Add(Me.checkBoxStereoEnhancer)
        Me.TabControlPanel19.Controls.Add(Me.LabelX7)
        Me.TabControlPanel19.Controls.Add(Me.LabelX6)
        Me.TabControlPanel19.Controls.Add(Me.LabelX5)
        Me.TabControlPanel19.Controls.Add(Me.trackBarStereoEnhancerWide)
        Me.TabControlPanel19.Controls.Add(Me.labelStereoEnhancer)
        Me.TabControlPanel19.Controls.Add(Me.checkBoxSoftSat)
        Me.TabControlPanel19.Controls.Add(Me.trackBarSoftSatDepth)
        Me.TabControlPanel19.Controls.Add(Me.trackBarSoftSat)
        Me.TabControlPanel19.Controls.Add(Me.LabelX4)
        Me.TabControlPanel19.Controls.Add(Me.buttonSetGain)
        Me.TabControlPanel19.Controls.Add(Me.textBoxGainDBValue)
        Me.TabControlPanel19.Controls.Add(Me.LabelX3)
        Me.TabControlPanel19.Controls.Add(Me.LabelX2)
        Me.TabControlPanel19.Controls.Add(Me.LabelX1)
        Me.TabControlPanel19.Controls.Add(Me.trackBarGain)
        Me.TabControlPanel19.Controls.Add(Me.checkBoxDAmp)
        Me.TabControlPanel19.Controls.Add(Me.checkBoxMonoInvert)
        Me.TabControlPanel19.Controls.Add(Me.checkBoxMono)
        Me.TabControlPanel19.Controls.Add(Me.checkBoxGainDither)
        Me.TabControlPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel19.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel19.Name = "TabControlPanel19"
        Me.TabControlPanel19.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel19.Size = New System.Drawing.Size(769, 573)
        Me.TabControlPanel19.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel19.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel19.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel19.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel19.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel19.Style.GradientAngle = 90
        Me.TabControlPanel19.TabIndex = 9
        Me.TabControlPanel19.TabItem = Me.tabDSP
        '
        'checkBoxCompressor
        '
        Me.checkBoxCompressor.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxCompressor.Location = New System.Drawing.Point(561, 235)
        Me.checkBoxCompressor.Name = "checkBoxCompressor"
        Me.checkBoxCompressor.Size = New System.Drawing.Size(106, 25)
        Me.checkBoxCompressor.TabIndex = 160
        Me.checkBoxCompressor.Text = "Compress"
        '
        'LabelX16
        '
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        Me.LabelX16.Location = New System.Drawing.Point(593, 200)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(34, 22)
        Me.LabelX16.TabIndex = 159
        Me.LabelX16.Text = "-25 dB"
        '
        'LabelX17
        '
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        Me.LabelX17.Location = New System.Drawing.Point(593, 75)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(34, 36)
        Me.LabelX17.TabIndex = 158
        Me.LabelX17.Text = "-6 dB"
        '
        'LabelX18
        '
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        Me.LabelX18.Location = New System.Drawing.Point(593, 36)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(34, 22)
        Me.LabelX18.TabIndex = 157
        Me.LabelX18.Text = "-0 dB"
        '
        'trackBarCompressor
        '
        Me.trackBarCompressor.BackColor = System.Drawing.Color.Transparent
        Me.trackBarCompressor.LabelVisible = False
        Me.trackBarCompressor.Location = New System.Drawing.Point(561, 36)
        Me.trackBarCompressor.Maximum = 0
        Me.trackBarCompressor.Minimum = -250
        Me.trackBarCompressor.Name = "trackBarCompressor"
        Me.trackBarCompressor.Size = New System.Drawing.Size(26, 185)
        Me.trackBarCompressor.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarCompressor.TabIndex = 156
        Me.trackBarCompressor.Value = -60
        '
        'labelCompThreshold
        '
        Me.labelCompThreshold.BackColor = System.Drawing.Color.Transparent
        Me.labelCompThreshold.Location = New System.Drawing.Point(555, 9)
        Me.labelCompThreshold.Name = "labelCompThreshold"
        Me.labelCompThreshold.Size = New System.Drawing.Size(117, 25)
        Me.labelCompThreshold.TabIndex = 155
        Me.labelCompThreshold.Text = "Threshold: -6.0 dB"
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        Me.LabelX15.Location = New System.Drawing.Point(500, 235)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(64, 25)
        Me.LabelX15.TabIndex = 154
        Me.LabelX15.Text = "Feedback"
        '
        'trackBarIIRDelayFeedback
        '
        Me.trackBarIIRDelayFeedback.BackColor = System.Drawing.Color.Transparent
        Me.trackBarIIRDelayFeedback.LabelVisible = False
        Me.trackBarIIRDelayFeedback.Location = New System.Drawing.Point(500, 38)
        Me.trackBarIIRDelayFeedback.Name = "trackBarIIRDelayFeedback"
        Me.trackBarIIRDelayFeedback.Size = New System.Drawing.Size(26, 185)
        Me.trackBarIIRDelayFeedback.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarIIRDelayFeedback.TabIndex = 153
        Me.trackBarIIRDelayFeedback.Value = 50
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.Location = New System.Drawing.Point(473, 200)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(34, 22)
        Me.LabelX11.TabIndex = 152
        Me.LabelX11.Text = "Dry"
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.Location = New System.Drawing.Point(473, 93)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(34, 22)
        Me.LabelX12.TabIndex = 151
        Me.LabelX12.Text = "0,7"
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.Location = New System.Drawing.Point(473, 36)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(34, 22)
        Me.LabelX14.TabIndex = 150
        Me.LabelX14.Text = "Wet"
        '
        'trackBarIIRDelayWet
        '
        Me.trackBarIIRDelayWet.BackColor = System.Drawing.Color.Transparent
        Me.trackBarIIRDelayWet.LabelVisible = False
        Me.trackBarIIRDelayWet.Location = New System.Drawing.Point(441, 37)
        Me.trackBarIIRDelayWet.Name = "trackBarIIRDelayWet"
        Me.trackBarIIRDelayWet.Size = New System.Drawing.Size(26, 185)
        Me.trackBarIIRDelayWet.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarIIRDelayWet.TabIndex = 149
        Me.trackBarIIRDelayWet.Value = 50
        '
        'checkBoxIIRDelay
        '
        Me.checkBoxIIRDelay.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxIIRDelay.Location = New System.Drawing.Point(409, 235)
        Me.checkBoxIIRDelay.Name = "checkBoxIIRDelay"
        Me.checkBoxIIRDelay.Size = New System.Drawing.Size(106, 25)
        Me.checkBoxIIRDelay.TabIndex = 148
        Me.checkBoxIIRDelay.Text = "IIR Delay"
        '
        'trackBarIIRDelay
        '
        Me.trackBarIIRDelay.BackColor = System.Drawing.Color.Transparent
        Me.trackBarIIRDelay.LabelVisible = False
        Me.trackBarIIRDelay.Location = New System.Drawing.Point(409, 37)
        Me.trackBarIIRDelay.Maximum = 88200
        Me.trackBarIIRDelay.Name = "trackBarIIRDelay"
        Me.trackBarIIRDelay.Size = New System.Drawing.Size(26, 185)
        Me.trackBarIIRDelay.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarIIRDelay.TabIndex = 147
        Me.trackBarIIRDelay.Value = 24576
        '
        'labelIIRDelay
        '
        Me.labelIIRDelay.BackColor = System.Drawing.Color.Transparent
        Me.labelIIRDelay.Location = New System.Drawing.Point(409, 9)
        Me.labelIIRDelay.Name = "labelIIRDelay"
        Me.labelIIRDelay.Size = New System.Drawing.Size(117, 25)
        Me.labelIIRDelay.TabIndex = 146
        Me.labelIIRDelay.Text = "Delay:  4096 samples"
        Me.labelIIRDelay.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.Location = New System.Drawing.Point(357, 201)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(34, 22)
        Me.LabelX10.TabIndex = 145
        Me.LabelX10.Text = "Dry"
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.Location = New System.Drawing.Point(357, 94)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(34, 22)
        Me.LabelX9.TabIndex = 144
        Me.LabelX9.Text = "0,7"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.Location = New System.Drawing.Point(357, 37)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(34, 22)
        Me.LabelX8.TabIndex = 143
        Me.LabelX8.Text = "Wet"
        '
        'trackBarStereoEnhancerWetDry
        '
        Me.trackBarStereoEnhancerWetDry.BackColor = System.Drawing.Color.Transparent
        Me.trackBarStereoEnhancerWetDry.LabelVisible = False
        Me.trackBarStereoEnhancerWetDry.Location = New System.Drawing.Point(325, 38)
        Me.trackBarStereoEnhancerWetDry.Name = "trackBarStereoEnhancerWetDry"
        Me.trackBarStereoEnhancerWetDry.Size = New System.Drawing.Size(26, 185)
        Me.trackBarStereoEnhancerWetDry.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarStereoEnhancerWetDry.TabIndex = 142
        Me.trackBarStereoEnhancerWetDry.Value = 70
        '
        'checkBoxStereoEnhancer
        '
        Me.checkBoxStereoEnhancer.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxStereoEnhancer.Location = New System.Drawing.Point(269, 235)
        Me.checkBoxStereoEnhancer.Name = "checkBoxStereoEnhancer"
        Me.checkBoxStereoEnhancer.Size = New System.Drawing.Size(106, 25)
        Me.checkBoxStereoEnhancer.TabIndex = 141
        Me.checkBoxStereoEnhancer.Text = "Stereo Enhancer"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.Location = New System.Drawing.Point(301, 200)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(34, 22)
        Me.LabelX7.TabIndex = 140
        Me.LabelX7.Text = "0,0"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Location = New System.Drawing.Point(301, 144)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(34, 22)
        Me.LabelX6.TabIndex = 139
        Me.LabelX6.Text = "3,0"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Location = New System.Drawing.Point(301, 37)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(34, 22)
        Me.LabelX5.TabIndex = 138
        Me.LabelX5.Text = "9,0"
        '
        'trackBarStereoEnhancerWide
        '
        Me.trackBarStereoEnhancerWide.BackColor = System.Drawing.Color.Transparent
        Me.trackBarStereoEnhancerWide.LabelVisible = False
        Me.trackBarStereoEnhancerWide.Location = New System.Drawing.Point(269, 38)
        Me.trackBarStereoEnhancerWide.Maximum = 900
        Me.trackBarStereoEnhancerWide.Name = "trackBarStereoEnhancerWide"
        Me.trackBarStereoEnhancerWide.Size = New System.Drawing.Size(26, 185)
        Me.trackBarStereoEnhancerWide.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarStereoEnhancerWide.TabIndex = 137
        Me.trackBarStereoEnhancerWide.Value = 300
        '
        'labelStereoEnhancer
        '
        Me.labelStereoEnhancer.BackColor = System.Drawing.Color.Transparent
        Me.labelStereoEnhancer.Location = New System.Drawing.Point(269, 9)
        Me.labelStereoEnhancer.Name = "labelStereoEnhancer"
        Me.labelStereoEnhancer.Size = New System.Drawing.Size(106, 25)
        Me.labelStereoEnhancer.TabIndex = 136
        Me.labelStereoEnhancer.Text = "Wide: 3,00 / 0,70"
        Me.labelStereoEnhancer.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'checkBoxSoftSat
        '
        Me.checkBoxSoftSat.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxSoftSat.Location = New System.Drawing.Point(168, 235)
        Me.checkBoxSoftSat.Name = "checkBoxSoftSat"
        Me.checkBoxSoftSat.Size = New System.Drawing.Size(73, 25)
        Me.checkBoxSoftSat.TabIndex = 135
        Me.checkBoxSoftSat.Text = "Soft. Sat"
        '
        'trackBarSoftSatDepth
        '
        Me.trackBarSoftSatDepth.BackColor = System.Drawing.Color.Transparent
        Me.trackBarSoftSatDepth.LabelVisible = False
        Me.trackBarSoftSatDepth.Location = New System.Drawing.Point(200, 37)
        Me.trackBarSoftSatDepth.Maximum = 16000
        Me.trackBarSoftSatDepth.Minimum = -16000
        Me.trackBarSoftSatDepth.Name = "trackBarSoftSatDepth"
        Me.trackBarSoftSatDepth.Size = New System.Drawing.Size(26, 185)
        Me.trackBarSoftSatDepth.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarSoftSatDepth.TabIndex = 134
        Me.trackBarSoftSatDepth.Value = 50
        '
        'trackBarSoftSat
        '
        Me.trackBarSoftSat.BackColor = System.Drawing.Color.Transparent
        Me.trackBarSoftSat.LabelVisible = False
        Me.trackBarSoftSat.Location = New System.Drawing.Point(168, 37)
        Me.trackBarSoftSat.Name = "trackBarSoftSat"
        Me.trackBarSoftSat.Size = New System.Drawing.Size(26, 185)
        Me.trackBarSoftSat.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarSoftSat.TabIndex = 133
        Me.trackBarSoftSat.Value = 50
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Location = New System.Drawing.Point(170, 9)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(71, 25)
        Me.LabelX4.TabIndex = 132
        Me.LabelX4.Text = "Set. / Dept"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'buttonSetGain
        '
        Me.buttonSetGain.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.buttonSetGain.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.buttonSetGain.Location = New System.Drawing.Point(63, 238)
        Me.buttonSetGain.Name = "buttonSetGain"
        Me.buttonSetGain.Size = New System.Drawing.Size(45, 22)
        Me.buttonSetGain.TabIndex = 131
        Me.buttonSetGain.Text = "Set"
        '
        'textBoxGainDBValue
        '
        '
        '
        '
        Me.textBoxGainDBValue.Border.Class = "TextBoxBorder"
        Me.textBoxGainDBValue.Location = New System.Drawing.Point(16, 238)
        Me.textBoxGainDBValue.Name = "textBoxGainDBValue"
        Me.textBoxGainDBValue.Size = New System.Drawing.Size(41, 22)
        Me.textBoxGainDBValue.TabIndex = 130
        Me.textBoxGainDBValue.Text = "0"
        Me.textBoxGainDBValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Location = New System.Drawing.Point(48, 200)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(49, 22)
        Me.LabelX3.TabIndex = 129
        Me.LabelX3.Text = "-16 dB"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Location = New System.Drawing.Point(48, 119)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(49, 22)
        Me.LabelX2.TabIndex = 128
        Me.LabelX2.Tag = "0dB"
        Me.LabelX2.Text = "0 dB"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Location = New System.Drawing.Point(48, 37)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(49, 22)
        Me.LabelX1.TabIndex = 127
        Me.LabelX1.Text = "+16 dB"
        '
        'trackBarGain
        '
        Me.trackBarGain.BackColor = System.Drawing.Color.Transparent
        Me.trackBarGain.LabelVisible = False
        Me.trackBarGain.Location = New System.Drawing.Point(16, 37)
        Me.trackBarGain.Maximum = 16000
        Me.trackBarGain.Minimum = -16000
        Me.trackBarGain.Name = "trackBarGain"
        Me.trackBarGain.Size = New System.Drawing.Size(26, 185)
        Me.trackBarGain.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.trackBarGain.TabIndex = 126
        Me.trackBarGain.Value = 0
        '
        'checkBoxDAmp
        '
        Me.checkBoxDAmp.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxDAmp.Location = New System.Drawing.Point(16, 9)
        Me.checkBoxDAmp.Name = "checkBoxDAmp"
        Me.checkBoxDAmp.Size = New System.Drawing.Size(131, 25)
        Me.checkBoxDAmp.TabIndex = 125
        Me.checkBoxDAmp.Text = "Dynamic Amplification"
        '
        'checkBoxMonoInvert
        '
        Me.checkBoxMonoInvert.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxMonoInvert.Location = New System.Drawing.Point(16, 374)
        Me.checkBoxMonoInvert.Name = "checkBoxMonoInvert"
        Me.checkBoxMonoInvert.Size = New System.Drawing.Size(131, 25)
        Me.checkBoxMonoInvert.TabIndex = 124
        Me.checkBoxMonoInvert.Text = "Invert"
        '
        'checkBoxMono
        '
        Me.checkBoxMono.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxMono.Location = New System.Drawing.Point(16, 343)
        Me.checkBoxMono.Name = "checkBoxMono"
        Me.checkBoxMono.Size = New System.Drawing.Size(131, 25)
        Me.checkBoxMono.TabIndex = 123
        Me.checkBoxMono.Text = "Mono"
        '
        'checkBoxGainDither
        '
        Me.checkBoxGainDither.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxGainDither.Location = New System.Drawing.Point(16, 312)
        Me.checkBoxGainDither.Name = "checkBoxGainDither"
        Me.checkBoxGainDither.Size = New System.Drawing.Size(131, 25)
        Me.checkBoxGainDither.TabIndex = 122
        Me.checkBoxGainDither.Text = "Use Dethering"
        '
        'tabDSP
        '
        Me.tabDSP.AttachedControl = Me.TabControlPanel19
        Me.tabDSP.Image = Global.brameTor.My.Resources.Resources.loudspeaker_edit
        Me.tabDSP.Name = "tabDSP"
        Me.tabDSP.Text = "DSP"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.RibbonClientPanel8)
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(769, 573)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 3
        Me.TabControlPanel12.TabItem = Me.tabSorting
        '
        'RibbonClientPanel8
        '
        Me.RibbonClientPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel8.Controls.Add(Me.cmbSort2)
        Me.RibbonClientPanel8.Controls.Add(Me.lblSort3)
        Me.RibbonClientPanel8.Controls.Add(Me.lblSort2)
        Me.RibbonClientPanel8.Controls.Add(Me.cmbSort1)
        Me.RibbonClientPanel8.Controls.Add(Me.lblSort1)
        Me.RibbonClientPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel8.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel8.Name = "RibbonClientPanel8"
        Me.RibbonClientPanel8.Size = New System.Drawing.Size(767, 571)
        '
        '
        '
        Me.RibbonClientPanel8.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel8.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel8.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel8.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel8.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel8.Style.BorderRightWidth = 1
        Me.RibbonClientPanel8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel8.Style.BorderTopWidth = 1
        Me.RibbonClientPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel8.TabIndex = 0
        '
        'cmbSort2
        '
        Me.cmbSort2.DisplayMember = "Text"
        Me.cmbSort2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSort2.FormattingEnabled = True
        Me.cmbSort2.ItemHeight = 16
        Me.cmbSort2.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem6, Me.ComboItem4, Me.ComboItem5})
        Me.cmbSort2.Location = New System.Drawing.Point(170, 126)
        Me.cmbSort2.Name = "cmbSort2"
        Me.cmbSort2.Size = New System.Drawing.Size(316, 22)
        Me.cmbSort2.TabIndex = 4
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Track"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Title"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Artist"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Album"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Rating"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Playcount"
        '
        'lblSort3
        '
        Me.lblSort3.BackColor = System.Drawing.Color.Transparent
        Me.lblSort3.Location = New System.Drawing.Point(31, 126)
        Me.lblSort3.Name = "lblSort3"
        Me.lblSort3.Size = New System.Drawing.Size(121, 22)
        Me.lblSort3.TabIndex = 3
        Me.lblSort3.Text = "Sort by :"
        '
        'lblSort2
        '
        Me.lblSort2.BackColor = System.Drawing.Color.Transparent
        Me.lblSort2.Location = New System.Drawing.Point(31, 88)
        Me.lblSort2.Name = "lblSort2"
        Me.lblSort2.Size = New System.Drawing.Size(121, 22)
        Me.lblSort2.TabIndex = 2
        Me.lblSort2.Text = "And ..."
        '
        'cmbSort1
        '
        Me.cmbSort1.DisplayMember = "Text"
        Me.cmbSort1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSort1.FormattingEnabled = True
        Me.cmbSort1.ItemHeight = 16
        Me.cmbSort1.Items.AddRange(New Object() {Me.itmTrack, Me.itmTitle, Me.itmArtist, Me.itmAlbum, Me.itmRating, Me.itmPlaycount})
        Me.cmbSort1.Location = New System.Drawing.Point(170, 46)
        Me.cmbSort1.Name = "cmbSort1"
        Me.cmbSort1.Size = New System.Drawing.Size(316, 22)
        Me.cmbSort1.TabIndex = 1
        '
        'itmTrack
        '
        Me.itmTrack.Text = "Track"
        '
        'itmTitle
        '
        Me.itmTitle.Text = "Title"
        '
        'itmArtist
        '
        Me.itmArtist.Text = "Artist"
        '
        'itmAlbum
        '
        Me.itmAlbum.Text = "Album"
        '
        'itmRating
        '
        Me.itmRating.Text = "Rating"
        '
        'itmPlaycount
        '
        Me.itmPlaycount.Text = "Playcount"
        '
        'lblSort1
        '
        Me.lblSort1.BackColor = System.Drawing.Color.Transparent
        Me.lblSort1.Location = New System.Drawing.Point(31, 46)
        Me.lblSort1.Name = "lblSort1"
        Me.lblSort1.Size = New System.Drawing.Size(121, 22)
        Me.lblSort1.TabIndex = 0
        Me.lblSort1.Text = "Sort by :"
        '
        'tabSorting
        '
        Me.tabSorting.AttachedControl = Me.TabControlPanel12
        Me.tabSorting.Image = Global.brameTor.My.Resources.Resources.sort_ascending
        Me.tabSorting.Name = "tabSorting"
        Me.tabSorting.Text = "Sorting"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.lvPlugins)
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel13.Size = New System.Drawing.Size(769, 573)
        Me.TabControlPanel13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel13.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel13.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel13.Style.GradientAngle = 90
        Me.TabControlPanel13.TabIndex = 4
        Me.TabControlPanel13.TabItem = Me.tabAddins
        '
        'lvPlugins
        '
        Me.lvPlugins.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.lvPlugins.AllowDrop = True
        Me.lvPlugins.BackColor = System.Drawing.SystemColors.Window
        Me.lvPlugins.BackgroundStyle.Class = "TreeBorderKey"
        Me.lvPlugins.Columns.Add(Me.colPluginFile)
        Me.lvPlugins.Columns.Add(Me.colPluginDesc)
        Me.lvPlugins.Columns.Add(Me.colPluginVersion)
        Me.lvPlugins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPlugins.FullRowSelect = False
        Me.lvPlugins.GridLinesColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lvPlugins.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lvPlugins.Location = New System.Drawing.Point(1, 1)
        Me.lvPlugins.Name = "lvPlugins"
        Me.lvPlugins.NodesConnector = Me.NodeConnector3
        Me.lvPlugins.NodeStyle = Me.ElementStyle7
        Me.lvPlugins.PathSeparator = ";"
        Me.lvPlugins.Size = New System.Drawing.Size(767, 571)
        Me.lvPlugins.Styles.Add(Me.ElementStyle7)
        Me.lvPlugins.SuspendPaint = False
        Me.lvPlugins.TabIndex = 0
        Me.lvPlugins.Text = "AdvTree3"
        '
        'colPluginFile
        '
        Me.colPluginFile.Name = "colPluginFile"
        Me.colPluginFile.Text = "File"
        Me.colPluginFile.Width.Absolute = 150
        '
        'colPluginDesc
        '
        Me.colPluginDesc.Name = "colPluginDesc"
        Me.colPluginDesc.Text = "Description"
        Me.colPluginDesc.Width.Absolute = 350
        '
        'colPluginVersion
        '
        Me.colPluginVersion.Name = "colPluginVersion"
        Me.colPluginVersion.Text = "Version"
        Me.colPluginVersion.Width.Absolute = 90
        '
        'NodeConnector3
        '
        Me.NodeConnector3.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle7
        '
        Me.ElementStyle7.Name = "ElementStyle7"
        Me.ElementStyle7.TextColor = System.Drawing.SystemColors.ControlText
        '
        'tabAddins
        '
        Me.tabAddins.AttachedControl = Me.TabControlPanel13
        Me.tabAddins.Image = Global.brameTor.My.Resources.Resources.gears_run
        Me.tabAddins.Name = "tabAddins"
        Me.tabAddins.Text = "Addins"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.RibbonClientPanel6)
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(769, 573)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 2
        Me.TabControlPanel10.TabItem = Me.tabRating
        '
        'RibbonClientPanel6
        '
        Me.RibbonClientPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel6.Controls.Add(Me.lblRandomPlaylistCount)
        Me.RibbonClientPanel6.Controls.Add(Me.txtRandomPlaylistCount)
        Me.RibbonClientPanel6.Controls.Add(Me.optRating5)
        Me.RibbonClientPanel6.Controls.Add(Me.panelRatingStyle)
        Me.RibbonClientPanel6.Controls.Add(Me.optRating4)
        Me.RibbonClientPanel6.Controls.Add(Me.optRating3)
        Me.RibbonClientPanel6.Controls.Add(Me.optRating2)
        Me.RibbonClientPanel6.Controls.Add(Me.optRating1)
        Me.RibbonClientPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel6.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel6.Name = "RibbonClientPanel6"
        Me.RibbonClientPanel6.Size = New System.Drawing.Size(767, 571)
        '
        '
        '
        Me.RibbonClientPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel6.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel6.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel6.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel6.Style.BorderRightWidth = 1
        Me.RibbonClientPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel6.Style.BorderTopWidth = 1
        Me.RibbonClientPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonClientPanel6.TabIndex = 0
        '
        'lblRandomPlaylistCount
        '
        Me.lblRandomPlaylistCount.BackColor = System.Drawing.Color.Transparent
        Me.lblRandomPlaylistCount.Location = New System.Drawing.Point(26, 227)
        Me.lblRandomPlaylistCount.Name = "lblRandomPlaylistCount"
        Me.lblRandomPlaylistCount.Size = New System.Drawing.Size(150, 22)
        Me.lblRandomPlaylistCount.TabIndex = 8
        Me.lblRandomPlaylistCount.Text = "Random Playlist Count :"
        '
        'txtRandomPlaylistCount
        '
        '
        '
        '
        Me.txtRandomPlaylistCount.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtRandomPlaylistCount.Location = New System.Drawing.Point(205, 227)
        Me.txtRandomPlaylistCount.MaxValue = 50
        Me.txtRandomPlaylistCount.MinValue = 1
        Me.txtRandomPlaylistCount.Name = "txtRandomPlaylistCount"
        Me.txtRandomPlaylistCount.ShowUpDown = True
        Me.txtRandomPlaylistCount.Size = New System.Drawing.Size(254, 22)
        Me.txtRandomPlaylistCount.TabIndex = 7
        Me.txtRandomPlaylistCount.Value = 1
        '
        'optRating5
        '
        Me.optRating5.AutoSize = True
        Me.optRating5.BackColor = System.Drawing.Color.Transparent
        Me.optRating5.Location = New System.Drawing.Point(26, 185)
        Me.optRating5.Name = "optRating5"
        Me.optRating5.Size = New System.Drawing.Size(106, 17)
        Me.optRating5.TabIndex = 5
        Me.optRating5.TabStop = True
        Me.optRating5.Text = "Ratingbar Small"
        Me.optRating5.UseVisualStyleBackColor = False
        '
        'panelRatingStyle
        '
        Me.panelRatingStyle.BackColor = System.Drawing.Color.Transparent
        Me.panelRatingStyle.CanvasColor = System.Drawing.SystemColors.Control
        Me.panelRatingStyle.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.panelRatingStyle.Controls.Add(Me.optBarStyle3)
        Me.panelRatingStyle.Controls.Add(Me.optBarStyle2)
        Me.panelRatingStyle.Controls.Add(Me.optBarStyle1)
        Me.panelRatingStyle.Location = New System.Drawing.Point(138, 148)
        Me.panelRatingStyle.Name = "panelRatingStyle"
        Me.panelRatingStyle.Size = New System.Drawing.Size(321, 51)
        '
        '
        '
        Me.panelRatingStyle.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panelRatingStyle.Style.BackColorGradientAngle = 90
        Me.panelRatingStyle.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panelRatingStyle.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.panelRatingStyle.Style.BorderBottomWidth = 1
        Me.panelRatingStyle.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panelRatingStyle.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.panelRatingStyle.Style.BorderLeftWidth = 1
        Me.panelRatingStyle.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.panelRatingStyle.Style.BorderRightWidth = 1
        Me.panelRatingStyle.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.panelRatingStyle.Style.BorderTopWidth = 1
        Me.panelRatingStyle.Style.CornerDiameter = 4
        Me.panelRatingStyle.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.panelRatingStyle.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    End Sub


    Public WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents Slider1 As DevComponents.DotNetBar.Controls.Slider
    Public WithEvents Slider2 As DevComponents.DotNetBar.Controls.Slider
    Public WithEvents TabControl8 As System.Windows.Forms.TabControl
    Public WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Public WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Public WithEvents TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Public WithEvents SplitContainer12 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer14 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer13 As System.Windows.Forms.SplitContainer
    Public WithEvents RibbonClientPanel1 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents lblTrackInfo As System.Windows.Forms.Label
    Public WithEvents fileInfoPIC As System.Windows.Forms.PictureBox
    Public WithEvents lblTimer As System.Windows.Forms.Label
    Public WithEvents tabPlayerDir As DevComponents.DotNetBar.TabControl
    Public WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabDatabase As DevComponents.DotNetBar.TabItem
    Public WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabDirplayer As DevComponents.DotNetBar.TabItem
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents tabPeak As DevComponents.DotNetBar.TabControl
    Public WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents picArtistInfo As System.Windows.Forms.PictureBox
    Public WithEvents tabArtistPicture As DevComponents.DotNetBar.TabItem
    Public WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabArtistInfo As DevComponents.DotNetBar.TabItem
    Public WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabLyrics As DevComponents.DotNetBar.TabItem
    Public WithEvents RibbonClientPanel3 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents trackerVolume As DevComponents.DotNetBar.Controls.Slider
    Public WithEvents sldrBalance As DevComponents.DotNetBar.Controls.Slider
    Public WithEvents sldrSeek As DevComponents.DotNetBar.Controls.Slider
    Public WithEvents btnBack As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnPause As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnFWD As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnSoundOff As DevComponents.DotNetBar.ButtonX
    Public WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Public WithEvents btnDirPlayer As DevComponents.DotNetBar.ButtonItem
    Public WithEvents btnRefreshPlayer As DevComponents.DotNetBar.ButtonItem
    Public WithEvents btnDBPlayer As DevComponents.DotNetBar.ButtonItem
    Public WithEvents btnAddFiles As DevComponents.DotNetBar.ButtonItem
    Public WithEvents tbtnAddDirtoDB As DevComponents.DotNetBar.ButtonItem
    Public WithEvents tbtnRefreshDB As DevComponents.DotNetBar.ButtonItem
    Public WithEvents tbtnDeleteDB As DevComponents.DotNetBar.ButtonItem
    Public WithEvents tbtnDeleteWholeDB As DevComponents.DotNetBar.ButtonItem
    Public WithEvents tbtnUserSQL As DevComponents.DotNetBar.ButtonItem
    Public WithEvents tbtnUserSQLDelete As DevComponents.DotNetBar.ButtonItem
    Public WithEvents tbtnCleanDB As DevComponents.DotNetBar.ButtonItem

    Public WithEvents advTree1 As DevComponents.AdvTree.AdvTree
    Public WithEvents colFolder As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colType As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colSize As DevComponents.AdvTree.ColumnHeader
    Public WithEvents elementStyle1 As DevComponents.DotNetBar.ElementStyle
    Public WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabIDTag As DevComponents.DotNetBar.TabItem
    Public WithEvents RibbonClientPanel5 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents btnIDSave As DevComponents.DotNetBar.ButtonX
    Public WithEvents txtIDYear As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtIDTrack As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtIDAlbum As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtIDArtist As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtIDTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblIDGenre As DevComponents.DotNetBar.LabelX
    Public WithEvents lblIDYear As DevComponents.DotNetBar.LabelX
    Public WithEvents lblIDTrack As DevComponents.DotNetBar.LabelX
    Public WithEvents lblIDAlbum As DevComponents.DotNetBar.LabelX
    Public WithEvents lblIDArtist As DevComponents.DotNetBar.LabelX
    Public WithEvents lblIDTitle As DevComponents.DotNetBar.LabelX
    Public WithEvents btnIDSaveDB As DevComponents.DotNetBar.ButtonX
    Public WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Public WithEvents tvDB As DevComponents.AdvTree.AdvTree
    Public WithEvents colItem As DevComponents.AdvTree.ColumnHeader
    Public WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Public WithEvents ElementStyle4 As DevComponents.DotNetBar.ElementStyle
    Public WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents btnDBFilter As DevComponents.DotNetBar.ButtonX
    Public WithEvents txtDBFilter As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents btnPlayMode As DevComponents.DotNetBar.ButtonX
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents AdvTree2 As DevComponents.AdvTree.AdvTree
    Public WithEvents mDirectory As DevComponents.AdvTree.Node
    Public WithEvents NodeConnector2 As DevComponents.AdvTree.NodeConnector
    Public WithEvents ElementStyle6 As DevComponents.DotNetBar.ElementStyle
    Public WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Public WithEvents tabSettings As DevComponents.DotNetBar.TabControl
    Public WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabDirectory As DevComponents.DotNetBar.TabItem
    Public WithEvents RibbonClientPanel2 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents mRating As DevComponents.AdvTree.Node
    Public WithEvents mSorting As DevComponents.AdvTree.Node
    Public WithEvents mAddins As DevComponents.AdvTree.Node
    Public WithEvents mAudio As DevComponents.AdvTree.Node
    Public WithEvents TabControlPanel14 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabAudio As DevComponents.DotNetBar.TabItem
    Public WithEvents TabControlPanel13 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabAddins As DevComponents.DotNetBar.TabItem
    Public WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabSorting As DevComponents.DotNetBar.TabItem
    Public WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabRating As DevComponents.DotNetBar.TabItem
    Public WithEvents colHeaderSetting As DevComponents.AdvTree.ColumnHeader
    Public WithEvents RibbonClientPanel4 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents chkLoadNAS As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents chkLoadCD As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents RibbonClientPanel6 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents optRating2 As System.Windows.Forms.RadioButton
    Public WithEvents optRating1 As System.Windows.Forms.RadioButton
    Public WithEvents optRating3 As System.Windows.Forms.RadioButton
    Public WithEvents mLastFm As DevComponents.AdvTree.Node
    Public WithEvents TabControlPanel15 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents RibbonClientPanel7 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents chkShowArtistInfo As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents chkShowLyrics As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents chkShowArtistPic As DevComponents.DotNetBar.Controls.CheckBoxX

    Public WithEvents chkShowVisuals As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents chkCoverArtTrackInfo As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents RibbonClientPanel8 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents lblSort3 As DevComponents.DotNetBar.LabelX
    Public WithEvents lblSort2 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbSort1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents lblSort1 As DevComponents.DotNetBar.LabelX
    Public WithEvents cmbSort2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Public WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Public WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Public WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Public WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Public WithEvents itmTrack As DevComponents.Editors.ComboItem
    Public WithEvents itmTitle As DevComponents.Editors.ComboItem
    Public WithEvents itmArtist As DevComponents.Editors.ComboItem
    Public WithEvents itmRating As DevComponents.Editors.ComboItem
    Public WithEvents itmPlaycount As DevComponents.Editors.ComboItem
    Public WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Public WithEvents lvPlugins As DevComponents.AdvTree.AdvTree
    Public WithEvents colPluginFile As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colPluginDesc As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colPluginVersion As DevComponents.AdvTree.ColumnHeader
    Public WithEvents NodeConnector3 As DevComponents.AdvTree.NodeConnector
    Public WithEvents ElementStyle7 As DevComponents.DotNetBar.ElementStyle
    Public WithEvents RibbonClientPanel9 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents lblBuffer As DevComponents.DotNetBar.LabelX
    Public WithEvents lblBitrate As DevComponents.DotNetBar.LabelX
    Public WithEvents lblAudioDevice As DevComponents.DotNetBar.LabelX
    Public WithEvents sldrBuffer As DevComponents.DotNetBar.Controls.Slider
    Public WithEvents cmbSampleRate As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents cmbDevice As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents itm16Bit As DevComponents.Editors.ComboItem
    Public WithEvents itm32Bit As DevComponents.Editors.ComboItem
    Public WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents btnGetLyrics As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnSaveLyrics As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnDBInfo As DevComponents.DotNetBar.ButtonItem
    Public WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Public WithEvents itmAlbum As DevComponents.Editors.ComboItem
    Public WithEvents txtIDGenre As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Public WithEvents TabControlPanel16 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabProperties As DevComponents.DotNetBar.TabItem
    Public WithEvents RibbonClientPanel10 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Public WithEvents tProperties As DevComponents.AdvTree.AdvTree
    Public WithEvents colEntry As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colValue As DevComponents.AdvTree.ColumnHeader
    Public WithEvents NodeConnector4 As DevComponents.AdvTree.NodeConnector
    Public WithEvents ElementStyle8 As DevComponents.DotNetBar.ElementStyle
    Public WithEvents TabControlPanel17 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents tabLanguage As DevComponents.DotNetBar.TabItem
    Public WithEvents lvLan As DevComponents.AdvTree.AdvTree
    Public WithEvents colLan As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colLangN As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colAuthor As DevComponents.AdvTree.ColumnHeader
    Public WithEvents NodeConnector5 As DevComponents.AdvTree.NodeConnector
    Public WithEvents ElementStyle9 As DevComponents.DotNetBar.ElementStyle
    Public WithEvents colVersion As DevComponents.AdvTree.ColumnHeader
    Public WithEvents mBtnRatePoor As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mBtnRateGood As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents lblFadeIn As DevComponents.DotNetBar.LabelX
    Public WithEvents lblCrossfade As DevComponents.DotNetBar.LabelX
    Public WithEvents inpFadeIn As DevComponents.Editors.IntegerInput
    Public WithEvents inpCrossfading As DevComponents.Editors.IntegerInput
    Public WithEvents chkCrossfading As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents chkFadeIn As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents txtLastFmPassword As DevComponents.DotNetBar.Controls.TextBoxX

    Public WithEvents txtLastFmUser As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblLastFmPassword As DevComponents.DotNetBar.LabelX
    Public WithEvents lblLastFmUser As DevComponents.DotNetBar.LabelX
    Public WithEvents optRating4 As System.Windows.Forms.RadioButton
    Friend WithEvents panelRatingStyle As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents optBarStyle3 As System.Windows.Forms.RadioButton
    Friend WithEvents optBarStyle2 As System.Windows.Forms.RadioButton
    Friend WithEvents optBarStyle1 As System.Windows.Forms.RadioButton
    Public WithEvents optRating5 As System.Windows.Forms.RadioButton
    Friend WithEvents mLanguage As DevComponents.AdvTree.Node
    Friend WithEvents chkScrobble As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SplitContainer15 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPlayCountCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPlaycount As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblListener As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblListenerCount As DevComponents.DotNetBar.LabelX
    Public WithEvents btnApply As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sldrScrobblerPercent As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents btnLastFM_addToPlaylist As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLastFM_Love As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRandom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRepeat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents mnuAddToPlaylist As ToolStripMenuItem
    Friend WithEvents RemoveFromPlaylistToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnRemovePlaylist As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddPlaylist As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSimular As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDownload As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnConnectIPOD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnIntTranscoder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIntTagger As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIntRenamer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblRandomPlaylistCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRandomPlaylistCount As DevComponents.Editors.IntegerInput
    Friend WithEvents TabControlPanel19 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabDSP As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel20 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabWavForm As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel21 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents SplitContainer16 As System.Windows.Forms.SplitContainer
    Private WithEvents PictureBox10 As PictureBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents buttonZoom As DevComponents.DotNetBar.ButtonX
    Private WithEvents pictureBoxSpectrum As PictureBox
    Friend WithEvents mDSP As DevComponents.AdvTree.Node
    Friend WithEvents trackBarGain As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents checkBoxDAmp As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents checkBoxMonoInvert As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents checkBoxMono As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents checkBoxGainDither As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents buttonSetGain As DevComponents.DotNetBar.ButtonX
    Friend WithEvents textBoxGainDBValue As DevComponents.DotNetBar.Controls.TextBoxX
End Class
