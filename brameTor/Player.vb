Imports Un4seen.Bass
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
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
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices
Imports LastFMLibrary
Imports System.ComponentModel.Design
Imports GraphicToolkit
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports LastFmLib
Imports LastFmLib.API20.Types
Imports System.Text
Imports System.Threading
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Fx
Imports LastFmLib.Utilities
Imports LastFmLib.API20
Imports taglib_sharp = TagLib
Imports lanvaRex
Imports priviRa
Imports gxRating
Imports gxLyricsWikiAPI
Imports dalreNo
Imports brameTor.ReleaseList
Imports brameTor.TagLists
Imports brameTor.ImageTypes
Imports devcomponents.adv
Imports Un4seen.Bass.AddOn.Flac
Imports Un4seen.Bass.AddOn.Mpc
Imports Un4seen.Bass.AddOn.Tta
Imports Un4seen.Bass.AddOn.Wv
Imports Un4seen.Bass.AddOn.Aac
Imports Un4seen.Bass.AddOn.Ape
Imports Un4seen.Bass.AddOn.Wma
Imports Un4seen.Bass.AddOn.Ac3
Imports Un4seen.Bass.AddOn.Ofr
Imports Un4seen.Bass.AddOn.Spx
Imports gxpltaglib
Imports System.Data
Imports LastFmLib.TypeClasses
Imports brameTor.gxLyricsWikiAPI
Imports LastFmLib.WebRequests
Imports Bass.Net
Imports System.Collections.Generic
Imports RattleSoft.UI
Imports System.Runtime.CompilerServices
Imports System
Imports RattleSoft.UI.ThePresentationObject
Imports DevComponents.Editors
Imports RattleSoft.BASSLibrary
Imports RattleSoft
Imports LastFMLayer
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.AddOn.EncOgg
Imports Un4seen.Bass.AddOn.EncLame
Imports ATL
Imports DevComponents.DotNetBar.SuperGrid
Imports LyricsWikiAPI
Imports System.Net

Partial Public Class Player
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents checkBoxSoftSat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents trackBarSoftSatDepth As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents trackBarSoftSat As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents trackBarStereoEnhancerWide As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents labelStereoEnhancer As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents checkBoxStereoEnhancer As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents trackBarStereoEnhancerWetDry As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents labelIIRDelay As DevComponents.DotNetBar.LabelX
    Friend WithEvents trackBarIIRDelay As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents checkBoxIIRDelay As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents trackBarIIRDelayWet As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents trackBarIIRDelayFeedback As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents labelCompThreshold As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents trackBarCompressor As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents checkBoxCompressor As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents labelLevel2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents labelLevel1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents trackBarEffect As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents checkBoxLevel2Bypass As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents checkBoxLevel1Bypass As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents progressBarPeak1Left As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents progressBarPeak2Right As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents progressBarPeak2Left As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents progressBarPeak1Right As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents picLastFMUser As System.Windows.Forms.PictureBox
    Friend WithEvents AddFileToDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLastFM_Cover As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents picTempCover As System.Windows.Forms.PictureBox
    Friend WithEvents btnLastFMAllowAccess As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents SplitContainer17 As System.Windows.Forms.SplitContainer
    Friend WithEvents treeLastFM As DevComponents.AdvTree.AdvTree
    Friend WithEvents colLastFM As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector6 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle11 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents tabLastFm As DevComponents.DotNetBar.TabItem
    Friend WithEvents cmbLFMCountry As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnTagTitle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTagArtist As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTagAlbum As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SplitContainer18 As System.Windows.Forms.SplitContainer
    Friend WithEvents lfInfo As DevComponents.AdvTree.AdvTree
    Friend WithEvents colLFMInfo As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector7 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle12 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents pgLF As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents chkNoOnlineContent As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNoImageLastFM As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabControlPanel18 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabITunes As DevComponents.DotNetBar.TabItem
    Friend WithEvents treeItunes As DevComponents.AdvTree.AdvTree
    Friend WithEvents colItunesPlaylist As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector8 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle13 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents miTunesRemote As DevComponents.AdvTree.Node
    Friend WithEvents TabControlPanel22 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabITunesRemote As DevComponents.DotNetBar.TabItem
    Friend WithEvents RibbonClientPanel11 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch controls. Results go back through
    ''' ReportProgress or e.Result. ProgressChanged and RunWorkerCompleted come back on the UI
    ''' thread when the worker is started from it. Calling RunWorkerAsync while IsBusy is True
    ''' throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents chkGetLFMTags As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtArtistInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents tabPlayGrid As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel23 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents ElementStyle10 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle3 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents tabPlayerGrid As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel24 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabBrowser As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' WebBrowser wraps an ActiveX control and must be created and used on the STA UI thread.
    ''' Calling it from a worker thread fails.
    ''' </summary>
    Friend WithEvents Browser As System.Windows.Forms.WebBrowser

    ' get the length for the title text
    Public Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Int32) As Int32

    ''' <summary>
    ''' GetWindowText fills lpString in place, so the caller must pass a string that already holds
    ''' at least cch characters, for example Space(GetWindowTextLength(h) + 1). It writes at most
    ''' cch - 1 characters plus a terminating null and returns the count without the null. A
    ''' 12-character title needs cch = 13 and returns 12; with cch = 12 it returns 11 and drops the
    ''' last character. A result of 0 means either an empty title or a failure. The A alias works in
    ''' ANSI, so characters outside the system code page do not come back intact.
    ''' </summary>
    Public Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Int32, _
    ByVal lpString As String, ByVal cch As Int32) As Int32

    Public dbPath As String

    Dim aVal As Integer
    Dim bVal As String

    Public TimeLapse As Long
    Public RetVal As Long
    Public currPlayTrack As Integer
    Public isPaused As Integer
    Private strPlayFile As String
    Private waHandle As Integer
    Private myIndex As Integer
    Private volumeSlide As Boolean
    Private currVolume As Integer

    '#################################################
    Private _plm1 As Un4seen.Bass.Misc.DSP_PeakLevelMeter
    Private _plm2 As Un4seen.Bass.Misc.DSP_PeakLevelMeter
    ''' <summary>
    ''' This field keeps the delegate handed to native BASS reachable. The delegate must stay alive
    ''' for as long as any sync set with it is active. If it were held only in a local variable, the
    ''' garbage collector could free it, and the native callback would then call into a collected
    ''' delegate.
    ''' </summary>
    Private _sync As Un4seen.Bass.SYNCPROC
    Private _mono As Un4seen.Bass.Misc.DSP_Mono
    Private _stereoEnh As Un4seen.Bass.Misc.DSP_StereoEnhancer
    Private _delay As Un4seen.Bass.Misc.DSP_IIRDelay
    Private _softSat As Un4seen.Bass.Misc.DSP_SoftSaturation
    Private _streamCopy As Un4seen.Bass.Misc.DSP_StreamCopy
    Private _updateTimer As BASSTimer

    Const MaxLevel As Integer = 3
    Private _vis As Un4seen.Bass.Misc.Visuals
    Private _RightAlignFileSizeStyle As DevComponents.DotNetBar.ElementStyle
    Private WF As Un4seen.Bass.Misc.WaveForm

    Dim dlFile As String
    Dim dlArtist As String
    Dim dlTitle As String
    Dim dlAlbum As String
    Dim dlLine As Long


    Dim songno As Integer
    Dim playlistno As Integer

    ''' <summary>
    ''' These arrays are Nothing until assigned or ReDim'd. Reading Length, UBound or an element
    ''' before then throws. An empty array behaves differently: Length is 0 and UBound is -1, so
    ''' loops over it simply do nothing.
    ''' </summary>
    Dim l_playlists() As String
    Dim l_tracks() As String
    Dim l_artists() As String
    Dim l_durations() As String
    Dim l_ratings() As String

    ''' <summary>
    ''' These are command codes 0 to 10. Each value must stay distinct so that one code selects
    ''' exactly one action. Anything that stores or exchanges these numbers depends on the values,
    ''' not the names, so renumbering changes what an existing code does.
    ''' </summary>
    Const _pause As Integer = 0

    Const _back As Integer = 1
    Const _rew As Integer = 2
    Const _ffw As Integer = 3
    Const _next As Integer = 4

    Const _vol As Integer = 5

    Const _stop As Integer = 6

    Const _song As Integer = 7
    Const _playlist As Integer = 8
    Const _Lib As Integer = 9
    Const _resume As Integer = 10

    ''' <summary>
    ''' sock is Nothing until a socket is created. A Socket cannot be reused after Close, since
    ''' later calls throw ObjectDisposedException, so reconnecting needs a new instance.
    ''' </summary>
    Dim sock As System.Net.Sockets.Socket


    Public host As String


    Dim ulIsRunning As Boolean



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


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Player))

        '
        'panelRatingStyle
        '
        Me.panelRatingStyle.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.panelRatingStyle.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.panelRatingStyle.TabIndex = 4
        Me.panelRatingStyle.Text = "Ratingbar Style"

        '
        'optBarStyle3
        '
        Me.optBarStyle3.AutoSize = True
        Me.optBarStyle3.Location = New System.Drawing.Point(236, 4)
        Me.optBarStyle3.Name = "optBarStyle3"
        Me.optBarStyle3.Size = New System.Drawing.Size(67, 17)
        Me.optBarStyle3.TabIndex = 2
        Me.optBarStyle3.TabStop = True
        Me.optBarStyle3.Text = "Stars 3D"
        Me.optBarStyle3.UseVisualStyleBackColor = True
        '
        'optBarStyle2
        '
        Me.optBarStyle2.AutoSize = True
        Me.optBarStyle2.Location = New System.Drawing.Point(127, 4)
        Me.optBarStyle2.Name = "optBarStyle2"
        Me.optBarStyle2.Size = New System.Drawing.Size(50, 17)
        Me.optBarStyle2.TabIndex = 1
        Me.optBarStyle2.TabStop = True
        Me.optBarStyle2.Text = "Stars"
        Me.optBarStyle2.UseVisualStyleBackColor = True
        '
        'optBarStyle1
        '
        Me.optBarStyle1.AutoSize = True
        Me.optBarStyle1.Location = New System.Drawing.Point(28, 4)
        Me.optBarStyle1.Name = "optBarStyle1"
        Me.optBarStyle1.Size = New System.Drawing.Size(44, 17)
        Me.optBarStyle1.TabIndex = 0
        Me.optBarStyle1.TabStop = True
        Me.optBarStyle1.Text = "LED"
        Me.optBarStyle1.UseVisualStyleBackColor = True
        '
        'optRating4
        '
        Me.optRating4.AutoSize = True
        Me.optRating4.BackColor = System.Drawing.Color.Transparent
        Me.optRating4.Location = New System.Drawing.Point(26, 148)
        Me.optRating4.Name = "optRating4"
        Me.optRating4.Size = New System.Drawing.Size(96, 17)
        Me.optRating4.TabIndex = 3
        Me.optRating4.TabStop = True
        Me.optRating4.Text = "Ratingbar Big"
        Me.optRating4.UseVisualStyleBackColor = False
        '
        'optRating3
        '
        Me.optRating3.AutoSize = True
        Me.optRating3.BackColor = System.Drawing.Color.Transparent
        Me.optRating3.Location = New System.Drawing.Point(26, 111)
        Me.optRating3.Name = "optRating3"
        Me.optRating3.Size = New System.Drawing.Size(93, 17)
        Me.optRating3.TabIndex = 2
        Me.optRating3.TabStop = True
        Me.optRating3.Text = "Colored lines"
        Me.optRating3.UseVisualStyleBackColor = False
        '
        'optRating2
        '
        Me.optRating2.AutoSize = True
        Me.optRating2.BackColor = System.Drawing.Color.Transparent
        Me.optRating2.Location = New System.Drawing.Point(26, 74)
        Me.optRating2.Name = "optRating2"
        Me.optRating2.Size = New System.Drawing.Size(86, 17)
        Me.optRating2.TabIndex = 1
        Me.optRating2.TabStop = True
        Me.optRating2.Text = "Colored pin"
        Me.optRating2.UseVisualStyleBackColor = False
        '
        'optRating1
        '
        Me.optRating1.AutoSize = True
        Me.optRating1.BackColor = System.Drawing.Color.Transparent
        Me.optRating1.Location = New System.Drawing.Point(26, 37)
        Me.optRating1.Name = "optRating1"
        Me.optRating1.Size = New System.Drawing.Size(81, 17)
        Me.optRating1.TabIndex = 0
        Me.optRating1.TabStop = True
        Me.optRating1.Text = "Only Value"
        Me.optRating1.UseVisualStyleBackColor = False
        '
        'tabRating
        '
        Me.tabRating.AttachedControl = Me.TabControlPanel10
        Me.tabRating.Image = My.Resources.Resources.trafficlight_on
        Me.tabRating.Name = "tabRating"
        Me.tabRating.Text = "Rating"

        '
        'TabControlPanel14
        '
        Me.TabControlPanel14.Controls.Add(Me.RibbonClientPanel9)

        Me.TabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel14.Location = New System.Drawing.Point(0, 41)
        Me.TabControlPanel14.Name = "TabControlPanel14"
        Me.TabControlPanel14.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel14.Size = New System.Drawing.Size(769, 573)
        Me.TabControlPanel14.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel14.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel14.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel14.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel14.Style.GradientAngle = 90
        Me.TabControlPanel14.TabIndex = 5
        Me.TabControlPanel14.TabItem = Me.tabAudio
        '
        'RibbonClientPanel9
        '
        Me.RibbonClientPanel9.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel9.Controls.Add(Me.inpFadeIn)
        Me.RibbonClientPanel9.Controls.Add(Me.inpCrossfading)
        Me.RibbonClientPanel9.Controls.Add(Me.chkCrossfading)
        Me.RibbonClientPanel9.Controls.Add(Me.chkFadeIn)
        Me.RibbonClientPanel9.Controls.Add(Me.lblFadeIn)
        Me.RibbonClientPanel9.Controls.Add(Me.lblCrossfade)
        Me.RibbonClientPanel9.Controls.Add(Me.LabelX13)
        Me.RibbonClientPanel9.Controls.Add(Me.sldrBuffer)
        Me.RibbonClientPanel9.Controls.Add(Me.cmbSampleRate)
        Me.RibbonClientPanel9.Controls.Add(Me.cmbDevice)
        Me.RibbonClientPanel9.Controls.Add(Me.lblBuffer)
        Me.RibbonClientPanel9.Controls.Add(Me.lblBitrate)
        Me.RibbonClientPanel9.Controls.Add(Me.lblAudioDevice)
        Me.RibbonClientPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel9.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel9.Name = "RibbonClientPanel9"
        Me.RibbonClientPanel9.Size = New System.Drawing.Size(767, 571)
        '
        '
        '
        Me.RibbonClientPanel9.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel9.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel9.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel9.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel9.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel9.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel9.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel9.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel9.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel9.Style.BorderRightWidth = 1
        Me.RibbonClientPanel9.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel9.Style.BorderTopWidth = 1
        Me.RibbonClientPanel9.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel9.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonClientPanel9.TabIndex = 0
        '
        'inpFadeIn
        '
        Me.inpFadeIn.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.inpFadeIn.Enabled = False
        Me.inpFadeIn.Location = New System.Drawing.Point(254, 167)
        Me.inpFadeIn.Name = "inpFadeIn"
        Me.inpFadeIn.ShowUpDown = True
        Me.inpFadeIn.Size = New System.Drawing.Size(209, 22)
        Me.inpFadeIn.TabIndex = 12
        '
        'inpCrossfading
        '
        Me.inpCrossfading.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.inpCrossfading.Enabled = False
        Me.inpCrossfading.Location = New System.Drawing.Point(254, 134)
        Me.inpCrossfading.Name = "inpCrossfading"
        Me.inpCrossfading.ShowUpDown = True
        Me.inpCrossfading.Size = New System.Drawing.Size(209, 22)
        Me.inpCrossfading.TabIndex = 11
        '
        'chkCrossfading
        '
        Me.chkCrossfading.BackColor = System.Drawing.Color.Transparent
        Me.chkCrossfading.Enabled = False
        Me.chkCrossfading.Location = New System.Drawing.Point(214, 134)
        Me.chkCrossfading.Name = "chkCrossfading"
        Me.chkCrossfading.Size = New System.Drawing.Size(26, 18)
        Me.chkCrossfading.TabIndex = 10
        '
        'chkFadeIn
        '
        Me.chkFadeIn.BackColor = System.Drawing.Color.Transparent
        Me.chkFadeIn.Enabled = False
        Me.chkFadeIn.Location = New System.Drawing.Point(214, 167)
        Me.chkFadeIn.Name = "chkFadeIn"
        Me.chkFadeIn.Size = New System.Drawing.Size(26, 18)
        Me.chkFadeIn.TabIndex = 9
        '
        'lblFadeIn
        '
        Me.lblFadeIn.BackColor = System.Drawing.Color.Transparent
        Me.lblFadeIn.Location = New System.Drawing.Point(26, 167)
        Me.lblFadeIn.Name = "lblFadeIn"
        Me.lblFadeIn.Size = New System.Drawing.Size(167, 22)
        Me.lblFadeIn.TabIndex = 8
        Me.lblFadeIn.Text = "Fade in effect :"
        '
        'lblCrossfade
        '
        Me.lblCrossfade.BackColor = System.Drawing.Color.Transparent
        Me.lblCrossfade.Location = New System.Drawing.Point(26, 134)
        Me.lblCrossfade.Name = "lblCrossfade"
        Me.lblCrossfade.Size = New System.Drawing.Size(167, 22)
        Me.lblCrossfade.TabIndex = 7
        Me.lblCrossfade.Text = "Crossfading between tracks :"
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.Location = New System.Drawing.Point(450, 102)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(23, 13)
        Me.LabelX13.TabIndex = 6
        Me.LabelX13.Text = "500"
        '
        'sldrBuffer
        '
        Me.sldrBuffer.BackColor = System.Drawing.Color.Transparent
        Me.sldrBuffer.Location = New System.Drawing.Point(214, 98)
        Me.sldrBuffer.Maximum = 500
        Me.sldrBuffer.Minimum = 50
        Me.sldrBuffer.Name = "sldrBuffer"
        Me.sldrBuffer.Size = New System.Drawing.Size(218, 26)
        Me.sldrBuffer.TabIndex = 5
        Me.sldrBuffer.Text = "50"
        Me.sldrBuffer.Value = 100
        '
        'cmbSampleRate
        '
        Me.cmbSampleRate.DisplayMember = "Text"
        Me.cmbSampleRate.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSampleRate.FormattingEnabled = True
        Me.cmbSampleRate.ItemHeight = 16
        Me.cmbSampleRate.Items.AddRange(New Object() {Me.itm16Bit, Me.itm32Bit})
        Me.cmbSampleRate.Location = New System.Drawing.Point(215, 61)
        Me.cmbSampleRate.Name = "cmbSampleRate"
        Me.cmbSampleRate.Size = New System.Drawing.Size(248, 22)
        Me.cmbSampleRate.TabIndex = 4
        '
        'itm16Bit
        '
        Me.itm16Bit.Text = "16 Bit"
        '
        'itm32Bit
        '
        Me.itm32Bit.Text = "32 Bit"
        '
        'cmbDevice
        '
        Me.cmbDevice.DisplayMember = "Text"
        Me.cmbDevice.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDevice.FormattingEnabled = True
        Me.cmbDevice.ItemHeight = 16
        Me.cmbDevice.Location = New System.Drawing.Point(215, 26)
        Me.cmbDevice.Name = "cmbDevice"
        Me.cmbDevice.Size = New System.Drawing.Size(248, 22)
        Me.cmbDevice.TabIndex = 3
        '
        'lblBuffer
        '
        Me.lblBuffer.BackColor = System.Drawing.Color.Transparent
        Me.lblBuffer.Location = New System.Drawing.Point(26, 98)
        Me.lblBuffer.Name = "lblBuffer"
        Me.lblBuffer.Size = New System.Drawing.Size(167, 22)
        Me.lblBuffer.TabIndex = 2
        Me.lblBuffer.Text = "Buffer in ms :"
        '
        'lblBitrate
        '
        Me.lblBitrate.BackColor = System.Drawing.Color.Transparent
        Me.lblBitrate.Location = New System.Drawing.Point(26, 61)
        Me.lblBitrate.Name = "lblBitrate"
        Me.lblBitrate.Size = New System.Drawing.Size(167, 22)
        Me.lblBitrate.TabIndex = 1
        Me.lblBitrate.Text = "Bitrate :"
        '
        'lblAudioDevice
        '
        Me.lblAudioDevice.BackColor = System.Drawing.Color.Transparent
        Me.lblAudioDevice.Location = New System.Drawing.Point(26, 26)
        Me.lblAudioDevice.Name = "lblAudioDevice"
        Me.lblAudioDevice.Size = New System.Drawing.Size(167, 22)
        Me.lblAudioDevice.TabIndex = 0
        Me.lblAudioDevice.Text = "Audio Device :"
        '
        'tabAudio
        '
        Me.tabAudio.AttachedControl = Me.TabControlPanel14
        Me.tabAudio.Image = My.Resources.Resources.headphones
        Me.tabAudio.Name = "tabAudio"
        Me.tabAudio.Text = "Audio"
        '
        'RibbonClientPanel2
        '
        Me.RibbonClientPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel2.Controls.Add(Me.btnApply)
        Me.RibbonClientPanel2.Controls.Add(Me.btnSave)
        Me.RibbonClientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonClientPanel2.Name = "RibbonClientPanel2"
        Me.RibbonClientPanel2.Size = New System.Drawing.Size(769, 56)
        '
        '
        '
        Me.RibbonClientPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonClientPanel2.Style.BackColorGradientAngle = 90
        Me.RibbonClientPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonClientPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel2.Style.BorderBottomWidth = 1
        Me.RibbonClientPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonClientPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel2.Style.BorderLeftWidth = 1
        Me.RibbonClientPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel2.Style.BorderRightWidth = 1
        Me.RibbonClientPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RibbonClientPanel2.Style.BorderTopWidth = 1
        Me.RibbonClientPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RibbonClientPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonClientPanel2.TabIndex = 0
        '
        'btnApply
        '
        Me.btnApply.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnApply.Location = New System.Drawing.Point(562, 14)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(95, 31)
        Me.btnApply.TabIndex = 1
        Me.btnApply.Text = "Apply"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSave.Location = New System.Drawing.Point(663, 14)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 31)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        '
        'tabSetting
        '
        Me.tabSetting.AttachedControl = Me.TabControlPanel2
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Text = "Settings"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer7)
        Me.SplitContainer5.Size = New System.Drawing.Size(920, 441)
        Me.SplitContainer5.SplitterDistance = 57
        Me.SplitContainer5.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.TrackBar1)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(920, 57)
        Me.Panel3.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = My.Resources.Resources.mini_red_rev_lastfm
        Me.Button1.Location = New System.Drawing.Point(832, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 41)
        Me.Button1.TabIndex = 8
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(788, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(38, 41)
        Me.Button2.TabIndex = 7
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(224, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 41)
        Me.Label1.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(168, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 41)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(458, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(324, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "::"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar1
        '
        Me.TrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TrackBar1.Location = New System.Drawing.Point(458, 3)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(324, 45)
        Me.TrackBar1.TabIndex = 3
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.media_step_forward
        Me.Button3.Location = New System.Drawing.Point(113, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(48, 51)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.media_pause
        Me.Button4.Location = New System.Drawing.Point(59, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(48, 51)
        Me.Button4.TabIndex = 1
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.media_step_back
        Me.Button5.Location = New System.Drawing.Point(5, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(48, 51)
        Me.Button5.TabIndex = 0
        Me.Button5.UseVisualStyleBackColor = True
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.SplitContainer8)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.SplitContainer10)
        Me.SplitContainer7.Size = New System.Drawing.Size(920, 380)
        Me.SplitContainer7.SplitterDistance = 366
        Me.SplitContainer7.TabIndex = 0
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.SplitContainer9)
        Me.SplitContainer8.Size = New System.Drawing.Size(366, 380)
        Me.SplitContainer8.SplitterDistance = 351
        Me.SplitContainer8.TabIndex = 0
        '
        'SplitContainer9
        '
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer9.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer9.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer9.Name = "SplitContainer9"
        Me.SplitContainer9.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer9.Panel1
        '
        Me.SplitContainer9.Panel1.Controls.Add(Me.ToolStrip2)
        '
        'SplitContainer9.Panel2
        '
        Me.SplitContainer9.Panel2.Controls.Add(Me.TabControl7)
        Me.SplitContainer9.Size = New System.Drawing.Size(366, 351)
        Me.SplitContainer9.SplitterDistance = 32
        Me.SplitContainer9.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator4, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSeparator5, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripSeparator6, Me.ToolStripButton11})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(366, 31)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "tbPlayer"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.folder
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton1.Text = "Directory"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.refresh
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton2.Text = "Refresh Directory"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.data_copy
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton3.Text = "Database"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.file_to_db
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton4.Text = "Add Files"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.folder_to_db
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton5.Text = "Add directory to DB"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.data_refresh
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton6.Text = "Refresh DB"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.data_previous
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton7.Text = "Delete from DB"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = My.Resources.Resources.data_delete
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton8.Text = "Delete Databe content"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = My.Resources.Resources.data_scroll
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton9.Text = "Dynamic Playlist"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = My.Resources.Resources.data_scroll_delete
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton10.Text = "Delete Dynamic Playlist"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = My.Resources.Resources.data_ok
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton11.Text = "Clean Database"
        '
        'TabControl7
        '
        Me.TabControl7.Controls.Add(Me.TabPage2)
        Me.TabControl7.Controls.Add(Me.TabPage3)
        Me.TabControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl7.Location = New System.Drawing.Point(0, 0)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedIndex = 0
        Me.TabControl7.Size = New System.Drawing.Size(366, 315)
        Me.TabControl7.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TreeView1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(358, 289)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Database"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.imgDBTree
        Me.TreeView1.Location = New System.Drawing.Point(3, 3)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(352, 283)
        Me.TreeView1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TreeView2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(358, 289)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Directory"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TreeView2
        '
        Me.TreeView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView2.ImageIndex = 0
        Me.TreeView2.ImageList = Me.imgDir
        Me.TreeView2.Location = New System.Drawing.Point(3, 3)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.SelectedImageIndex = 0
        Me.TreeView2.Size = New System.Drawing.Size(352, 283)
        Me.TreeView2.TabIndex = 2
        '
        'SplitContainer10
        '
        Me.SplitContainer10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer10.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer10.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer10.Name = "SplitContainer10"
        Me.SplitContainer10.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer10.Panel1
        '
        Me.SplitContainer10.Panel1.Controls.Add(Me.ListView1)
        '
        'SplitContainer10.Panel2
        '
        Me.SplitContainer10.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer10.Size = New System.Drawing.Size(550, 380)
        Me.SplitContainer10.SplitterDistance = 175
        Me.SplitContainer10.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(550, 175)
        Me.ListView1.SmallImageList = Me.imgRating
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Play"
        Me.ColumnHeader1.Width = 38
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Track"
        Me.ColumnHeader2.Width = 44
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Artist"
        Me.ColumnHeader3.Width = 142
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Title"
        Me.ColumnHeader4.Width = 134
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Album"
        Me.ColumnHeader5.Width = 141
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Time"
        Me.ColumnHeader6.Width = 51
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Rating"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "File"
        Me.ColumnHeader8.Width = 200
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.Controls.Add(Me.Slider1)
        Me.Panel4.Controls.Add(Me.Slider2)
        Me.Panel4.Controls.Add(Me.TabControl8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(550, 201)
        Me.Panel4.TabIndex = 0
        '
        'Slider1
        '
        Me.Slider1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Slider1.Location = New System.Drawing.Point(490, 3)
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(54, 193)
        Me.Slider1.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.Slider1.TabIndex = 8
        Me.Slider1.Text = "Vol."
        Me.Slider1.Value = 0
        '
        'Slider2
        '
        Me.Slider2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Slider2.Location = New System.Drawing.Point(418, 3)
        Me.Slider2.Name = "Slider2"
        Me.Slider2.Size = New System.Drawing.Size(66, 195)
        Me.Slider2.SliderOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.Slider2.TabIndex = 7
        Me.Slider2.Text = "Bal."
        Me.Slider2.Value = 50
        '
        'TabControl8
        '
        Me.TabControl8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl8.Controls.Add(Me.TabPage4)
        Me.TabControl8.Controls.Add(Me.TabPage5)
        Me.TabControl8.Controls.Add(Me.TabPage6)
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.TabControl8.Controls.Add(Me.TabPage7)
        Me.TabControl8.Location = New System.Drawing.Point(3, 3)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(299, 193)
        Me.TabControl8.TabIndex = 6
        Me.TabPage4.Controls.Add(Me.RichTextBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(291, 167)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Lyrics"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(285, 161)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        Me.TabPage5.Controls.Add(Me.RichTextBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(291, 167)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Artist Info"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox2.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(285, 161)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = ""
        Me.TabPage6.Controls.Add(Me.PictureBox2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(291, 167)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Artist Picture"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(285, 161)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        Me.TabPage7.Controls.Add(Me.PictureBox3)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(291, 167)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Visuals"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(285, 161)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'Player
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.tabForm)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Player"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "germanix"
        Me.cMenu.ResumeLayout(False)
        CType(Me.tabForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabForm.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.SplitContainer11.Panel1.ResumeLayout(False)
        Me.SplitContainer11.Panel2.ResumeLayout(False)
        Me.SplitContainer11.ResumeLayout(False)
        Me.RibbonClientPanel1.ResumeLayout(False)
        CType(Me.pictureBoxSpectrum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fileInfoPIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer12.Panel1.ResumeLayout(False)
        Me.SplitContainer12.Panel2.ResumeLayout(False)
        Me.SplitContainer12.ResumeLayout(False)
        Me.SplitContainer14.Panel1.ResumeLayout(False)
        Me.SplitContainer14.Panel2.ResumeLayout(False)
        Me.SplitContainer14.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPlayerDir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPlayerDir.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.tvDB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        Me.SplitContainer17.Panel1.ResumeLayout(False)
        Me.SplitContainer17.Panel2.ResumeLayout(False)
        Me.SplitContainer17.ResumeLayout(False)
        CType(Me.treeLastFM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer18.Panel1.ResumeLayout(False)
        Me.SplitContainer18.Panel2.ResumeLayout(False)
        Me.SplitContainer18.ResumeLayout(False)
        CType(Me.lfInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.advTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel18.ResumeLayout(False)
        CType(Me.treeItunes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer13.Panel1.ResumeLayout(False)
        Me.SplitContainer13.Panel2.ResumeLayout(False)
        Me.SplitContainer13.ResumeLayout(False)
        CType(Me.tabPlayGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPlayGrid.ResumeLayout(False)
        Me.TabControlPanel23.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.lView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel24.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.tabPeak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPeak.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.SplitContainer15.Panel1.ResumeLayout(False)
        Me.SplitContainer15.Panel2.ResumeLayout(False)
        Me.SplitContainer15.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        Me.RibbonClientPanel5.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.picArtistInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel21.ResumeLayout(False)
        Me.TabControlPanel16.ResumeLayout(False)
        Me.RibbonClientPanel10.ResumeLayout(False)
        CType(Me.tProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel20.ResumeLayout(False)
        Me.SplitContainer16.Panel1.ResumeLayout(False)
        Me.SplitContainer16.Panel2.ResumeLayout(False)
        Me.SplitContainer16.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.RibbonClientPanel3.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.AdvTree2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.tabSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSettings.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.RibbonClientPanel4.ResumeLayout(False)
        CType(Me.picTempCover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel22.ResumeLayout(False)
        Me.RibbonClientPanel11.ResumeLayout(False)
        Me.TabControlPanel15.ResumeLayout(False)
        Me.RibbonClientPanel7.ResumeLayout(False)
        CType(Me.picLastFMUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel17.ResumeLayout(False)
        CType(Me.lvLan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel19.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        Me.RibbonClientPanel8.ResumeLayout(False)
        Me.TabControlPanel13.ResumeLayout(False)
        CType(Me.lvPlugins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel10.ResumeLayout(False)
        Me.RibbonClientPanel6.ResumeLayout(False)
        Me.RibbonClientPanel6.PerformLayout()
        CType(Me.txtRandomPlaylistCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelRatingStyle.ResumeLayout(False)
        Me.panelRatingStyle.PerformLayout()
        Me.TabControlPanel14.ResumeLayout(False)
        Me.RibbonClientPanel9.ResumeLayout(False)
        CType(Me.inpFadeIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inpCrossfading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonClientPanel2.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.SplitContainer9.Panel1.ResumeLayout(False)
        Me.SplitContainer9.Panel1.PerformLayout()
        Me.SplitContainer9.Panel2.ResumeLayout(False)
        Me.SplitContainer9.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl7.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer10.Panel1.ResumeLayout(False)
        Me.SplitContainer10.Panel2.ResumeLayout(False)
        Me.SplitContainer10.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl8.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Because these fields are declared WithEvents, any handler with a Handles clause naming one
    ''' is attached when the field is assigned. Assigning a different object moves those handlers to
    ''' it and detaches them from the old one.
    ''' </summary>
    Public WithEvents tabPlayer As DevComponents.DotNetBar.TabItem
    Public WithEvents tabSetting As DevComponents.DotNetBar.TabItem
    Public WithEvents tabForm As DevComponents.DotNetBar.TabControl
    Public WithEvents cMenu As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' This is a Windows Forms timer, so its Tick event runs on the UI thread and can update these
    ''' controls directly without Invoke.
    ''' </summary>
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents oFile As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Tree nodes and list items refer to images by index or key. Inserting, removing or reordering
    ''' images in these lists shifts the indices and changes which picture is shown.
    ''' </summary>
    Public WithEvents imgDBTree As System.Windows.Forms.ImageList
    Public WithEvents mMenuRate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mBtnRateBad As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mBtnRateOK As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mBtnRateExcellent As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents oFolder As System.Windows.Forms.FolderBrowserDialog
    Public WithEvents imgRating As System.Windows.Forms.ImageList
    Public WithEvents imgDir As System.Windows.Forms.ImageList
    Public WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSelectNone As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMood As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuWild As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuQuickly As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCheerful As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRelaxed As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuGloomy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAsleeping As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents SplitContainer11 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar keeps Value within Minimum to Maximum. Assigning a value outside that range throws
    ''' ArgumentOutOfRangeException, so clamp any computed value first.
    ''' </summary>
    Public WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Public WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Button4 As System.Windows.Forms.Button
    Public WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer9 As System.Windows.Forms.SplitContainer
    Public WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Public WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Public WithEvents TabControl7 As System.Windows.Forms.TabControl
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TreeView1 As System.Windows.Forms.TreeView
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents TreeView2 As System.Windows.Forms.TreeView
    Public WithEvents SplitContainer10 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Each item's SubItems are matched to columns by position. The order in which these headers
    ''' are added to Columns decides which value appears under which header.
    ''' </summary>
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
#End Region



#Region " Windows Form Designer generated code "

#End Region


    Public WithEvents __tabLastFM As DevComponents.DotNetBar.TabItem
    Public WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtLastFMGroup As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtIT_Port As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtIT_Host As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Public WithEvents chkUseITunesRemote As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents txtLyrics As System.Windows.Forms.RichTextBox
    Public WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Public WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents btnFileFilter As DevComponents.DotNetBar.ButtonX
    Public WithEvents txtTrackFilter As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lView As DevComponents.AdvTree.AdvTree
    Public WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Public WithEvents colRating As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colTrack As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colArtist As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colTitle As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colAlbum As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colTime As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colPlayCount As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colFile As DevComponents.AdvTree.ColumnHeader
    Public WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle

#Region "- Private vars -"
    Private Shared API_KEY As MD5Hash = New MD5Hash("YOUR_LASTFM_API_KEY", True)
    Private Shared API_SECRET As MD5Hash = New MD5Hash("YOUR_LASTFM_API_SECRET", True)
    ''' <summary>
    ''' Shared fields are initialized only once per AppDomain, so the stored session key is read a
    ''' single time. A key saved to settings later is not seen by InitLastFM2 until the application
    ''' restarts.
    ''' </summary>
    Private Shared SESSION_KEY As MD5Hash = New MD5Hash(My.MySettings.Default.lf_sessionKey, True)
    Private Shared m_baseHost As Uri = New Uri("http://ws.audioscrobbler.com")
    Private Shared m_basePath As String = "/2.0"
    Private Shared m_langCode As String = "en"
    Private Shared m_apiKey As MD5Hash = Nothing
    Private Shared m_secret As MD5Hash = Nothing
    Private Shared m_timeout As Integer = 20000
    Private Shared m_authData As AuthData = New AuthData(m_apiKey, m_secret, Nothing)
#End Region
#Region "- Public Functions -"
    ''' <summary>
    ''' Replaces LastFmLib's global AuthData, so every later LastFmLib call in the process uses
    ''' these credentials. Calling it again discards any previous AuthData together with its
    ''' session.
    ''' </summary>
    Public Sub InitLastFM2()
        LastFmLib.API20.Settings.AuthData = New AuthData(API_KEY, API_SECRET, Nothing)
        ' The AuthData built on the line above has no session object yet. The session must be
        ' created before its key is set on the next line, or that assignment would dereference
        ' Nothing.
        LastFmLib.API20.Settings.AuthData.Session = New LastFmLib.API20.Types.Session
        LastFmLib.API20.Settings.AuthData.Session.SessionKey = SESSION_KEY
    End Sub
#End Region


    ''------------------------------------------
    ''Last.FM
#Region " Last.FM "
    ''' <summary>
    ''' The message box holds this handler until the user has granted access in the browser, so the
    ''' session request runs after the grant.
    ''' </summary>
    Private Sub btnLastFMAllowAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFMAllowAccess.Click
        LastFmLib.API20.Settings.AuthData.AskUserToGrantPermissions()
        Dim mResult As DialogResult
        mResult = MsgBox("Wair for Browser close ....", MsgBoxStyle.OkOnly, "Wait")

        Dim f As New LastFmLib.API20.Auth.AuthGetSession(LastFmLib.API20.Settings.AuthData.Token)
        f.RequestMode = LastFmLib.API20.ModEnums.RequestMode.SYNC
        f.Start()

        If f.Succeeded Then
            LastFmLib.API20.Settings.AuthData.Session = f.Result
        Else
            ' On failure the stored key and the current session are left unchanged.
            Exit Sub
        End If
        ' Persisted as text so the session can be rebuilt at the next start.
        My.Settings.lf_sessionKey = f.Result.SessionKey.ToString()
        My.Settings.Save()
        ' The session is rebuilt from the saved text, the same way a stored key is loaded.
        LastFmLib.API20.Settings.AuthData.Session = New LastFmLib.API20.Types.Session()
        LastFmLib.API20.Settings.AuthData.Session.SessionKey = New LastFmLib.MD5Hash(My.Settings.lf_sessionKey, True)
    End Sub
#End Region

#Region "Translator"
    Dim lstTrans As New List(Of String)
    Private Sub lvLan_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lvLan.NodeDoubleClick
        If lvLan.SelectedNodes.Count > 0 Then
            My.Settings.Language = lvLan.SelectedNodes(0).Text
            LoadLan(My.Settings.Language)
            My.Settings.Save()
        End If
    End Sub

    Public Sub LoadLan(ByVal strLan As String)
        Dim i As Integer
        Dim strRead As String
        Dim strLanPath As String = ""
        Dim controlName As String = ""
        Dim controlText As String = ""
        Dim strValue() As String

        ' The path comes from My.Settings.Language, not from strLan, so callers set the setting
        ' first.
        strLanPath = My.Application.Info.DirectoryPath & "\Language\" & "player_" & My.Settings.Language & ".plng"

        strRead = ""

        Dim file As New System.IO.StreamReader(strLanPath, System.Text.Encoding.UTF8)
        'first 5 rows = Info
        For i = 1 To 5
            strRead = file.ReadLine()
        Next

        ' The lines up to "[Dialogs]" are matched to controls by name. If the marker is missing,
        ' this loop consumes the whole file and lstTrans stays empty.
        While Not file.EndOfStream
            strValue = New String() {}

            strRead = file.ReadLine()
            ' The marker line itself is consumed here and never split.
            If ((InStr(strRead, "[Dialogs]", vbTextCompare)) <> 0) Then
                Exit While
            End If

            ' Only the text between the first and second "=" is used. "btnPlay=Play=Go" sets
            ' "Play".
            strValue = strRead.Split("="c)
            controlName = strValue(0)
            controlText = strValue(1)

            Try
                ' An entry whose control or item fails is skipped, so the rest of the file still
                ' applies.
                Call ScanControls(Me, controlName, controlText)

            Catch ex As Exception
            End Try
        End While

        ' Cleared so the indexes start at 0 again on every load.
        lstTrans.Clear()

        While Not file.EndOfStream
            Dim trVal() As String = New String() {}
            strRead = file.ReadLine()
            trVal = strRead.Split("="c)

            ' Dialog texts are positional: the 13th line after the marker becomes index 12.
            lstTrans.Add(trVal(1))
        End While

        file.Close()

        ' Indexes 12 to 20 require at least 21 lines after "[Dialogs]"; fewer throw here, after
        ' the control texts have already been changed.
        Me.mMenuRate.Text = lstTrans(12)
        Me.mnuSelectAll.Text = lstTrans(13)
        Me.mnuSelectNone.Text = lstTrans(14)
        Me.mnuMood.Text = lstTrans(15)

        Me.mBtnRateBad.Text = lstTrans(16)
        Me.mBtnRatePoor.Text = lstTrans(17)
        Me.mBtnRateOK.Text = lstTrans(18)
        Me.mBtnRateGood.Text = lstTrans(19)
        Me.mBtnRateExcellent.Text = lstTrans(20)
    End Sub

    Sub ScanControls(ByVal Container As System.Windows.Forms.Control, ByVal mName As String, ByVal mText As String)
        Dim ctrl As System.Windows.Forms.Control

        ' Every control and nested item whose Name equals mName gets the text, so names must be
        ' unique across the form.
        For Each ctrl In Container.Controls
            If ctrl.GetType.ToString = "DevComponents.DotNetBar.TabControl" Then
                Call TabItemSet(ctrl, mName, mText)
            End If
            If ctrl.Name = mName Then
                ctrl.Text = mText
            End If
            If ctrl.GetType.ToString = "DevComponents.AdvTree.AdvTree" Then
                Call AdvItemSet(ctrl, mName, mText)
            End If
            If ctrl.GetType.ToString = "DevComponents.DotNetBar.Bar" Then
                Call BarItemSet(ctrl, mName, mText)
            End If

            If ctrl.GetType.ToString = "Windows.Forms.ContextMenuStrip" Then
                Call ContextSet(ctrl, mName, mText)
            End If
            ' Recursion reaches controls inside panels and tabs. Each file entry walks the whole
            ' tree again.
            If ctrl.HasChildren = True Then
                ScanControls(ctrl, mName, mText)
            End If
        Next ctrl
    End Sub

    Sub ContextSet(ByVal mControl As ContextMenuStrip, ByVal mName As String, ByVal mText As String)
        Dim mnu As ToolStripMenuItem

        ' Only one level of submenus is visited, since ContextMenuSet does not recurse.
        For Each mnu In mControl.Items
            If mnu.Name = mName Then
                mnu.Text = mText
            End If
            If mnu.HasDropDownItems = True Then
                ContextMenuSet(mnu, mName, mText)
            End If
        Next
    End Sub

    Sub ContextMenuSet(ByVal mControl As ToolStripMenuItem, ByVal mName As String, ByVal mText As String)
        Dim mnu As ToolStripMenuItem

        For Each mnu In mControl.DropDownItems
            If mnu.Name = mName Then
                mnu.Text = mText
            End If
        Next
    End Sub

    Sub BarItemSet(ByVal mControl As DevComponents.DotNetBar.Bar, ByVal mName As String, ByVal mText As String)
        Dim btn As DevComponents.DotNetBar.ButtonItem
        For Each btn In mControl.Items
            If btn.Name = mName Then
                btn.Text = mText
                ' Bar buttons show the same text as their tooltip.
                btn.Tooltip = mText
            End If
        Next
    End Sub

    Sub AdvItemSet(ByVal mControl As DevComponents.AdvTree.AdvTree, ByVal mName As String, ByVal mText As String)
        Dim col As DevComponents.AdvTree.ColumnHeader
        Dim nod As DevComponents.AdvTree.Node

        For Each col In mControl.Columns
            If col.Name = mName Then
                col.Text = mText
            End If
        Next

        ' Only top-level nodes are matched, not child nodes.
        For Each nod In mControl.Nodes
            If nod.Name = mName Then
                nod.Text = mText
            End If
        Next
    End Sub

    Sub TabItemSet(ByVal mControl As DevComponents.DotNetBar.TabControl, ByVal mName As String, ByVal mText As String)
        Dim tItem As DevComponents.DotNetBar.TabItem
        For Each tItem In mControl.Tabs
            If tItem.Name = mName Then
                tItem.Text = mText
            End If
        Next
    End Sub

    Sub LoadLanToSettings()
        Dim fName As String
        Dim nod As DevComponents.AdvTree.Node
        Dim strName As String
        Dim strVer As String
        Dim strDate As String

        For Each fName In System.IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\Language\")
            ' A node is created for every file, but only .plng files are added to the list.
            nod = New DevComponents.AdvTree.Node
            Dim strLan As String

            strDate = ""
            strName = ""
            strVer = ""
            strLan = ""

            ' The name is lowercased and searched case-insensitively, so any file containing
            ' ".plng" anywhere is listed.
            If ((InStr(LCase(fName), ".plng", vbTextCompare)) > 0) Then
                Dim lFile As New System.IO.FileInfo(fName)
                ' "player_English.plng" becomes "english". That lowercased text is what a
                ' double-click saves as the language.
                strLan = Replace(LCase(lFile.Name), "player_", "", 1, -1, vbBinaryCompare)
                strLan = Replace(strLan, ".plng", "", 1, -1, vbBinaryCompare)
                nod.Text = strLan
                Try
                    ' A missing or unreadable flag image leaves the node without an icon.
                    nod.Image = System.Drawing.Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Language", strLan & ".png"))
                Catch ex As Exception
                End Try

                Dim LanReader As String
                LanReader = ""

                Dim lReader As New System.IO.StreamReader(fName, System.Text.Encoding.UTF8)
                LanReader = lReader.ReadLine()
                LanReader = lReader.ReadLine()
                Dim arrAuth() As String = LanReader.Split("="c)
                strName = arrAuth(1)
                LanReader = lReader.ReadLine()
                Dim arrVer() As String = LanReader.Split("="c)
                strVer = arrVer(1)
                LanReader = lReader.ReadLine()
                Dim arrDate() As String = LanReader.Split("="c)
                strDate = arrDate(1)

                nod.Cells.Add(New DevComponents.AdvTree.Cell(strName))
                nod.Cells.Add(New DevComponents.AdvTree.Cell(strVer))
                nod.Cells.Add(New DevComponents.AdvTree.Cell(strDate))
                Me.lvLan.Nodes.Add(nod)

            End If
        Next
    End Sub
#End Region

    Private Sub _plm1_Notification(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A level outside the progress bar range throws. The Catch leaves the meters at their
            ' last values.
            progressBarPeak1Left.Value = _plm1.LevelL
            progressBarPeak1Right.Value = _plm1.LevelR

            labelLevel1.Text = String.Format("RMS: {0:#00.0} dB    AVG: {1:#00.0} dB    Peak: {2:#00.0} dB", _plm1.RMS_dBV, _plm1.AVG_dBV, Math.Max(_plm1.PeakHoldLevelL_dBV, _plm1.PeakHoldLevelR_dBV))
        Catch
        End Try
    End Sub

    Private Sub _plm2_Notification(ByVal sender As Object, ByVal e As EventArgs)
        Try
            progressBarPeak2Left.Value = _plm2.LevelL
            progressBarPeak2Right.Value = _plm2.LevelR

            labelLevel2.Text = String.Format("RMS: {0:#00.0} dB    AVG: {1:#00.0} dB    Peak: {2:#00.0} dB", _plm2.RMS_dBV, _plm2.AVG_dBV, Math.Max(_plm2.PeakHoldLevelL_dBV, _plm2.PeakHoldLevelR_dBV))

            ' The louder channel of _plm2 minus the louder channel of _plm1. For example, 20000 −
            ' 15000 = 5000. A value outside the trackbar range throws and is swallowed.
            Dim _effect As Integer = Math.Max(_plm2.LevelL, _plm2.LevelR) - Math.Max(_plm1.LevelL, _plm1.LevelR)
            Me.trackBarEffect.Value = _effect
        Catch ex As Exception
        End Try
    End Sub

    Private Sub checkBoxLevel1Bypass_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs)
        If Not _plm1 Is Nothing Then
            ' Checked means the meter is active, so bypass is the inverse.
            _plm1.SetBypass(Not checkBoxLevel1Bypass.Checked)
        End If
    End Sub

    Private Sub checkBoxLevel2Bypass_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs)
        If Not _plm2 Is Nothing Then
            _plm2.SetBypass(Not checkBoxLevel2Bypass.Checked)
        End If
    End Sub

#Region "Waveform Display Part"
    'Wave Form
    Private Sub GetWaveForm()

        WF = New WaveForm(_fileName, New WAVEFORMPROC(AddressOf MyWaveFormCallback), Me)
        ' 5 ms per frame gives 200 frames per second of audio.
        WF.FrameResolution = 0.005F
        ' At 5 ms per frame, 4000 frames means a redraw every 20 seconds of rendered audio.
        WF.CallbackFrequency = 4000
        WF.ColorBackground = SystemColors.Control
        WF.ColorLeft = Color.Gainsboro
        WF.ColorLeftEnvelope = Color.Gray
        WF.ColorRight = Color.LightGray
        WF.ColorRightEnvelope = Color.DimGray
        WF.ColorMarker = Color.DarkBlue
        WF.DrawWaveForm = WaveForm.WAVEFORMDRAWTYPE.Stereo
        WF.DrawMarker = WaveForm.MARKERDRAWTYPE.Line Or WaveForm.MARKERDRAWTYPE.Name
        WF.RenderStart(True, Un4seen.Bass.BASSFlag.BASS_DEFAULT)

        ' we are creating our display while our wave is being created
        ' therefore we set a SyncProc so that we get notified when
        ' the channel reaches a certain position
        ' in our case, each time the position reaches a new 'LastPosition' 
        ' we update the cursor positon
        WF.SyncPlayback(_stream)
    End Sub

    ' this gets called for each processed block of the wave
    Private Sub MyWaveFormCallback(ByVal framesDone As Integer, ByVal framesTotal As Integer, ByVal elapsedTime As TimeSpan, ByVal finished As Boolean)
        ' Each callback redraws the whole bitmap, so the partly rendered wave shows while
        ' rendering continues.
        DrawWave()
    End Sub

    Private Sub pictureBox1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Resize
        DrawWave()
    End Sub

    Private Sub DrawWave()
        If Not WF Is Nothing Then
            ' When unzoomed, both bounds are -1.
            PictureBox10.BackgroundImage = WF.CreateBitmap(PictureBox10.Width, PictureBox10.Height, _zoomStart, _zoomEnd, True)
        Else
            PictureBox10.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub DrawWavePosition(ByVal pos As Long, ByVal len As Long)
        ' A zero length would make the scale zero and the x division fail, so the overlay is
        ' cleared instead.
        If len = 0 OrElse pos < 0 Then
            PictureBox10.Image = Nothing
            Exit Sub
        End If

        Dim bm As Bitmap = Nothing
        Dim g As Graphics = Nothing
        Dim p As Pen = Nothing

        Dim scale As Double = 0
        Try
            If _zoomed Then
                ' When zoomed, the length becomes the byte span of the visible window, and
                ' positions are measured from its first byte.
                len = WF.Frame2Bytes(_zoomEnd) - _zoomStartBytes

                Dim margin As Integer = 1
                ' Within one frame of the right edge, the window pages forward so it starts one
                ' frame before the play position and keeps its width.
                If pos > _zoomStartBytes + len - (margin * WF.Wave.bpf) Then
                    _zoomStart = WF.Position2Frames(pos - (margin * WF.Wave.bpf))
                    _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
                    _zoomEnd = _zoomStart + WF.Position2Frames(_zoomDistance) - 1
                    ' Past the end of the wave the window is pinned to the last frame and shifted
                    ' left to keep its width, with the start floored at 0 for tracks shorter than
                    ' the window.
                    If _zoomEnd >= WF.Wave.data.Length Then
                        _zoomEnd = WF.Wave.data.Length - 1
                        _zoomStart = _zoomEnd - WF.Position2Frames(_zoomDistance) + 1
                        If _zoomStart < 0 Then
                            _zoomStart = 0
                        End If
                        _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
                        len = WF.Frame2Bytes(_zoomEnd) - _zoomStartBytes
                    End If
                    DrawWave()
                End If

                pos -= _zoomStartBytes
                ' Bytes per pixel. For example, a 1,764,000-byte window in an 882-pixel box gives
                ' 2000, so a position of 441,000 bytes lands at x = 220.
                scale = CDbl(len) / CDbl(PictureBox10.Width)
            Else
                scale = CDbl(len) / CDbl(PictureBox10.Width)
            End If

            ' correct latency
            pos -= _deviceLatencyBytes

            ' create red pen
            p = New Pen(Color.Red)

            ' create bitmap
            bm = New Bitmap(PictureBox10.Width, PictureBox10.Height)

            ' get graphics and fill background
            g = Graphics.FromImage(bm)
            g.Clear(Color.White)

            ' draw position
            Dim x As Integer = CInt((pos / scale))
            g.DrawLine(p, x, 0, x, PictureBox10.Height - 1)

            ' make white/transparent
            bm.MakeTransparent(Color.White)
        Catch
            ' some errors can occur during resizing the form ...
            bm = Nothing
        Finally
            If Not p Is Nothing Then
                p.Dispose()
            End If
            If Not g Is Nothing Then
                g.Dispose()
            End If
        End Try

        ' assign the mark image
        PictureBox10.Image = bm
    End Sub

#Region "WaveForm Mouse Events"
  

    Private Sub buttonZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonZoom.Click
        If WF Is Nothing Then
            Return
        End If

        If _zoomed Then
            _zoomStart = -1
            _zoomStartBytes = -1
            _zoomEnd = -1
            ' Position2Frames reads this Single as seconds, so turning zoom off restores a
            ' 5-second window.
            _zoomDistance = 5
        Else
            ' The zoom window opens at the current playback position.
            Dim pos As Long = Un4seen.Bass.Bass.BASS_ChannelGetPosition(_stream)
            _zoomStart = WF.Position2Frames(pos)
            _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
            _zoomEnd = _zoomStart + WF.Position2Frames(_zoomDistance) - 1
            If _zoomEnd >= WF.Wave.data.Length Then
                _zoomEnd = WF.Wave.data.Length - 1
                _zoomStart = _zoomEnd - WF.Position2Frames(_zoomDistance) + 1
                _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
            End If
        End If
        _zoomed = Not _zoomed
        DrawWave()
    End Sub

    Private Sub pictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseDown
        If WF Is Nothing Then
            Return
        End If
        ' start marker by left click and vice versa
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' The byte position is computed against the current zoom window, so clicks map
            ' correctly while zoomed.
            Dim pos As Long = WF.GetBytePositionFromX(e.X, PictureBox10.Width, _zoomStart, _zoomEnd)
            WF.AddMarker("START", pos)

            ' A left click also seeks playback to the new START.
            Un4seen.Bass.Bass.BASS_ChannelSetPosition(_stream, pos)

            ' BUGFIX: STREAM A-B REPEAT Sync
            Dim pos2 As Object = WF.Wave.marker("END")
            If pos2 IsNot Nothing Then
                ' An END marker left of the new START is dropped, so the pair stays ordered.
                If (CLng(pos2) < pos) Then
                    WF.RemoveMarker("END")
                End If
            End If
            ' redraw
            DrawWave()

        ElseIf e.Button = System.Windows.Forms.MouseButtons.Right Then
            Dim pos As Long = WF.GetBytePositionFromX(e.X, PictureBox10.Width, _zoomStart, _zoomEnd)
            WF.AddMarker("END", pos)

            ' BUGFIX: STREAM A-B REPEAT Sync
            Un4seen.Bass.Bass.BASS_ChannelRemoveSync(_stream, _syncer)
            ' When playback reaches END, _sync runs, and SetPosition jumps back to START.
            _syncer = Un4seen.Bass.Bass.BASS_ChannelSetSync(_stream, BASSSync.BASS_SYNC_POS, pos, _sync, IntPtr.Zero)

            ' BUGFIX: STREAM A-B REPEAT Sync
            Dim pos1 As Object = WF.Wave.marker("START")
            If pos1 IsNot Nothing Then
                ' A START marker right of the new END is dropped, so the pair stays ordered.
                If CLng(pos1) > pos Then
                    WF.RemoveMarker("START")
                End If
            End If
            ' redraw
            DrawWave()
        End If
    End Sub

#End Region

    Private Sub SetPosition(ByVal handle As Integer, ByVal channel As Integer, ByVal data As Integer, ByVal user As IntPtr)
        Dim pos As Object = WF.Wave.marker("START")
        If pos IsNot Nothing Then
            ' With no START marker the loop restarts from byte 0.
            Un4seen.Bass.Bass.BASS_ChannelSetPosition(_stream, CLng(pos))
            If _zoomed Then
                ' One frame before START, so the start marker is visible at the window's left
                ' edge.
                _zoomStart = WF.Position2Frames(CLng(pos)) - 1
                ' don't use decimals
                _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
                Dim pos2 As Object = WF.Wave.marker("END")
                If pos2 IsNot Nothing Then
                    _zoomEnd = WF.Position2Frames(CLng(pos2)) + _resume
                    _zoomDistance = WF.Frame2Bytes(_zoomEnd) - WF.Frame2Bytes(_zoomStart)
                End If
                DrawWave()
            End If
        Else
            Un4seen.Bass.Bass.BASS_ChannelSetPosition(_stream, 0)
        End If
    End Sub


#End Region


#Region "Un4Seen.net FX-Panel"
    ' gain
    Private WithEvents _gain As DSP_Gain

#Region "Gain"
    Private Sub buttonSetGain_Click(ByVal sender As [Object], ByVal e As EventArgs) Handles buttonSetGain.Click
        If _gain IsNot Nothing Then
            Try

                Dim db As Double = Double.Parse(textBoxGainDBValue.Text)
                ' 0 dB bypasses the gain instead of processing at unity.
                If db = 0.0 Then
                    _gain.SetBypass(True)
                Else
                    _gain.SetBypass(False)
                    _gain.Gain_dBV = db
                End If
                ' Adjust trackbar
                trackBarGain.Value = CInt(db * 1000)

            Catch
            End Try
        End If
    End Sub

    Private Sub trackBarGain_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarGain.ValueChanged
        If _gain IsNot Nothing Then
            textBoxGainDBValue.Text = Convert.ToString(trackBarGain.Value / 1000.0)
        End If
    End Sub
#End Region

    Private Sub checkBoxGainDither_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxGainDither.CheckedChanging
        If _gain IsNot Nothing Then
            _gain.UseDithering = checkBoxGainDither.Checked
        End If
        If _stereoEnh IsNot Nothing Then
            _stereoEnh.UseDithering = checkBoxGainDither.Checked
        End If
    End Sub

    Private Sub checkBoxDAmp_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxDAmp.CheckValueChanged
        If _stream = 0 Then
            Return
        End If
        If checkBoxDAmp.Checked Then
            ' Priority 3 is above the compressor's 2, so damping runs before compression.
            _dampFX = Bass.BASS_ChannelSetFX(_stream, BASSFXType.BASS_FX_BFX_DAMP, _dampPrio)
            Bass.BASS_FXSetParameters(_dampFX, _damp)
        Else
            Bass.BASS_ChannelRemoveFX(_stream, _dampFX)
            ' A zero handle marks the effect as removed.
            _dampFX = 0
        End If
    End Sub

    Private Sub checkBoxCompressor_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxCompressor.CheckValueChanged
        If _stream = 0 Then
            Return
        End If
        If checkBoxCompressor.Checked Then
            _compFX = Bass.BASS_ChannelSetFX(_stream, BASSFXType.BASS_FX_DX8_COMPRESSOR, _compPrio)
            Bass.BASS_FXSetParameters(_compFX, _comp)
        Else
            Bass.BASS_ChannelRemoveFX(_stream, _compFX)
            _compFX = 0
        End If
    End Sub

    Private Sub trackBarCompressor_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarCompressor.ValueChanged
        If _stream = 0 Then
            Return
        End If
        ' The trackbar is in tenths of a dB: −200 is −20.0 dB.
        _comp.fThreshold = CSng(trackBarCompressor.Value / 10)
        ' With the compressor off, _compFX is 0 and this call does nothing. The threshold stays in
        ' _comp and is applied when the effect is re-enabled.
        Bass.BASS_FXSetParameters(_compFX, _comp)
        labelCompThreshold.Text = String.Format("Threshold: {0:#0.0} dB", CDbl(trackBarCompressor.Value) / 10)
    End Sub

    Private Sub checkBoxStereoEnhancer_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxStereoEnhancer.CheckValueChanged
        If _stereoEnh IsNot Nothing Then
            _stereoEnh.SetBypass(Not checkBoxStereoEnhancer.Checked)
        End If
    End Sub

    Private Sub trackBarStereoEnhancerWide_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarStereoEnhancerWide.ValueChanged
        If _stereoEnh IsNot Nothing Then
            ' Trackbar hundredths: 150 gives a coefficient of 1.5.
            _stereoEnh.WideCoeff = CDbl(trackBarStereoEnhancerWide.Value) / 100.0
        End If
        labelStereoEnhancer.Text = String.Format("Wide: {0:#0.00}, {1:#0.00}", CDbl(trackBarStereoEnhancerWide.Value) / 100.0, CDbl(trackBarStereoEnhancerWetDry.Value) / 100.0)
    End Sub

    Private Sub trackBarStereoEnhancerWetDry_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarStereoEnhancerWetDry.ValueChanged
        If _stereoEnh IsNot Nothing Then
            _stereoEnh.WetDry = CDbl(trackBarStereoEnhancerWetDry.Value) / 100.0
        End If
        labelStereoEnhancer.Text = String.Format("Wide: {0:#0.00} / {1:#0.00}", CDbl(trackBarStereoEnhancerWide.Value) / 100.0, CDbl(trackBarStereoEnhancerWetDry.Value) / 100.0)
    End Sub

    Private Sub checkBoxMono_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxMono.CheckValueChanged
        If _stream = 0 Then
            Return
        End If


        ' IsAssigned makes sure that the processing is only attached once (responds quicker)
        If _mono.IsAssigned Then
            _mono.Stop()
        Else
            _mono.ChannelHandle = _stream
            _mono.DSPPriority = 0 ' let the proc receive data before anyone else "messes" with it
            _mono.UseDithering = True
            _mono.Invert = checkBoxMonoInvert.Checked
            _mono.Start()
        End If

    End Sub

    Private Sub checkBoxMonoInvert_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxMonoInvert.Validated
        If _mono IsNot Nothing Then
            _mono.Invert = checkBoxMonoInvert.Checked
        End If
    End Sub
    Private Sub checkBoxIIRDelay_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxIIRDelay.CheckValueChanged
        If _delay IsNot Nothing Then
            _delay.SetBypass(Not checkBoxIIRDelay.Checked)
        End If
    End Sub

    Private Sub trackBarIIRDelay_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarIIRDelay.ValueChanged
        If _delay IsNot Nothing Then
            ' Delay is in samples, not milliseconds.
            _delay.Delay = trackBarIIRDelay.Value
        End If
        labelIIRDelay.Text = String.Format("Delay: {0} samples", trackBarIIRDelay.Value)
    End Sub

    Private Sub trackBarIIRDelayWetDry_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarIIRDelayWet.ValueChanged
        If _delay IsNot Nothing Then
            _delay.WetDry = CDbl(trackBarIIRDelayWet.Value) / 100.0
        End If
    End Sub


    Private Sub trackBarIIRDelayFeedback_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarIIRDelayFeedback.ValueChanged
        If _delay IsNot Nothing Then
            _delay.Feedback = CDbl(trackBarIIRDelayFeedback.Value) / 100.0
        End If
    End Sub

    Private Sub checkBoxSoftSat_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxSoftSat.CheckValueChanged
        If _softSat IsNot Nothing Then
            _softSat.SetBypass(Not checkBoxSoftSat.Checked)
        End If
    End Sub

    Private Sub trackBarSoftSat_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarSoftSat.ValueChanged
        If _softSat IsNot Nothing Then
            _softSat.Factor = CDbl(trackBarSoftSat.Value) / 100.0
        End If
    End Sub

    Private Sub trackBarSoftSatDepth_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarSoftSatDepth.ValueChanged
        If _softSat IsNot Nothing Then
            _softSat.Depth = CDbl(trackBarSoftSatDepth.Value) / 100.0
        End If
    End Sub


#End Region


    'Sonstige
    Private lTimer As Int32 = 0
    Private nTimer As Int32 = 0

    Private mFCounter As Long = 0
 

    Dim oStream As Boolean = False
    ''Start with all my Plays and Variables at the end ...

#Region "BASS Part"
    ' handle for sound stream
    Private _stream As Integer = 0
    ' name of file for stream
    Private _fileName As [String] = [String].Empty

    Private _tickCounter As Integer = 0
    ' visualization object
    Private _visModified As New Visuals()
        ' visualization modes
    Private _fullSpectrum As Boolean = True

    ' A-B repeat sync
    ''' <summary>
    ''' Handle of the current END sync, or 0 when none is set.
    ''' </summary>
    Private _syncer As Integer = 0

    ' effects
    ' 3rd party libs DAmp and Compressor
    Private _damp As New Un4seen.Bass.AddOn.Fx.BASS_BFX_DAMP()
    Private _comp As New Un4seen.Bass.BASS_DX8_COMPRESSOR()

    ' as the FX-style effects are applied to a single channel,
    ' their priorities are very important.
    Private _dampPrio As Integer = 3
    Private _compPrio As Integer = 2

    Private _deviceLatencyMS As Integer = 0
    ''' <summary>
    ''' Subtracted from play positions before the cursor is drawn.
    ''' </summary>
    Private _deviceLatencyBytes As Integer = 0
    Private _updateInterval As Integer = 50

    'Wave Form
    Private _zoomed As Boolean = False
    ''' <summary>
    ''' −1 for the zoom bounds means no zoom window.
    ''' </summary>
    Private _zoomStart As Integer = -1
    Private _zoomStartBytes As Long = -1
    Private _zoomEnd As Integer = -1
    Private _zoomDistance As Single = 5

    ' fx handles
    Private _dampFX As Integer = 0
    Private _compFX As Integer = 0

    'LastFm
    Dim dlStart As Boolean = False

    'Darkroom Samples
    Private _info As BASS_INFO = Bass.BASS_GetInfo()


    'IPC Client/Server
    Friend WithEvents DealFrameWith As Panel
    Friend WithEvents clientList As ListView
    Private ds As DataSet
    Private strFileName As String

    Private clientsConnected As ListView.ListViewItemCollection
    Private listener As TcpListener
    Dim connected As Boolean = False

    Dim port As Integer = 9166
    Dim PerformCancel As Boolean

    Dim thrExplore As Thread 'exploring thread
    Dim thrListen As Thread


#End Region

#Region "Cursor and stop Button"
    'Cursors
    Dim __wait As Cursor = Cursors.WaitCursor
    Dim __def As Cursor = Cursors.Default

    'Zum Stoppen
    'Seek
    Dim flgCancel As Boolean = False
    Dim flgSeek As Boolean = False
    Dim flgStop As Boolean = False

#End Region

    'Some Info
    Private FileInfoString As String = ""

    Private Sub Player_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The channel is stopped before BASS_Free releases the device and its streams.
        Bass.BASS_Stop()
        Bass.BASS_Free()
        ' remove update timer..
        RemoveHandler _updateTimer.Tick, AddressOf timerUpdate_Tick
        ' if local file play with itunes, close iTunes
        iTunesExit()
    End Sub

    Private Sub timerUpdate_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim total As Long
        Dim pos As Long
        Dim currentSlider As Integer
        Dim ss As Double
        Dim sl As Double
        Dim et As Double
        Dim rt As Double
        Dim eml As Double
        Dim sll As Double
        Dim pt As System.Threading.Thread
        Dim nt As System.Threading.Thread
        'check if the stream is playing
        If Bass.BASS_ChannelIsActive(_stream) = BASSActive.BASS_ACTIVE_STOPPED Then
            StopPlayer()
            PlayNext()
            Exit Sub
        End If
        ' increase tick counter, for auto peak level reset
        _tickCounter += 1

        ' get relative playing position
        pos = Bass.BASS_ChannelGetPosition(_stream) ' position in bytes
        total = Bass.BASS_ChannelGetLength(_stream) ' length in bytes

        ' The counter goes back to 0 here, so it cycles 1..20 and the peak hold is reset once
        ' every 20 ticks.
        If _tickCounter = 20 Then
            ' reset peak levels every second
            _tickCounter = 0
            If Not (_plm1 Is Nothing) Then _plm1.ResetPeakHold()
            If Not (_plm2 Is Nothing) Then _plm2.ResetPeakHold()
        End If

        ' calculate remaining
        If _tickCounter Mod 5 = 0 Then
            eml = Bass.BASS_ChannelBytes2Seconds(_stream, total)
            sll = Bass.BASS_ChannelBytes2Seconds(_stream, pos)
            rt = eml - sll
        End If

        ' show wave position
        If Not oStream Then DrawWavePosition(pos, total)

        ' update fft spectrum
        If _fullSpectrum Then 'full spectrum or waveform
            pictureBoxSpectrum.Image = _visModified.CreateSpectrumLinePeak( _
               _stream, pictureBoxSpectrum.Width, pictureBoxSpectrum.Height, _
               Color.Wheat, Color.Gold, Color.DarkOrange, Color.Black, _
               2, 1, 1, 13, False, True, False)
        Else
            pictureBoxSpectrum.Image = _visModified.CreateWaveForm( _
                    _stream, pictureBoxSpectrum.Width, pictureBoxSpectrum.Height, _
                    Color.Green, Color.Red, Color.Gray, Color.Linen, _
                    1, True, False, True)
        End If

        ' update all other controls...
        sl = Bass.BASS_ChannelBytes2Seconds(_stream, Bass.BASS_ChannelGetLength(_stream)) ' length in seconds
        ss = Bass.BASS_ChannelBytes2Seconds(_stream, Bass.BASS_ChannelGetPosition(_stream)) ' position in seconds
        et = sl - ss

        Try
            currentSlider = CInt(Bass.BASS_ChannelGetLength(_stream) / 10)
        Catch ex As Exception
        End Try

        ' While flgSeek is set, the slider and time label are left alone so this tick does not
        ' overwrite them.
        If Not flgSeek Then
            ' Any exception from the slider or the time formatting skips the label update for this
            ' tick only.
            Try
                sldrSeek.Maximum = CInt(sl) ' set the range of the track slider
                sldrSeek.Value = CInt(ss) ' and the position

                lblTimer.Text = "Elapsed: " & Utils.FixTimespan(ss, "MMSS") & " Remain: " & Utils.FixTimespan(et, "MMSS") & " Total: " & Utils.FixTimespan(sl, "MMSS")
            Catch ex As Exception
            End Try
        End If


        ' send scobble

        If My.Settings.Scrobble = True And lTimer = 0 And sldrSeek.Maximum > 0 Then
            ' lTimer keeps this to one scrobble per track. The percentage is whole seconds played
            ' over track length; for example, 150 of 240 s gives CInt(62.5) = 62, which must
            ' exceed ScrobblerPercent.
            If CInt(sldrSeek.Value / sldrSeek.Maximum * 100) > My.Settings.ScrobblerPercent Then
                pt = New System.Threading.Thread(AddressOf scrobblerHS)
                pt.Start()
                lTimer = 1
            End If
        End If

        If My.Settings.Scrobble = True And nTimer = 0 And sldrSeek.Maximum > 0 Then
            ' Now-playing is sent once, while the position is still under 1 % of the track; nTimer
            ' blocks repeats.
            If CInt(sldrSeek.Value / sldrSeek.Maximum * 100) < 1 Then
                nt = New System.Threading.Thread(AddressOf scrobblerNowPlaying)
                nt.Start()
                nTimer = 1
            End If
        End If
        GC.Collect()
    End Sub

    Private Sub pictureBoxSpectrum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pictureBoxSpectrum.Click
        ' Each click switches between the spectrum view and the waveform view on the next tick.
        _fullSpectrum = Not _fullSpectrum
    End Sub

#Region "Form Events"
    Private Sub Player_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim w As New transInfo
        w.Text = "Player startup info"
        w.WarningBox1.WarningText = "Load Setting, GUI, Language and Database ..."
        w.Show(Me)
        w.Refresh()

        LoadRootTree()
        LoadLanToSettings()

        InitLastFM2()
        LoadCountryCodes()
        scrobblerGetUserPicture()

        ' BASS_DEVICE_LATENCY makes BASS measure the device latency that GetInfo reports. If init
        ' fails, _deviceLatencyMS keeps its previous value.
        Dim wasOK As Boolean = Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_LATENCY, Me.Handle, Nothing)

        If wasOK Then
            ' get the current device info and the latency needed for it
            _info = Bass.BASS_GetInfo()
            _deviceLatencyMS = _info.latency
        End If

        ' initialize softSaturation and compressor with a preset
        _comp.Preset_Soft()
        _damp.Preset_Medium()

        ' create the timer for for the stream position
        _updateTimer = New BASSTimer(_updateInterval)
        AddHandler _updateTimer.Tick, AddressOf timerUpdate_Tick

        ' the sync to set the stream position to 0
        _sync = New SYNCPROC(AddressOf SetPosition)


        ' spectrum settings
        _visModified.MaxFFT = BASSData.BASS_DATA_FFT1024
        ' This caps the spectrum at 16 kHz. With a 1024-point FFT at 44100 Hz, that is bin 16000 *
        ' 1024 / 44100, about 371.
        _visModified.MaxFrequencySpectrum = Utils.FFTFrequency2Index(16000, 1024, 44100)


        ' BassNet registration - the registration name/key must be kept secret
        Bassnet.Registration("YOUR_BASSNET_EMAIL", "YOUR_BASSNET_KEY")


        ' load all plugins from a given directory
        Bass.BASS_PluginLoadDirectory(My.Application.Info.DirectoryPath + "\Addons")

        ShowPlugins()


        dbPath = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "PelraVexTranscoder")
        ' The folder under My Documents is created on first start if it is missing.
        If Directory.Exists(dbPath) = False Then
            MkDir(dbPath)
        End If

        If My.Settings.CoverArt = False Then
            optRating1.Checked = True
        Else
            optRating2.Checked = True
        End If

        ' BAss
        LoadDevices()

        loadSettings()

        ' nodevice selected
        If My.Settings.Device > (cmbDevice.Items.Count - 1) Then
            My.Settings.Device = -1
        End If

        dbRefresh()

        LoadGenres(TagLists.GetGenres())

        ' set current language
        LoadLan(My.Settings.Language)

        SetPlayButton()

        currVolume = My.Settings.Volume
        Me.trackerVolume.Value = currVolume

        ' The sound-off button starts in the "on" state at every launch.
        btnSoundOff.Tag = "on"

        ' close info
        w.Close()

        Dim buse As Boolean
        buse = My.Settings.it_use


    End Sub

    Public Sub LoadGenres(gl As List(Of String))
        ' BeginUpdate stops the combo box from repainting for each genre added.
        Me.txtIDGenre.BeginUpdate()
        Me.txtIDGenre.Items.Clear()

        For i = 0 To gl.Count - 1
            Me.txtIDGenre.Items.Add(gl(i))
        Next

        Me.txtIDGenre.EndUpdate()
    End Sub

#End Region

#Region "Listview Events"

    ' dbclick - start play
    Private Sub lView_NodeDoubleClick(sender As System.Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lView.NodeDoubleClick
        Me.txtLyrics.Text = ""
        Me.txtArtistInfo.Text = ""

        StopPlayer()
        StartPlay()

    End Sub

    Private Sub lView_NodeMouseUp(sender As System.Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lView.NodeMouseUp
        ShowContext(e.Button.ToString)
    End Sub

    ''' <summary>
    ''' A right click on a track opens the track menu at the cursor.
    ''' </summary>
    Public Sub ShowContext(ByVal strButton As String)
        If strButton = "Right" Then
            cMenu.Show(MousePosition)
        End If
    End Sub

    Public Function LoadFileToList(strFileName As String) As Boolean

        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFileName)
        ' Files with an unsupported extension are skipped without adding a node.
        If Not ProofExtension(LCase(f.Extension)) Then
            Exit Function
        End If

        Dim t As GenericTag
        t = New GenericTag(f.FullName)
        t.ReadFromTag()
        ' The cells after the node text are 1 track, 2 artist, 3 title, 4 album, 5 length, 6 play
        ' count and 7 full path. Other code reads them by these indexes.
        Dim n As New DevComponents.AdvTree.Node
        ' file path as node tag
        n.Tag = f.FullName
        n.Text = 0
        n.Image = My.Resources.Document

        n.Cells.Add(New DevComponents.AdvTree.Cell(t.Track))
        n.Cells.Add(New DevComponents.AdvTree.Cell(t.FirstPerformer))
        n.Cells.Add(New DevComponents.AdvTree.Cell(t.Title))
        n.Cells.Add(New DevComponents.AdvTree.Cell(t.Album))
        Dim strLength As String
        strLength = "00:00"
        Try
            strLength = Format(t.Properties.Duration.Minutes, "00") _
                & ":" & Format(t.Properties.Duration.Seconds, "00")
        Catch ex As Exception
        End Try
        n.Cells.Add(New DevComponents.AdvTree.Cell(strLength))
        n.Cells.Add(New DevComponents.AdvTree.Cell("0")) ' countplay
        n.Cells.Add(New DevComponents.AdvTree.Cell(f.FullName))

        ' add to treeview     
        lView.Nodes.Add(n)
        lView.Refresh()

    End Function

    Public Function getSuffix(strFileName As String) As String

        Dim i As Long
        Dim j As Integer
        Dim strSuffix As String
        strSuffix = "Unknown"

        If strFileName = "" Then Return strSuffix

        ' Scans backwards for the last dot. Setting i to 1 ends the loop after Next. For example,
        ' "a.tar.gz" gives "gz", a name without a dot gives "Unknown", and "a." gives an empty
        ' string.
        For i = Len(strFileName) To 1 Step -1
            If Mid(strFileName, i, 1) = "." Then
                j = i
                i = 1
            End If

        Next i

        If j Then
            getSuffix = Mid(strFileName, j + 1, Len(strFileName) - j)
        Else
            getSuffix = strSuffix
        End If
    End Function

    ' click on list, update file infos
    Private Sub lView_NodeClick(sender As System.Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lView.NodeClick


        ' Nothing is selected, so there is no node to read; the checks below index
        ' SelectedNodes(0).
        If Me.lView.SelectedNodes.Count = 0 Then Exit Sub

        Me.txtLyrics.Text = ""

        Try

            'Local
            Dim fFile As String = Me.lView.SelectedNodes(0).Tag
            ' The tag details are read on a separate thread so the click does not wait on file
            ' I/O.
            Dim thrProcess As New System.Threading.Thread(AddressOf LoadFileDetails)
            thrProcess.Start(fFile)

            ' db

            getProperties(fFile)

        Catch ex As Exception

        End Try

        If Me.lView.SelectedNodes.Count > 1 Then
            Me.txtIDTitle.Enabled = False
            Me.txtIDTrack.Enabled = False
        Else
            Me.txtIDTitle.Enabled = True
            Me.txtIDTrack.Enabled = True
        End If

        ' Web streams and iTunes entries have no local tags, so artist, title and album are copied
        ' from the list cells.
        If InStr(Me.lView.SelectedNodes(0).Cells(7).Text, "http://", CompareMethod.Binary) Then
            Me.txtIDArtist.Text = Me.lView.SelectedNodes(0).Cells(2).Text
            Me.txtIDTitle.Text = Me.lView.SelectedNodes(0).Cells(3).Text
            Me.txtIDAlbum.Text = Me.lView.SelectedNodes(0).Cells(4).Text
        End If

        If InStr(Me.lView.SelectedNodes(0).Cells(7).Text, "//:iTunes") Then
            Me.txtIDArtist.Text = Me.lView.SelectedNodes(0).Cells(2).Text
            Me.txtIDTitle.Text = Me.lView.SelectedNodes(0).Cells(3).Text
            Me.txtIDAlbum.Text = Me.lView.SelectedNodes(0).Cells(4).Text
        End If

        If My.Settings.ShowArtistInfo = True And My.Settings.NoOnlineContent = False Then
            Dim thrProcess As New System.Threading.Thread(AddressOf ShowArtistInfo)
            thrProcess.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs on its own thread when a track is clicked: a local file's tags go to the ID tag page; a web
    ''' or iTunes row keeps the values the click took from its cells.
    ''' </summary>
    Private Sub LoadFileDetails(ByVal strFile As Object)
        If CheckFilename(CStr(strFile)) Then ReadIDTagToTab(CStr(strFile))
    End Sub

#End Region

#Region "Player Process"
    Sub StartPlay(Optional myIndex As Integer = 0)
        Dim trackPlayCount As Integer


        oStream = False
        Try


            Dim fi As IO.FileInfo = Nothing
            Dim strExtension As String = ""

            Bassnet.Registration("YOUR_BASSNET_EMAIL", "YOUR_BASSNET_KEY")


            ' An index of 0 is treated like no index, so track 0 from PlayNext is taken from the
            ' selected node instead.
            If myIndex > 0 Then
                ' if manual change
                FileInfoString = lView.SelectedNode.Tag
                currPlayTrack = lView.Nodes(myIndex).Index
                ' Cells(6) is the play count column.
                ' For example, "3" is read here and 4 is written back below.
                trackPlayCount = lView.Nodes(myIndex).Cells(6).Text

            Else
                If lView.SelectedNodes.Count > 0 Then
                    If lView.SelectedNodes(0).Text <> "" Then
                        FileInfoString = lView.SelectedNode.Tag
                        currPlayTrack = lView.SelectedNodes(0).Index
                        trackPlayCount = lView.SelectedNodes(0).Cells(6).Text
                    End If
                End If
            End If

            ' A false return ends StartPlay here, before any stream is created or the timer is
            ' started.
            Dim wasInit As Boolean = Bass.BASS_Init(My.Settings.Device, 44100, 0, IntPtr.Zero, Nothing)
            If Not wasInit Then
                My.Application.Log.WriteEntry("error init device")
                Exit Sub
            End If


            Dim buflenSet As Boolean = Bass.BASS_SetConfig(BASSConfig.BASS_CONFIG_BUFFER, My.Settings.Buffer)

            sldrBalance.Value = My.Settings.Ballance

            Dim plugins As Hashtable = Bass.BASS_PluginLoadDirectory(My.Application.Info.DirectoryPath + "\addons")

            ' create a stream channel from a given file
            If (LCase(Mid(FileInfoString, 1, 7)) = "http://") Then
                _stream = Bass.BASS_StreamCreateURL(FileInfoString, 0, 0, Nothing, IntPtr.Zero)

                Me.txtIDArtist.Text = Me.lView.SelectedNodes(0).Cells(2).Text
                Me.txtIDTitle.Text = Me.lView.SelectedNodes(0).Cells(3).Text
                Me.txtIDAlbum.Text = Me.lView.SelectedNodes(0).Cells(4).Text
                strExtension = ""
                oStream = True

                Me.sldrSeek.Enabled = False

            ElseIf InStr(FileInfoString, "//:iTunes") Then
                Call action(_stop)
                ' The list track number is 1-based, and action 7 receives it minus one.
                Call action(_song, CLng(Me.lView.SelectedNodes(0).Cells(1).Text) - 1)
                Call action(_pause)
                Me.txtIDArtist.Text = Me.lView.SelectedNodes(0).Cells(2).Text
                Me.txtIDTitle.Text = Me.lView.SelectedNodes(0).Cells(3).Text
                Me.txtIDAlbum.Text = Me.lView.SelectedNodes(0).Cells(4).Text
                strExtension = ""
                oStream = True

                Me.sldrSeek.Enabled = False

            Else
                oStream = False

                Me.sldrSeek.Enabled = True
            End If

            If (LCase(Mid(FileInfoString, 1, 7)) <> "http://") Then
                fi = My.Computer.FileSystem.GetFileInfo(FileInfoString)
                strExtension = LCase(fi.Extension)
            End If

            _fileName = FileInfoString



            Select Case strExtension
                Case ".mp3", ".mp2", ".mp1", ".wav", ".aiff", ".ogg"
                    _stream = Bass.BASS_StreamCreateFile(FileInfoString, 0L, 0L, _
                                                         BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)
                Case ".flac"
                    _stream = BassFlac.BASS_FLAC_StreamCreateFile(FileInfoString, _
                               0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".mpc", ".mpp", ".mp+"
                    _stream = BassMpc.BASS_MPC_StreamCreateFile(FileInfoString, 0L, 0L, _
                                                                BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".tta"
                    _stream = BassTta.BASS_TTA_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".wv"
                    _stream = BassWv.BASS_WV_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)


                Case ".mp4", ".aac", ".m4a"
                    _stream = BassAac.BASS_AAC_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".ape", ".apl"
                    _stream = BassApe.BASS_APE_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".wma", ".wmv"
                    _stream = BassWma.BASS_WMA_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)
                Case ".ac3"
                    _stream = BassAc3.BASS_AC3_StreamCreateFile(FileInfoString, _
                                        0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".ofr"
                    _stream = BassOfr.BASS_OFR_StreamCreateFile(FileInfoString, _
                                        0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".spx"
                    _stream = BassSpx.BASS_SPX_StreamCreateFile(FileInfoString, _
                                        0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

            End Select

            ' A zero handle means the decoder could not open the file. Playback stops here, so the
            ' update timer is never started for it.
            If _stream = 0 Then
                My.Application.Log.WriteEntry("Error start play ...")
                Exit Sub
            End If

            ' The volume setting is 0..100 and BASS expects 0..1; for example, 75 becomes 0.75.
            Bass.BASS_ChannelSetAttribute(_stream, BASSAttribute.BASS_ATTRIB_VOL, CSng((currVolume) / 100))
            trackerVolume.Value = currVolume
            ' sound off and the balance hold for the new track as well
            trackerVolume_ValueChanged(Me, EventArgs.Empty)
            sldrBalance_ValueChanged(Me, EventArgs.Empty)
            ' get the number of bytes that the latency represents
            _deviceLatencyBytes = CInt(Bass.BASS_ChannelSeconds2Bytes(_stream, _
               _deviceLatencyMS / 1000.0F))

            ' if an Peaklevelmeter is already activated, remove its handler because we create a new one 
            ' with the current stream
            If Not (_plm1 Is Nothing) Then RemoveHandler _plm1.Notification, AddressOf _plm1_Notification

            ' Now the DSP objects and Handlers are initialized.
            ' activate the default VU-Meter
            _plm1 = New DSP_PeakLevelMeter(_stream, 2000)
            _plm1.CalcRMS = True
            AddHandler _plm1.Notification, AddressOf _plm1_Notification

            ' make sure that all post options are set correctly 
            ' to update the post windows (dis-/enable, scramble)
            ' when the next track is set.
            checkBoxLevel1Bypass_CheckedChanged(Me, EventArgs.Empty)
            checkBoxMono.Checked = False

            _mono = New DSP_Mono()

            _gain = New DSP_Gain(_stream, 0)
            buttonSetGain_Click(Me, EventArgs.Empty)
            trackBarGain_ValueChanged(Me, EventArgs.Empty)

            _stereoEnh = New DSP_StereoEnhancer(_stream, 0)
            checkBoxStereoEnhancer_CheckedChanged(Me, EventArgs.Empty)
            trackBarStereoEnhancerWetDry_ValueChanged(Me, EventArgs.Empty)
            trackBarStereoEnhancerWide_ValueChanged(Me, EventArgs.Empty)

            _delay = New DSP_IIRDelay(_stream, 0, 2.0F)
            checkBoxIIRDelay_CheckedChanged(Me, EventArgs.Empty)
            trackBarIIRDelay_ValueChanged(Me, EventArgs.Empty)
            trackBarIIRDelayWetDry_ValueChanged(Me, EventArgs.Empty)
            trackBarIIRDelayFeedback_ValueChanged(Me, EventArgs.Empty)

            _softSat = New DSP_SoftSaturation(_stream, 0)
            checkBoxSoftSat_CheckedChanged(Me, EventArgs.Empty)
            trackBarSoftSat_ValueChanged(Me, EventArgs.Empty)
            trackBarSoftSatDepth_ValueChanged(Me, EventArgs.Empty)

            checkBoxDAmp_CheckedChanged(Me, EventArgs.Empty)

            ' activate a Compressor 
            checkBoxCompressor_CheckedChanged(Me, EventArgs.Empty)
            trackBarCompressor_ValueChanged(Me, EventArgs.Empty)

            checkBoxGainDither_CheckedChanged(Me, EventArgs.Empty)

            ' Now, a second post notification is initialized for monitoring player
            ' in real-time, but note, that this notifaction occurs delayed.
            If Not (_plm2 Is Nothing) Then RemoveHandler _plm2.Notification, AddressOf _plm2_Notification

            ' activate a new VU-Meter for the limiter post FX
            _plm2 = New DSP_PeakLevelMeter(_stream, -2000)
            _plm2.CalcRMS = True
            AddHandler _plm2.Notification, AddressOf _plm2_Notification

            ' make sure that all post options are set correctly 
            ' to update the post windows (dis-/enable, scramble)
            ' when the next track is set.
            checkBoxLevel2Bypass_CheckedChanged(Me, EventArgs.Empty)

            ' play the stream (continuing any other stream on this channel)
            If _stream <> 0 AndAlso Bass.BASS_ChannelPlay(_stream, False) Then
                If _zoomed Then buttonZoom.PerformClick()

                ' The waveform is only built for local files. Streams get no zoom.
                If LCase(Mid(FileInfoString, 1, 7)) <> "http://" And Mid(FileInfoString, 1, 9) <> "//:iTunes" Then
                    Call GetWaveForm()
                    Me.buttonZoom.Enabled = True

                Else
                    Me.buttonZoom.Enabled = False
                End If

                _updateTimer.Start()

            End If

            Try
                lView.Nodes(currPlayTrack).Cells(6).Text = trackPlayCount + 1
            Catch ex As Exception

            End Try

            Try
                RefreshTrackInfos(trackPlayCount + 1, fi)
            Catch ex As Exception

            End Try


        Catch ex As Exception

        End Try

        ' These flags are reset after every start attempt, even a failed one, so the next tick can
        ' send the now-playing and scrobble requests once again.
        lTimer = 0
        nTimer = 0
        ' get track infos from last fm

        If My.Settings.lf_getlfmtags Then
            Dim tt As System.Threading.Thread
            tt = New System.Threading.Thread(AddressOf lfn_GetTrackTags)
            tt.Start()
        End If

        btnPause.Image = My.Resources.media_pause1

    End Sub

    Sub dlproc()

    End Sub

    Sub noteSync()

    End Sub

    Public Sub RefreshTrackInfos(myTrack As Long, mFile As IO.FileInfo)


        Dim thrProcess As New System.Threading.Thread(AddressOf LoadTrackDetails)
        thrProcess.Start(mFile.FullName)

        UpdatePlayCount(mFile.FullName, myTrack)

        ' view track info
        ViewTrackinfo(mFile.FullName)

        If My.Settings.ShowArtistInfo = True And My.Settings.NoOnlineContent = False Then
            Dim thrProcess1 As New System.Threading.Thread(AddressOf ShowArtistInfo)
            thrProcess1.Start()
        End If

    End Sub

    ''' <summary>
    ''' Stops the stream and the position timer and frees the stream and the device, so that
    ''' StartPlay can init the device again.
    ''' </summary>
    Public Sub StopPlayer()
        If _updateTimer IsNot Nothing Then _updateTimer.Stop()
        Bass.BASS_ChannelStop(_stream)
        Bass.BASS_StreamFree(_stream)
        Bass.BASS_Free()
        _stream = 0
    End Sub

    ''' <summary>
    ''' Selects the track that plays next; StartPlay reads the selected node.
    ''' </summary>
    Private Sub MarkCurrPlayTrack(ByVal iTrack As Integer)
        If iTrack >= lView.Nodes.Count Then Exit Sub
        lView.SelectedNode = lView.Nodes(iTrack)
        lView.SelectedNode.EnsureVisible()
    End Sub

    ''' <summary>
    ''' Shows title, artist and album of the playing file, and its cover with CoverArtTrackInfo.
    ''' </summary>
    Public Sub ViewTrackinfo(ByVal strFile As String)
        Dim f As TagLib.File = TagLib.File.Create(strFile)
        lblTrackInfo.Text = f.Tag.Title & vbLf & f.Tag.FirstPerformer & vbLf & f.Tag.Album
        fileInfoPIC.Image = Nothing
        If My.Settings.CoverArtTrackInfo And f.Tag.Pictures.Length > 0 Then
            fileInfoPIC.Image = Image.FromStream(New MemoryStream(f.Tag.Pictures(0).Data.Data))
        End If
    End Sub

    ''' <summary>
    ''' Runs on its own thread when a track starts: its tags go to the ID tag page.
    ''' </summary>
    Private Sub LoadTrackDetails(ByVal strFile As Object)
        ReadIDTagToTab(CStr(strFile))
    End Sub

    ''' <summary>
    ''' Runs on its own thread: the last.fm top tags of the playing track (the selected row; its ID
    ''' fields may still be read by another thread) fill the last.fm list.
    ''' </summary>
    Private Sub lfn_GetTrackTags()
        Dim t As New LastFmLib.API20.Types.Track
        t.Artist.Name = lView.SelectedNodes(0).Cells(2).Text
        t.Title = lView.SelectedNodes(0).Cells(3).Text
        Dim m_Request As New LastFmLib.API20.Tracks.TrackGetTopTags(t)
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        m_Request.Start()
        If m_Request.succeeded Then Me.Invoke(New Action(Of Dictionary(Of String, Uri))(AddressOf ShowTags), m_Request.Result)
    End Sub

    Private Sub ShowTags(ByVal tags As Dictionary(Of String, Uri))
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()
        colLFMInfo.Text = "Top Tags :: " & txtIDArtist.Text & " / " & txtIDTitle.Text
        For Each x As KeyValuePair(Of String, Uri) In tags
            Dim m_Node As New Node(x.Key)
            m_Node.Tag = x.Value.ToString
            lfInfo.Nodes.Add(m_Node)
        Next
        lfInfo.Tag = "tag"
    End Sub

    ''' <summary>
    ''' Runs on its own thread: the last.fm text and picture of the artist of the selected row fill
    ''' the artist pages.
    ''' </summary>
    Private Sub ShowArtistInfo()
        Dim m_Request As New LastFmLib.API20.Artist.ArtistGetInfo(lView.SelectedNodes(0).Cells(2).Text)
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        m_Request.Start()
        If m_Request.succeeded Then Me.Invoke(New Action(Of LastFmLib.API20.Types.ArtistInfo)(AddressOf ShowArtist), m_Request.Result)
    End Sub

    Private Sub ShowArtist(ByVal artist As LastFmLib.API20.Types.ArtistInfo)
        txtArtistInfo.Text = artist.Summary
        If artist.GetLargestImageUrl IsNot Nothing And Not My.Settings.NoImageLastFM Then
            LoadWebImageToPictureBox(picArtistInfo, artist.GetLargestImageUrl.ToString)
        End If
    End Sub
    Public Sub PlayNext()



        ' The current channel is stopped before the index changes, so StartPlay always begins from
        ' a stopped player.
        StopPlayer()

        ' if alle false, next
        If My.Settings.playRandom = False And My.Settings.playRepeat = False Then
            ' In sequential mode the list wraps from the last node back to 0.
            If currPlayTrack < lView.Nodes.Count - 1 Then
                currPlayTrack = currPlayTrack + 1
            Else
                currPlayTrack = 0
            End If

        End If

        ' repeat keeps the current track
        If My.Settings.playRepeat = True Then
        End If

        ' Random runs last, so it wins over repeat when both are set. The result is rounded into
        ' 0..Count-1; for example, with 10 nodes it lies between 0 and 9.
        If My.Settings.playRandom = True Then
            Dim rndNumber As Integer
            rndNumber = Rnd(1) * (lView.Nodes.Count - 1)
            currPlayTrack = rndNumber
        End If

        ' mark current track
        MarkCurrPlayTrack(currPlayTrack)

        StartPlay(currPlayTrack)


        Exit Sub


    End Sub

    ''' <summary>
    ''' The track before the playing one (the last one before the first).
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If lView.Nodes.Count = 0 Then Exit Sub
        StopPlayer()
        currPlayTrack = If(currPlayTrack > 0 And currPlayTrack < lView.Nodes.Count, currPlayTrack, lView.Nodes.Count) - 1
        MarkCurrPlayTrack(currPlayTrack)
        StartPlay(currPlayTrack)
    End Sub

    ''' <summary>
    ''' The next track, as at the end of one (in order, repeated or at random).
    ''' </summary>
    Private Sub btnFWD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFWD.Click
        If lView.Nodes.Count > 0 Then PlayNext()
    End Sub

    ''' <summary>
    ''' Pauses the playing track, goes on with a paused one, and plays the selected one when none
    ''' plays.
    ''' </summary>
    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        Select Case Bass.BASS_ChannelIsActive(_stream)
            Case BASSActive.BASS_ACTIVE_PLAYING
                Bass.BASS_ChannelPause(_stream)
                isPaused = 1
            Case BASSActive.BASS_ACTIVE_PAUSED
                Bass.BASS_ChannelPlay(_stream, False)
                isPaused = 0
            Case Else
                StopPlayer()
                StartPlay()
        End Select
    End Sub

    ''' <summary>
    ''' Sound off, and on again at the volume of the slider.
    ''' </summary>
    Private Sub btnSoundOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundOff.Click
        btnSoundOff.Tag = If(btnSoundOff.Tag = "off", "on", "off")
        trackerVolume_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The play modes in turn: in order, repeat, random.
    ''' </summary>
    Private Sub btnPlayMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayMode.Click
        ChangePlayMode(If(My.Settings.playRepeat Or My.Settings.playRandom, 2, 1))
    End Sub

    ''' <summary>
    ''' A click on the seek bar plays on from the time under the mouse.
    ''' </summary>
    Private Sub sldrSeek_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sldrSeek.MouseDown
        If _stream = 0 OrElse oStream OrElse sldrSeek.Width = 0 Then Exit Sub
        Dim sec As Double = Math.Max(0, Math.Min(1, e.X / sldrSeek.Width)) * Bass.BASS_ChannelBytes2Seconds(_stream, Bass.BASS_ChannelGetLength(_stream))
        Bass.BASS_ChannelSetPosition(_stream, Bass.BASS_ChannelSeconds2Bytes(_stream, sec))
    End Sub

    ''' <summary>
    ''' The volume of the slider (0..100) goes to the playing track unless the sound is off, and is
    ''' kept for the next start.
    ''' </summary>
    Private Sub trackerVolume_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackerVolume.ValueChanged
        currVolume = trackerVolume.Value
        My.Settings.Volume = currVolume
        Bass.BASS_ChannelSetAttribute(_stream, BASSAttribute.BASS_ATTRIB_VOL, If(btnSoundOff.Tag = "off", 0, CSng(currVolume / 100)))
    End Sub

    ''' <summary>
    ''' The balance of the slider: 0 left only, 50 both, 100 right only; kept for the next start.
    ''' </summary>
    Private Sub sldrBalance_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldrBalance.ValueChanged
        My.Settings.Ballance = sldrBalance.Value
        Bass.BASS_ChannelSetAttribute(_stream, BASSAttribute.BASS_ATTRIB_PAN, CSng((sldrBalance.Value - 50) / 50))
    End Sub

    ''' <summary>
    ''' The cover of the playing track, large.
    ''' </summary>
    Private Sub fileInfoPIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileInfoPIC.Click
        If fileInfoPIC.Image Is Nothing Then Exit Sub
        Dim w As New artDisplay
        w.refImage.Image = fileInfoPIC.Image
        w.Show()
    End Sub
#End Region



#Region "DB"
#Region "DBTree"
    ''' <summary>
    ''' Builds the fixed root and sub-nodes of tvDB and the Last.fm tree. The Name of each node is
    ''' the key that the double-click handlers dispatch on.
    ''' </summary>
    Sub AddRoots()
        Dim mNode As New Node
        With tvDB.Nodes
            mNode.Tag = "mArtist"
            mNode.Text = "Artist"
            mNode.Name = "mArtist"
            mNode.Image = imgDBTree.Images("mArtist")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mAlbum"
            mNode.Text = "Album"
            mNode.Name = "mAlbum"
            mNode.Image = imgDBTree.Images("mAlbum")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mGenre"
            mNode.Text = "Genre"
            mNode.Name = "mGenre"
            mNode.Image = imgDBTree.Images("mGenre")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mYear"
            mNode.Text = "Year"
            mNode.Name = "mYear"
            mNode.Image = imgDBTree.Images("mYear")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mMood"
            mNode.Text = "Mood"
            mNode.Name = "mMood"
            mNode.Image = imgDBTree.Images("mMood")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mRating"
            mNode.Text = "Rating"
            mNode.Name = "mRating"
            mNode.Image = imgDBTree.Images("mRating")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mCPlaylist"
            mNode.Text = "Dynamic Playlist"
            mNode.Name = "mCPlaylist"
            mNode.Image = imgDBTree.Images("mCPlaylist")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)

            mNode = New Node
            mNode.Tag = "mPlaylists"
            mNode.Text = "Playlists"
            mNode.Name = "mPlaylists"
            mNode.Image = imgDBTree.Images("mPlaylists")
            mNode.ExpandVisibility = eNodeExpandVisibility.Visible
            tvDB.Nodes.Add(mNode)
        End With

        'Sub Rating
        mNode = New Node
        mNode.Tag = "mRating5"
        mNode.Text = "5 - " & "Excellent"
        mNode.Name = "mRating5"
        mNode.Image = My.Resources.pin_green
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        ' Child nodes are attached by position, so this relies on the roots above being added in
        ' this exact order: Artist 0, Album 1, Genre 2, Year 3, Mood 4, Rating 5, Dynamic Playlist
        ' 6, Playlists 7. Inserting or reordering a root sends every indexed child to the wrong
        ' parent.
        tvDB.Nodes(5).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mRating4"
        mNode.Text = "4 - " & "Good"
        mNode.Name = "mRating4"
        mNode.Image = My.Resources.pin_blue
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(5).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mRating1"
        mNode.Text = "3 - " & "OK"
        mNode.Name = "mRating1"
        mNode.Image = My.Resources.pin_yellow
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(5).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mRating2"
        mNode.Text = "2 - " & "Bad"
        mNode.Name = "mRating2"
        mNode.Image = My.Resources.pin_orange
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(5).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mRating3"
        mNode.Text = "1 - " & "Worst"
        mNode.Name = "mRating3"
        mNode.Image = My.Resources.pin_red
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(5).Nodes.Add(mNode)

        'Sub Mood
        mNode = New Node
        mNode.Tag = "mMood1"
        mNode.Text = "Wild"
        mNode.Name = "mMood1"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood2"
        mNode.Text = "Quietly"
        mNode.Name = "mMood2"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood3"
        mNode.Text = "Cheerful"
        mNode.Name = "mMood3"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood4"
        mNode.Text = "Relaxed"
        mNode.Name = "mMood4"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood5"
        mNode.Text = "Gloomy"
        mNode.Name = "mMood5"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMood6"
        mNode.Text = "Asleeping"
        mNode.Name = "mMood6"
        mNode.Image = imgDBTree.Images("mMood")
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(4).Nodes.Add(mNode)

        'Playlist
        mNode = New Node
        mNode.Tag = "mPlaylistMy"
        mNode.Text = "my Playlist"
        mNode.Name = "mPlaylistMy"
        mNode.Image = My.Resources.BookmarkMy
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mPlaylistTop"
        mNode.Text = "Random Playlist from Top Tracks"
        mNode.Name = "mPlaylistTop"
        mNode.Image = My.Resources.BookmarkTop
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mPlaylistRandom"
        mNode.Text = "Random Playlist from Database"
        mNode.Name = "mPlaylistRandom"
        mNode.Image = My.Resources.BookmarkRenadom
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastAdded"
        mNode.Text = "Last added Tracks"
        mNode.Name = "mLastAdded"
        mNode.Image = My.Resources.bookmark_silver
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mMostPlayed"
        mNode.Text = "Mosted played Tracks"
        mNode.Name = "mMostPlayed"
        mNode.Image = My.Resources.bookmark_blue_up
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mNotPlayed"
        mNode.Text = "Random from not played tracks"
        mNode.Name = "mNotPlayed"
        mNode.Image = My.Resources.BookmarkRenadom
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        tvDB.Nodes(7).Nodes.Add(mNode)

        'LastFMTree
        mNode = New Node
        mNode.Tag = "mLastFM1"
        mNode.Text = "PelraVex Group"
        mNode.Name = "mLastFM1"
        mNode.Image = My.Resources.blue_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM2"
        mNode.Text = "Suggestions"
        mNode.Name = "mLastFM2"
        mNode.Image = My.Resources.black_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM3"
        mNode.Text = "My Neighbours"
        mNode.Name = "mLastFM3"
        mNode.Image = My.Resources.orange_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM4"
        mNode.Text = "Last Played"
        mNode.Name = "mLastFM4"
        mNode.Image = My.Resources.white_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM5"
        mNode.Text = "My Top Artists"
        mNode.Name = "mLastFM5"
        mNode.Image = My.Resources.purple_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM7"
        mNode.Text = "My Top Albums"
        mNode.Name = "mLastFM7"
        mNode.Image = My.Resources.red_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM9"
        mNode.Text = "My Top Tracks"
        mNode.Name = "mLastFM9"
        mNode.Image = My.Resources.blue_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM6"
        mNode.Text = "My Friends"
        mNode.Name = "mLastFM6"
        mNode.Image = My.Resources.black_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM8"
        mNode.Text = "Global Top Artists"
        mNode.Name = "mLastFM8"
        mNode.Image = My.Resources.orange_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM10"
        mNode.Text = "Global Top Tracks"
        mNode.Name = "mLastFM10"
        mNode.Image = My.Resources.white_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM11"
        mNode.Text = "My Weekly Trackcharts"
        mNode.Name = "mLastFM11"
        mNode.Image = My.Resources.purple_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)

        mNode = New Node
        mNode.Tag = "mLastFM12"
        mNode.Text = "Global Tags"
        mNode.Name = "mLastFM12"
        mNode.Image = My.Resources.red_32
        mNode.ExpandVisibility = eNodeExpandVisibility.Visible
        treeLastFM.Nodes.Add(mNode)
    End Sub
    ''' <summary>
    ''' Clears tvDB and rebuilds it. The roots must exist before FillDBToTree, because children are
    ''' added by root index.
    ''' </summary>
    Public Sub dbRefresh()

        tvDB.Nodes.Clear()

        AddRoots()
        FillDBToTree()
    End Sub

    ''' <summary>
    ''' The dynamic playlists of the database go under their root; the other roots fill when
    ''' they are clicked.
    ''' </summary>
    Sub FillDBToTree()
        Dim mTable As DataTable = GetDataTable("Select Name from CustomPlaylist order by Name", dbPath)
        For Each row As DataRow In mTable.Rows
            Dim mNode As New Node(row.Item(0).ToString)
            mNode.Tag = "mCPlaylist"
            mNode.Image = imgDBTree.Images("mCPlaylist")
            tvDB.Nodes(6).Nodes.Add(mNode)
        Next
    End Sub
    Sub AddGenreToTree()
        ' Grouping returns one row per distinct Genre, so each value gets exactly one node.
        Dim sSQL As String = "Select * from files group by Genre"
        Dim mTable As DataTable = GetDataTable(sSQL, dbPath)
        For i = 0 To mTable.Rows.Count - 1
            Try
                ' Column ordinal 9 of the files table is taken as Genre. The other fill methods
                ' likewise read Year at 8, Album at 6 and Artist at 5, so any change to the column
                ' order of files shifts all four.
                Dim sGenre As String = mTable.Rows(i).Item(9).ToString
                ' No Name is set on value nodes. A double-click therefore finds them through the
                ' parent's Name, and they never match a fill case in the Select on ssort.
                Dim mNode As New Node
                mNode.Tag = "mGenre"
                mNode.Text = sGenre
                mNode.Image = imgDBTree.Images(3)
                mNode.ExpandVisibility = eNodeExpandVisibility.Visible
                tvDB.Nodes(2).Nodes.Add(mNode)

            Catch ex As Exception

            End Try
        Next i
    End Sub

    Sub AddYearToTree()


        Dim sSQL As String = "Select * from files group by Year"
        Dim mTable As DataTable = GetDataTable(sSQL, dbPath)
        For i = 0 To mTable.Rows.Count - 1
            Try

                Dim sYear As String = mTable.Rows(i).Item(8).ToString
                Dim mNode As New Node
                mNode.Tag = "mYear"
                mNode.Text = sYear
                mNode.Image = imgDBTree.Images(4)
                mNode.ExpandVisibility = eNodeExpandVisibility.Visible
                tvDB.Nodes(3).Nodes.Add(mNode)

            Catch ex As Exception

            End Try
        Next i
    End Sub
    Sub AddAlbumToTree()


        Dim sSQL As String = "Select * from files group by Album"
        Dim mTable As DataTable = GetDataTable(sSQL, dbPath)
        For i = 0 To mTable.Rows.Count - 1
            Try

                Dim sAlbum As String = mTable.Rows(i).Item(6).ToString
                Dim mNode As New Node
                mNode.Tag = "mAlbum"
                mNode.Text = sAlbum
                mNode.Image = imgDBTree.Images(2)
                mNode.ExpandVisibility = eNodeExpandVisibility.Visible
                tvDB.Nodes(1).Nodes.Add(mNode)

            Catch ex As Exception

            End Try
        Next i

    End Sub

    Sub AddArtistToTree()

        Dim sSQL As String = "Select * from files group by Artist"
        Dim mTable As DataTable = GetDataTable(sSQL, dbPath)
        For i = 0 To mTable.Rows.Count - 1
            Try

                Dim sArtist As String = mTable.Rows(i).Item(5).ToString
                Dim mNode As New Node
                mNode.Tag = "mArtist"
                mNode.Text = sArtist
                mNode.Image = imgDBTree.Images("mArtist")
                mNode.ExpandVisibility = eNodeExpandVisibility.Visible
                tvDB.Nodes(0).Nodes.Add(mNode)

            Catch ex As Exception

            End Try
        Next i

    End Sub
    ''' <summary>
    ''' Expands a category on a single click by filling its values from the database when it has
    ''' none yet.
    ''' </summary>
    Private Sub tvDB_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles tvDB.NodeClick
        Dim ssort As String = ""
        Try
            ' SelectedNode can be Nothing here, and the exception leaves ssort empty, so the
            ' handler exits.
            ssort = tvDB.SelectedNode.Name
        Catch ex As Exception

        End Try
        If ssort = "" Then Exit Sub

        ' The wait cursor covers the database fill and is restored afterwards.
        Me.Cursor = __wait

        ' Filling only when the node has no children keeps repeated clicks from appending
        ' duplicate values. The Add...ToTree methods never clear what they add to.
        If Not tvDB.SelectedNode.HasChildNodes Then
            Select Case ssort
                Case "mArtist"
                    AddArtistToTree()
                Case "mAlbum"
                    AddAlbumToTree()
                Case "mGenre"
                    AddGenreToTree()
                Case "mYear"
                    AddYearToTree()
            End Select
        End If

        Me.Cursor = __def
    End Sub

    ''' <summary>
    ''' A click on the database tree brings the track list to the front, which its nodes fill.
    ''' </summary>
    Private Sub tvDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvDB.Click
        tabPlayGrid.SelectedTab = tabPlayerGrid
    End Sub

    ''' <summary>
    ''' Fills a category as on a single click. On a value node, it then lists matching tracks, with
    ''' the parent's Name choosing the column.
    ''' </summary>
    Private Sub tvDB_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles tvDB.NodeDoubleClick
        Dim sLastParent As String = ""
        Dim ssort As String = ""
        Dim sRating As String = ""
        Dim ssql As String = ""
        tabPlayGrid.SelectedTab = tabPlayerGrid
        sRating = tvDB.SelectedNode.Text
        Try
            ' Name is read before Parent inside the same Try. On a root node, Parent throws, but
            ' ssort is already set, so the fill below still runs while sLastParent stays "".
            ssort = tvDB.SelectedNode.Name
            sLastParent = tvDB.SelectedNode.Parent.Name
        Catch ex As Exception

        End Try

        Me.Cursor = __wait

        If Not tvDB.SelectedNode.HasChildNodes Then
            Select Case ssort
                Case "mArtist"
                    AddArtistToTree()
                Case "mAlbum"
                    AddAlbumToTree()
                Case "mGenre"
                    AddGenreToTree()
                Case "mYear"
                    AddYearToTree()
            End Select
        End If

        Me.Cursor = __def

        ' Root nodes have no parent and so produce no query. Clicking one only fills its values.
        If sLastParent = "" Then Exit Sub


        Select Case sLastParent

            Case Is = "mAlbum"
                ' Sort1 and Sort2 are joined into the SQL as they are, so they must hold column
                ' names of files. Only the node text is escaped.
                ssql = "Select * from files where Album = " & SqlTextLiteral(tvDB.SelectedNode.Text) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            Case Is = "mArtist"
                ssql = "Select * from files where Artist = " & SqlTextLiteral(tvDB.SelectedNode.Text) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            Case Is = "mGenre"
                ssql = "Select * from files where Genre = " & SqlTextLiteral(tvDB.SelectedNode.Text) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"


            Case Is = "mYear"
                Dim nYear As Long
                Dim sYearValue As String
                ' A numeric year goes in unquoted, in invariant form, so it compares as a number.
                ' Any other text, including an empty year, becomes a quoted literal. For example,
                ' "1999" gives Year = 1999, and "" gives Year = ''.
                If Long.TryParse(tvDB.SelectedNode.Text, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, nYear) Then
                    sYearValue = nYear.ToString(Globalization.CultureInfo.InvariantCulture)
                Else
                    sYearValue = SqlTextLiteral(tvDB.SelectedNode.Text)
                End If
                ssql = "Select * from files where Year = " & sYearValue & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            Case Is = "mRating"
                ' The filter value is the first character of the node text, unquoted, so every
                ' rating node's text must begin with its single digit. For example, "3 - OK"
                ' becomes Rating = 3. The node Name is not used here, and mRating1 carries the
                ' text "3 - OK".
                ssql = "Select * from files where Rating = " & Mid(tvDB.SelectedNode.Text, 1, 1) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            ' Mood nodes are matched by the number in their Name, for example mMood1 (Wild) gives
            ' Mood = 1, the number the mood menu stores.
            Case Is = "mMood"
                ssql = "Select * from files where Mood = " & Mid(tvDB.SelectedNode.Name, 6) & " order by " & My.Settings.Sort1 & " ASC , " & My.Settings.Sort2 & " ASC"

            ' The custom and playlist branches load tracks themselves and leave ssql empty, so
            ' FillGrid below is skipped for them.
            Case Is = "mCPlaylist"
                AnalyzeCustomPlaylist(tvDB.SelectedNode.Text)

            Case Is = "mPlaylists"
                Select Case ssort

                    Case "mPlaylistMy"
                        ViewPlaylist()

                    Case Is = "mPlaylistTop"
                        RandomPlaylistTop()

                    Case Is = "mPlaylistRandom"
                        RandomPlaylist()

                    Case Is = "mLastAdded"
                        LastAddedPlaylist()

                    Case Is = "mMostPlayed"
                        MostPlayedPlaylist()

                    Case Is = "mNotPlayed"
                        NotPlayedPlaylist()

                End Select
        End Select

        ' Only the artist, album, genre, year, rating and mood branches produce a query for the
        ' grid.
        If ssql <> "" Then FillGrid(ssql)


    End Sub

    ''' <summary>
    ''' Doubles each single quote and wraps the text in quotes, so text such as O'Brien becomes
    ''' 'O''Brien'.
    ''' </summary>
    Private Shared Function SqlTextLiteral(ByVal value As String) As String
        Return "'" & Replace(value, "'", "''") & "'"
    End Function

    ''' <summary>
    ''' Loads the Last.fm view chosen by the node Name. Nodes without a Name are ignored.
    ''' </summary>
    Private Sub treeLastFM_NodeDoubleClick(sender As Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles treeLastFM.NodeDoubleClick
        Dim ssort As String = ""

        Try
            ssort = treeLastFM.SelectedNode.Name
        Catch ex As Exception

        End Try

        If ssort = "" Then Exit Sub

        Select Case ssort

            Case Is = "mLastFM1"
                loadLastFMGroupArtists()

            Case Is = "mLastFM2"
                loadLastFMRecommandations()

            Case Is = "mLastFM3"
                loadLastFMNachbarn()

            Case Is = "mLastFM4"
                loadLastLastPlayed(My.Settings.lastfm_user)

            Case Is = "mLastFM5"
                loadLstFMmyTopArtists()

            Case Is = "mLastFM6"
                loadLastFMFriends()

            Case Is = "mLastFM7"
                loadLastFMTopAlbums()

            Case Is = "mLastFM8"
                loadLastFMGobalTopArtists()

            Case Is = "mLastFM9"
                loadLastFMMyRopTracks()

            Case Is = "mLastFM10"
                loadLastFMGlobalTracks()

            Case Is = "mLastFM11"
                loadLastFMGetWeeklyTrackChart(My.Settings.lastfm_user)
            Case "mLastFM12"
                loadLastFMTags(My.Settings.lastfm_user)

        End Select
    End Sub

    ''' <summary>
    ''' A click on a view loads it, as a double-click does.
    ''' </summary>
    Private Sub treeLastFM_Click(sender As Object, e As EventArgs) Handles treeLastFM.Click
        treeLastFM_NodeDoubleClick(sender, Nothing)
    End Sub
#End Region

#Region "LastFMGrid"
    Private Sub lfInfo_NodeDoubleClick(sender As Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lfInfo.NodeDoubleClick
        Dim sText As String = ""
        Dim sweburl As String

        Try
            sText = lfInfo.SelectedNode.Text
        Catch ex As Exception
            Exit Sub
        End Try

        If sText = "" Then Exit Sub

        ' The node Tag holds the page address to open.
        sweburl = lfInfo.SelectedNodes(0).Tag

        Browser.Navigate(sweburl)
        tabPlayGrid.SelectedTab = tabBrowser

        ' For tag lists, the recommendations are loaded after navigating, and the player grid is
        ' shown again. In that case the browser tab does not stay selected.
        If lfInfo.Tag = "tag" Then
            loadLastTagRecommandations(sText)
            tabPlayGrid.SelectedTab = tabPlayerGrid
        End If

    End Sub

    ''' <summary>
    ''' A click on an entry opens its page, as a double-click does.
    ''' </summary>
    Private Sub lfInfo_Click(sender As Object, e As EventArgs) Handles lfInfo.Click
        lfInfo_NodeDoubleClick(sender, Nothing)
    End Sub

    Sub loadLastTagRecommandations(ByVal mTag As String)

        Dim mTracks As New List(Of TrackInfo)
        Dim myTest As String = "lastfm://usertags/PelraVex/vocal"
        Dim CT As New LastFmLib.Radio.RadioPlaylist
        CT.setSession(My.Settings.lf_sessionKey)
        CT.setBasePath(myTest)
        mTracks = CT.GetTrackList()

        For i As Integer = 0 To mTracks.Count - 1
            MsgBox(mTracks(i).DownloadUriStrings.ToString)
        Next

    End Sub

#End Region
#End Region

#Region ""

    ''' <summary>
    ''' Logs in with the stored account, switches to the user's recommendation station and fills
    ''' lView from its playlist. One synchronous cover lookup is made per track.
    ''' </summary>
    Public Sub loadLastFMRecommandations()

        ' Or does not short-circuit, so both settings are read. Either one being empty stops here,
        ' before the cursor changes.
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans(35), MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim client As New LastFmLib.LastFmClient
        Dim pl As New LastFmLib.Radio.RadioPlaylist
        Dim user As New LastFmLib.TypeClasses.LastFmUser
        Dim z As Integer = 0

        Dim m_Handshake As New Handshake
        user.Username = My.Settings.lastfm_user
        user.Password = My.Settings.lastfm_pw
        ' The handshake gets both the plain password and its MD5 digest.
        user.PasswordMD5 = LastFmLib.GeneralFunctions.MD5Digest(My.Settings.lastfm_pw)

        client = New LastFmLib.LastFmClient(user)
        m_Handshake = client.Login()

        ' Nothing goes over the network until Start runs, so succeeded is only meaningful after
        ' this call.
        m_Handshake.Start() ' Start the request

        If m_Handshake.succeeded Then

            Dim m_NewStation As Station
            Dim url As New StationUrl(My.Settings.lastfm_user)

            url = "lastfm://user/" & My.Settings.lastfm_user & "/recommended"

            m_NewStation = client.ChangeStation(url)

            ' The list is cleared only after a successful handshake. A failed login keeps the
            ' previous tracks on screen.
            lView.Nodes.Clear()
            lView.SelectedNodes.Clear()

            pl = client.GetRadioPlaylist("/radio")

            For Each tr As TrackInfo In pl.Tracks

                z = z + 1

                Dim n As New DevComponents.AdvTree.Node
                n.Text = tr.PlayCount
                n.Cells.Add(New Cell(tr.TrackNumber))
                n.Cells.Add(New Cell(tr.ArtistName))
                n.Cells.Add(New Cell(tr.Title))
                n.Cells.Add(New Cell(tr.Album))

                ' In VB, comparing a string to Nothing with = treats Nothing as an empty string.
                ' So a track with an empty album falls back to the artist image.
                If Not tr.Album.ToString = Nothing Then
                    ' Image comes from picTempCover, which getAlbumCover fills only when it
                    ' returns True. Otherwise the node stays without an image and never gets a
                    ' stale one.
                    If getAlbumCover(tr.ArtistName, tr.Album) Then
                        n.Image = ResizeImage(Me.picTempCover.Image)
                    End If
                Else
                    If getArtistImage(tr.ArtistName) Then
                        n.Image = ResizeImage(Me.picTempCover.Image)
                    End If
                End If

                n.Cells.Add(New Cell(Utils.FixTimespan(tr.Duration, "MMSS")))
                n.Cells.Add(New Cell(tr.PlayCount))
                ' The first download URI is shown here and also stored in Tag, so the node carries
                ' its stream address.
                n.Cells.Add(New Cell(tr.DownloadUriStrings(0)))

                n.Tag = tr.DownloadUriStrings(0)

                lView.Nodes.Add(n)

            Next

        Else
            Me.Cursor = Cursors.Default
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Loads the picture at the address into the box; one that can't be had leaves it empty.
    ''' </summary>
    Public Sub LoadWebImageToPictureBox(ByVal pic As PictureBox, ByVal strUrl As String)
        Try
            pic.Load(strUrl)
        Catch ex As Exception
            pic.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The small picture of a list entry.
    ''' </summary>
    Public Function ResizeImage(ByVal img As Image) As Image
        If img Is Nothing Then Return Nothing
        Return New Bitmap(img, 32, 32)
    End Function
    ''' <summary>
    ''' Synchronous artist lookup. It returns True only when the service reports a largest image
    ''' URL, and as a side effect it loads that image into picTempCover.
    ''' </summary>
    Public Function getArtistImage(ByVal mArtist As String) As Boolean
        getArtistImage = False
        Dim _Request As New LastFmLib.API20.Artist.ArtistGetInfo(mArtist)
        _Request.RequestMode = API20.modEnums.RequestMode.Sync
        _Request.Start()
        If _Request.succeeded Then
            If _Request.Result.GetLargestImageUrl IsNot Nothing Then
                getArtistImage = True
                LoadWebImageToPictureBox(Me.picTempCover, _Request.Result.GetLargestImageUrl.ToString)
            End If
        End If
    End Function
    ''' <summary>
    ''' Album counterpart of getArtistImage, with the same contract: True means picTempCover now
    ''' holds the cover that was just requested.
    ''' </summary>
    Public Function getAlbumCover(ByVal mArtist As String, ByVal mAlbum As String) As Boolean
        getAlbumCover = False
        Dim aRequest As New LastFmLib.API20.Album.AlbumGetInfo(mArtist, mAlbum)
        aRequest.RequestMode = API20.modEnums.RequestMode.Sync
        aRequest.Start()
        If aRequest.succeeded Then
            If aRequest.Result.GetLargestImageUrl IsNot Nothing Then
                getAlbumCover = True
                LoadWebImageToPictureBox(Me.picTempCover, aRequest.Result.GetLargestImageUrl.ToString)
            End If
        End If
    End Function
    ''' <summary>
    ''' Fills lfInfo with the service's top tags. The progress bar runs over the result count.
    ''' </summary>
    Public Sub loadLastFMTags(ByVal _User As String)

        ' Under VB string equality, Nothing and "" compare equal. A null or empty user name exits
        ' before any request.
        If _User = "" Or _User = Nothing Then
            MsgBox("Please set the last.fm user in the settings first.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Dim m_Request As New LastFmLib.API20.Tag.TagGetTopTags
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.colLFMInfo.Text = "Top Tags on last.FM"
        Me.Cursor = __wait
        m_Request.Start()
        If m_Request.succeeded Then
            lfInfo.Nodes.Clear()
            lfInfo.SelectedNodes.Clear()

            ' The bar counts one step per result and ends at Maximum. For 50 tags, Value goes
            ' 1..50.
            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0
            For Each x As KeyValuePair(Of String, Uri) In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                ' The requests and this loop run on the UI thread, so the bar would not repaint
                ' without an explicit Refresh.
                pgLF.Refresh()

                Dim m_Node As New Node()
                m_Node.Text = x.Key
                ' The tag's Uri is kept as a string in Tag for later use by whatever reads the
                ' selected node.
                m_Node.Tag = x.Value.ToString
                Me.lfInfo.Nodes.Add(m_Node)
            Next
        End If
        ' Marks which kind of list lfInfo holds. It is set even when the request fails, unlike the
        ' other loaders, which set their marker inside the loop. An empty result there leaves the
        ' previous marker.
        lfInfo.Tag = "tag"
        Me.Cursor = __def
    End Sub
    Public Sub loadLastFMGetTopUsers(ByVal mArtist As String)


    End Sub
    Public Sub loadLastFMGetWeeklyTrackChart(ByVal _User As String)

        If _User = "" Or _User = Nothing Then
            MsgBox("Please set the last.fm user in the settings first.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        ' A Sync request makes Start block until the response arrives, which freezes the form
        ' meanwhile.
        Dim m_Request As New LastFmLib.API20.User.UserGetWeeklyTrackChart(_User, Nothing)
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.colLFMInfo.Text = "Weekly User Charts"
        Me.Cursor = __wait
        m_Request.Start()
        If m_Request.succeeded Then
            lfInfo.Nodes.Clear()
            lfInfo.SelectedNodes.Clear()
            Dim m_Track As New List(Of LastFmLib.API20.Types.Track)
            Dim m_Single As New LastFmLib.API20.Types.Track

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.Title & " - Played : " & m_Single.PlayCount
                m_Node.Tag = m_Single.Url.ToString
                ' And evaluates both sides. An image is fetched only when a URL exists and
                ' NoImageLastFM is off.
                If Not m_Single.GetLargestImageUrl Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.GetLargestImageUrl.ToString)
                    ' Reads the image that the previous line loaded into the shared picture box.
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
            Next
        End If
        Me.Cursor = __def
    End Sub
    ''' <summary>
    ''' Whole seconds between dt and 1970-01-01 00:00:00. No time zone conversion is applied, so dt
    ''' is taken as already in the intended zone. 1970-01-02 00:00:00 gives 86400, and dates before
    ''' 1970 give negative values.
    ''' </summary>
    Private Function ConvertToUnixTime(ByVal dt As Date) As Long
        Dim epochTicks As Long
        Dim dtTemp As Date = dt
        Dim originalTimeZone As New Date(1970, 1, 1, 0, 0, 0)
        ' TotalSeconds is turned into text and back through CLng, which rounds any fraction to the
        ' nearest whole number (ties to even). So 1.5 s gives 2 and 2.5 s gives 2. Both
        ' conversions use the current culture.
        epochTicks = CLng((dtTemp - originalTimeZone).TotalSeconds.ToString)
        Return epochTicks
    End Function
    ''' <summary>
    ''' Builds a track from artist and title only, then lists similar tracks with optional
    ''' thumbnails.
    ''' </summary>
    Public Sub loadLastFMGetSimilarTracks(ByVal _artist As String, ByVal _album As String, ByVal _title As String)

        Dim _SimilarTo As New LastFmLib.API20.Types.Track
        Dim m_Artist As New LastFmLib.API20.Types.ArtistInfo
        m_Artist.Name = _artist
        _SimilarTo.Artist = m_Artist
        _SimilarTo.Title = _title
        Dim m_Request As New LastFmLib.API20.Tracks.TrackGetSimilar(_SimilarTo)
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()

        If m_Request.succeeded Then
            ' The header changes only on success. On failure the old header stays above the
            ' cleared list.
            colLFMInfo.Text = "Similar Tracks :: " & _artist & " / " & _title
            lfInfo.Nodes.Clear()
            lfInfo.SelectedNodes.Clear()
            Dim m_Single As New LastFmLib.API20.Types.Track

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.ArtistName & "/" & m_Single.Title
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
                ' "title1" marks the list as artist/title entries for code that reads lfInfo.Tag.
                lfInfo.Tag = "title1"
            Next
        End If
        Me.Cursor = __def
    End Sub
    Public Sub loadLastFMGlobalTracks()
        ' The country comes straight from settings. The same value is shown in the header on
        ' success.
        Dim m_Request As New LastFmLib.API20.Geo.GetToptracks(My.Settings.LFMCountry)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        ' The list is cleared right after Start whatever the outcome, so a failed request leaves
        ' it empty.
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "Global Top Tracks :: " & My.Settings.LFMCountry

            Dim m_Single As New LastFmLib.API20.Types.Track

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.ArtistName & "/" & m_Single.Title
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
                lfInfo.Tag = "title1"
            Next
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Overall-period chart for the configured user. The user setting is not checked for emptiness
    ''' here.
    ''' </summary>
    Public Sub loadLastFMMyRopTracks()
        Dim m_Request As New LastFmLib.API20.User.UserGetTopTracks(My.Settings.lastfm_user, LastFmLib.API20.modEnums.ChartPeriod.Overall)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Top Tracks"

            Dim m_Single As New LastFmLib.API20.Types.Track

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.ArtistName & "/" & m_Single.Title
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
                lfInfo.Tag = "title1"
            Next
        End If
        Me.Cursor = __def
    End Sub
    Public Sub loadLastFMGroupArtists()
        ' The group name comes from settings, and the header repeats it on success.
        Dim m_Request As New LastFmLib.API20.Groups.GroupGetWeeklyArtistChart(My.Settings.LastFMGroup, Nothing)
        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()

        If m_Request.succeeded Then
            colLFMInfo.Text = My.Settings.LastFMGroup & " Group Artists"
            Dim m_Single As New LastFmLib.API20.Types.ArtistInfo

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                ' "artist" marker, shared with the two top-artist loaders.
                lfInfo.Tag = "artist"
            Next
        End If
        Me.Cursor = __def

    End Sub

    Public Sub loadLastFMGobalTopArtists()

        Dim m_Request As New LastFmLib.API20.Geo.GetTopArtists(My.Settings.LFMCountry)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "Global Top Artists :: " & My.Settings.LFMCountry


            Dim m_Single As New LastFmLib.API20.Types.ArtistInfo

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()


                Dim m_Node As New Node()
                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                lfInfo.Tag = "artist"
            Next
        End If
        Me.Cursor = __def

    End Sub

    Public Sub loadLastFMTopAlbums()

        Dim m_Request As New LastFmLib.API20.User.UserGetTopAlbums(My.Settings.lastfm_user, LastFmLib.API20.modEnums.ChartPeriod.Overall)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Top Albums"


            Dim m_Single As New LastFmLib.API20.Types.AlbumInfo

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()


                Dim m_Node As New Node()
                m_Node.Text = m_Single.AlbumName
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                ' "album" marker, so readers of lfInfo.Tag treat entries as albums.
                lfInfo.Tag = "album"
            Next
        End If
        Me.Cursor = __def

    End Sub
    Public Sub loadLastFMFriends()

        Dim m_Request As New LastFmLib.API20.User.UserGetFriends(My.Settings.lastfm_user, False)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Friends"
            Dim m_Single As LastFmLib.API20.Types.FriendUser

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()


                Dim m_Node As New Node()
                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                ' "friends" marker for the friends list.
                lfInfo.Tag = "friends"
            Next
        End If
        Me.Cursor = __def

    End Sub
    Public Sub loadLstFMmyTopArtists()

        Dim m_Request As New LastFmLib.API20.User.UserGetTopArtists(My.Settings.lastfm_user, LastFmLib.API20.modEnums.ChartPeriod.Overall)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Top Artists"
            Dim m_Single As LastFmLib.API20.Types.ArtistInfo

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()


                Dim m_Node As New Node()
                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.ImageSmall Is Nothing And Not My.Settings.NoImageLastFM Then
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.ImageSmall.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)

                lfInfo.Tag = "artist"
            Next
        End If
        Me.Cursor = __def
    End Sub
    Public Sub loadLastFMNachbarn()

        Dim m_Request As New LastFmLib.API20.User.UserGetNeighbours(My.Settings.lastfm_user)

        m_Request.RequestMode = API20.modEnums.RequestMode.Sync
        Me.Cursor = __wait
        m_Request.Start()
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()


        If m_Request.succeeded Then
            colLFMInfo.Text = "My Neighbours"
            Dim m_Single As LastFmLib.API20.User.NeighbourUser

            pgLF.Maximum = m_Request.Result.Count
            pgLF.Value = 0

            For Each m_Single In m_Request.Result
                pgLF.Value = pgLF.Value + 1
                pgLF.Refresh()

                Dim m_Node As New Node()

                m_Node.Text = m_Single.Name
                m_Node.Tag = m_Single.Url.ToString
                If Not m_Single.GetLargestImageUrl Is Nothing And Not My.Settings.NoImageLastFM Then
                    ' The shared box is cleared before loading. Only an image set by this load can
                    ' reach the node, not the previous neighbour's picture.
                    picTempCover.Image = Nothing
                    LoadWebImageToPictureBox(Me.picTempCover, m_Single.GetLargestImageUrl.ToString)
                    m_Node.Image = ResizeImage(picTempCover.Image)
                End If

                Me.lfInfo.Nodes.Add(m_Node)
                ' "nachbarn" marker for the neighbours list.
                lfInfo.Tag = "nachbarn"
            Next
        End If
        Me.Cursor = __def
    End Sub

#End Region


    Public Sub loadLastLastPlayed(ByVal mUser As String)
        ' Comparing a String with Nothing in Visual Basic is also true for "", so both a missing
        ' and an empty user fall back to the saved lastfm_user setting.
        If mUser = Nothing Then mUser = My.Settings.lastfm_user

        Dim ut As New LastFmLib.API20.User.UserGetRecentTracks(mUser, 0)
        ' Synchronous mode makes Start block until the request is done, which is why succeeded and
        ' Result can be read straight after it.
        ut.RequestMode = LastFmLib.API20.modEnums.RequestMode.Synchronous
        Me.Cursor = __wait
        ut.Start()
        ' The old list is cleared only after the request returns, so it stays visible while
        ' waiting. On failure the tree is left empty and the header keeps its old text.
        lfInfo.Nodes.Clear()
        lfInfo.SelectedNodes.Clear()

        If ut.succeeded = True Then
            colLFMInfo.Text = "My Last Played Tracks"
            Dim track As New LastFmLib.API20.Types.RecentTrack
            Dim mNode2 As DevComponents.AdvTree.Node
            ' Maximum equals the track count, so the bar is full exactly when the last track is
            ' added.
            pgLF.Maximum = ut.Result.Count
            pgLF.Value = 0
            For Each track In ut.Result
                pgLF.Value += 1
                ' The loop runs on the UI thread, so the bar is repainted by hand for each track.
                pgLF.Refresh()
                mNode2 = New DevComponents.AdvTree.Node()
                mNode2.Text = track.ArtistName & "/" & track.Album & "/" & track.Title
                mNode2.Tag = track.Url.ToString
                ' A thumbnail is fetched only when the track has a small image and images are not
                ' turned off in settings. Otherwise the node has no image.
                If track.ImageSmall IsNot Nothing And My.Settings.NoImageLastFM = False Then
                    ' picTempCover serves as a staging box. The thumbnail is loaded into it and
                    ' then read back for resizing.
                    LoadWebImageToPictureBox(picTempCover, track.ImageSmall.ToString)
                    mNode2.Image = ResizeImage(picTempCover.Image)
                End If
                lfInfo.Nodes.Add(mNode2)
                ' Set only when at least one track came back.
                lfInfo.Tag = "title"
            Next
        End If
        Me.Cursor = __def
    End Sub
    Public Sub NotPlayedPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim td As System.Data.DataTable
        ' Fields below are read by column position (0, 4, 5, 6, 7, 11, 12, 14) from "Select *", so
        ' every one of them depends on the column order of the files table. The row cap is
        ' RandomPlaylistCount, appended as it stands.
        Dim __sql As String = "Select * from files where PlayCount = 0 order by PlayCount asc limit " & My.Settings.RandomPlaylistCount
        td = modSQL.GetDataTable(__sql, dbPath)
        ' With no rows the list stays cleared and the first column keeps its previous width.
        If td.Rows.Count = 0 Then Exit Sub
        Dim total As Long = td.Rows.Count

        Dim i As Integer

        For i = 0 To td.Rows.Count - 1
            Dim mIndex As Long = i
            Dim Node1 As New DevComponents.AdvTree.Node
            ' Column 0 is the file id. It is also kept as the last cell.
            Node1.Tag = (td.Rows(mIndex).Item(0)).ToString
            Node1.Text = (td.Rows(mIndex).Item(11)).ToString
            ' A value CInt can convert is shown in integer form, e.g. "07" becomes "7". Text it
            ' cannot convert, such as "3/12", is shown unchanged.
            Try
                Node1.Cells.Add(New DevComponents.AdvTree.Cell(CInt((td.Rows(mIndex).Item(7)).ToString)))
            Catch ex As Exception
                Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(7)).ToString))
            End Try

            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(5)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(4)).ToString))
            ' Column 11 is the rating. Mode 0 shows it as text, 1 as a coloured pin, 2 as a row
            ' style, and 3 and 4 as a hosted rating control. A rating outside 0 to 5 gets no pin
            ' or style.
            Select Case My.Settings.Rating
                Case 0
                    Node1.Text = (td.Rows(mIndex).Item(11)).ToString
                Case 1
                    ' The text is blanked so the number does not show beside the pin.
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                            Node1.Image = My.Resources.pin_grey
                        Case 1
                            Node1.Image = My.Resources.pin_red
                        Case 2
                            Node1.Image = My.Resources.pin_orange
                        Case 3
                            Node1.Image = My.Resources.pin_yellow
                        Case 4
                            Node1.Image = My.Resources.pin_blue
                        Case 5
                            Node1.Image = My.Resources.pin_green
                    End Select
                Case 2
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        ' An unrated row keeps the default style.
                        Case 0
                        Case 1
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Red
                        Case 2
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Orange
                        Case 3
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Yellow
                        Case 4
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Blue
                        Case 5
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Green
                    End Select
                Case 3
                    Dim sta As New gxRating.Rating
                    ' A BarStyle other than 1 to 3 leaves the control's default style.
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.Rating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.Rating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.Rating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    ' The file id in mTag lets sValue tell which row's rating was changed.
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
                Case 4
                    Dim sta As New gxRating.sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.sRating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.sRating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.sRating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
            End Select
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(6)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell(SecToMin(CInt((td.Rows(mIndex).Item(14)).ToString))))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(12)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(0)).ToString))

            lView.Nodes.Add(Node1)
            ' The width depends only on the rating mode, so setting it on every row gives the same
            ' result: 50 for text, 70 for pins or colours, 140 for Rating and 110 for sRating.
            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 70 * 2
                Case 4
                    lView.Columns(0).Width.Absolute = 55 * 2
            End Select
        Next
    End Sub

    Public Sub MostPlayedPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim td As System.Data.DataTable
        ' Highest play count first, capped at RandomPlaylistCount rows.
        Dim __sql As String = "Select * from files order by PlayCount desc limit " & My.Settings.RandomPlaylistCount
        td = modSQL.GetDataTable(__sql, dbPath)
        If td.Rows.Count = 0 Then Exit Sub
        Dim total As Long = td.Rows.Count

        Dim i As Integer

        For i = 0 To td.Rows.Count - 1
            Dim mIndex As Long = i
            Dim Node1 As New DevComponents.AdvTree.Node
            ' Rows are built exactly as in NotPlayedPlaylist, so any change to the column layout
            ' must be made in all three methods.
            Node1.Tag = (td.Rows(mIndex).Item(0)).ToString
            Node1.Text = (td.Rows(mIndex).Item(11)).ToString
            Try
                Node1.Cells.Add(New DevComponents.AdvTree.Cell(CInt((td.Rows(mIndex).Item(7)).ToString)))
            Catch ex As Exception
                Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(7)).ToString))
            End Try

            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(5)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(4)).ToString))
            Select Case My.Settings.Rating
                Case 0
                    Node1.Text = (td.Rows(mIndex).Item(11)).ToString
                Case 1
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                            Node1.Image = My.Resources.pin_grey
                        Case 1
                            Node1.Image = My.Resources.pin_red
                        Case 2
                            Node1.Image = My.Resources.pin_orange
                        Case 3
                            Node1.Image = My.Resources.pin_yellow
                        Case 4
                            Node1.Image = My.Resources.pin_blue
                        Case 5
                            Node1.Image = My.Resources.pin_green
                    End Select
                Case 2
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                        Case 1
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Red
                        Case 2
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Orange
                        Case 3
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Yellow
                        Case 4
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Blue
                        Case 5
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Green
                    End Select
                Case 3
                    Dim sta As New gxRating.Rating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.Rating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.Rating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.Rating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
                Case 4
                    Dim sta As New gxRating.sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.sRating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.sRating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.sRating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
            End Select
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(6)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell(SecToMin(CInt((td.Rows(mIndex).Item(14)).ToString))))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(12)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(0)).ToString))

            lView.Nodes.Add(Node1)
            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 70 * 2
                Case 4
                    lView.Columns(0).Width.Absolute = 55 * 2
            End Select
        Next
    End Sub
    Public Sub LastAddedPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim td As System.Data.DataTable
        ' Ordered by AddToDB descending, capped at RandomPlaylistCount rows.
        Dim __sql As String = "Select * from files order by AddToDB desc limit " & My.Settings.RandomPlaylistCount
        td = modSQL.GetDataTable(__sql, dbPath)
        If td.Rows.Count = 0 Then Exit Sub
        Dim total As Long = td.Rows.Count

        Dim i As Integer

        For i = 0 To td.Rows.Count - 1
            Dim mIndex As Long = i
            Dim Node1 As New DevComponents.AdvTree.Node
            ' Same row layout as NotPlayedPlaylist and MostPlayedPlaylist.
            Node1.Tag = (td.Rows(mIndex).Item(0)).ToString
            Node1.Text = (td.Rows(mIndex).Item(11)).ToString
            Try
                Node1.Cells.Add(New DevComponents.AdvTree.Cell(CInt((td.Rows(mIndex).Item(7)).ToString)))
            Catch ex As Exception
                Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(7)).ToString))
            End Try

            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(5)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(4)).ToString))
            Select Case My.Settings.Rating
                Case 0
                    Node1.Text = (td.Rows(mIndex).Item(11)).ToString
                Case 1
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                            Node1.Image = My.Resources.pin_grey
                        Case 1
                            Node1.Image = My.Resources.pin_red
                        Case 2
                            Node1.Image = My.Resources.pin_orange
                        Case 3
                            Node1.Image = My.Resources.pin_yellow
                        Case 4
                            Node1.Image = My.Resources.pin_blue
                        Case 5
                            Node1.Image = My.Resources.pin_green
                    End Select
                Case 2
                    Node1.Text = ""
                    Select Case (td.Rows(mIndex).Item(11))
                        Case 0
                        Case 1
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Red
                        Case 2
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Orange
                        Case 3
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Yellow
                        Case 4
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Blue
                        Case 5
                            Node1.Style = DevComponents.AdvTree.NodeStyles.Green
                    End Select
                Case 3
                    Dim sta As New gxRating.Rating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.Rating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.Rating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.Rating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
                Case 4
                    Dim sta As New gxRating.sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sta.Style = gxRating.sRating.mStyle.BigStar
                        Case 2
                            sta.Style = gxRating.sRating.mStyle.Heart
                        Case 3
                            sta.Style = gxRating.sRating.mStyle.Ladybug
                    End Select
                    sta.SetValue(td.Rows(mIndex).Item(11))
                    sta.mTag = td.Rows(mIndex).Item(0).ToString
                    AddHandler sta.NewValue, AddressOf sValue
                    Node1.HostedControl = sta
            End Select
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(6)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell(SecToMin(CInt((td.Rows(mIndex).Item(14)).ToString))))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(12)).ToString))
            Node1.Cells.Add(New DevComponents.AdvTree.Cell((td.Rows(mIndex).Item(0)).ToString))

            lView.Nodes.Add(Node1)
            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 70 * 2
                Case 4
                    lView.Columns(0).Width.Absolute = 55 * 2
            End Select
        Next
    End Sub

#Region "Variable Declaration"

#End Region

    ''' <summary>
    ''' Replaces the list with RandomPlaylistCount tracks drawn from files rated above 3.
    ''' </summary>
    Sub RandomPlaylistTop()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim dt As DataTable
        Dim strSQL As String

        ' On the 0 to 5 scale used below, this keeps ratings 4 and 5.
        strSQL = "Select * from files where rating > 3"

        dt = modSQL.GetDataTable(strSQL, dbPath)
        ' An empty result leaves the list cleared.
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim max As Long = dt.Rows.Count

        ' A count below 1 also leaves the list empty.
        For i As Integer = 1 To My.Settings.RandomPlaylistCount
            Randomize()
            ' Rnd gives 0 to just under 1, and assigning to a Long rounds, so n spans 0 to max-1.
            ' With 10 rows, 0.97 * 9 = 8.73 becomes row 9. Rows are drawn with replacement, so a
            ' track can appear more than once.
            Dim n As Long = Rnd(1) * (max - 1)

            Dim node As New Node
            ' Select * ties these indexes to the column order of files: 0 id, 4 album, 5 artist, 6
            ' genre, 7 track, 11 rating, 12 play count, 14 length in seconds.
            node.Tag = dt.Rows(n).Item(0).ToString
            node.Text = dt.Rows(n).Item(11).ToString

            'Search Columns

            'track
            Try
                ' A numeric track is normalised, so "03" shows as "3". Text CInt cannot parse,
                ' such as "3/12", falls to the catch and is shown as stored.
                node.Cells.Add(New Cell(CStr(CInt(dt.Rows(n).Item(7).ToString))))
            Catch EX As Exception
                node.Cells.Add(New Cell(dt.Rows(n).Item(7).ToString))
            End Try

            'artist
            node.Cells.Add(New Cell(dt.Rows(n).Item(5).ToString))

            'album
            node.Cells.Add(New Cell(dt.Rows(n).Item(4).ToString))

            ' Rating style 0 shows the number, 1 a coloured pin, 2 a node colour, and 3 and 4 a
            ' hosted rating control. Styles 3 and 4 keep the numeric text set above.
            Select Case My.Settings.Rating
                Case 0
                    node.Text = dt.Rows(n).Item(11).ToString
                Case 1
                    node.Text = ""
                    Select Case dt.Rows(n).Item(11)
                        Case 0
                            node.Image = My.Resources.pin_grey
                        Case 1
                            node.Image = My.Resources.pin_red
                        Case 2
                            node.Image = My.Resources.pin_orange
                        Case 3
                            node.Image = My.Resources.pin_yellow
                        Case 4
                            node.Image = My.Resources.pin_blue
                        Case 5
                            node.Image = My.Resources.pin_green
                    End Select
                Case 2
                    node.Text = ""
                    Select Case dt.Rows(n).Item(11)
                        ' A rating of 0 keeps the default node style.
                        Case 0
                        Case 1
                            node.Style = NodeStyles.Red
                        Case 2
                            node.Style = NodeStyles.Orange
                        Case 3
                            node.Style = NodeStyles.Yellow
                        Case 4
                            node.Style = NodeStyles.Blue
                        Case 5
                            node.Style = NodeStyles.Green
                    End Select

                Case 3
                    Dim sPin As New Rating
                    ' A BarStyle outside 1 to 3 leaves the control's default style.
                    Select Case My.Settings.BarStyle
                        Case 1
                            sPin.Style = Rating.mStyle.Star
                        Case 2
                            sPin.Style = Rating.mStyle.Nuke
                        Case 3
                            sPin.Style = Rating.mStyle.Ladybug
                    End Select
                    sPin.SetValue(dt.Rows(n).Item(11))
                    ' mTag carries the file's id for the sValue handler.
                    sPin.mTag = dt.Rows(n).Item(0).ToString
                    AddHandler sPin.NewValue, AddressOf sValue
                    node.HostedControl = sPin
                Case 4
                    Dim sPin As New sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sPin.Style = sRating.mStyle.Star
                        Case 2
                            sPin.Style = sRating.mStyle.Nuke
                        Case 3
                            sPin.Style = sRating.mStyle.Ladybug
                    End Select
                    sPin.SetValue(dt.Rows(n).Item(11))
                    sPin.mTag = dt.Rows(n).Item(0).ToString
                    AddHandler sPin.NewValue, AddressOf sValue
                    node.HostedControl = sPin
            End Select

            'genre
            node.Cells.Add(New Cell(dt.Rows(n).Item(6).ToString))

            'length
            node.Cells.Add(New Cell(SecToMin(CInt(dt.Rows(n).Item(14).ToString))))

            'play count
            node.Cells.Add(New Cell(dt.Rows(n).Item(12).ToString))

            'id
            node.Cells.Add(New Cell(dt.Rows(n).Item(0).ToString))
            lView.Nodes.Add(node)


            Select Case My.Settings.Rating
                Case 0

                    ' Column 0 holds the rating display, so its width follows the style: 140 or
                    ' 110 for the hosted controls, 70 for pins and colours, 50 for a bare number.
                    lView.Columns(0).Width.Absolute = 50
                Case 1

                    lView.Columns(0).Width.Absolute = 70
                Case 2

                    lView.Columns(0).Width.Absolute = 70
                Case 3

                    lView.Columns(0).Width.Absolute = 140
                Case 4

                    lView.Columns(0).Width.Absolute = 110
            End Select


        Next
    End Sub


    ''' <summary>
    ''' Same as RandomPlaylistTop, but draws from every file.
    ''' </summary>
    Sub RandomPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim dt As DataTable
        Dim strSQL As String

        strSQL = "Select * from files"

        dt = modSQL.GetDataTable(strSQL, dbPath)
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim max As Long = dt.Rows.Count

        For i As Integer = 1 To My.Settings.RandomPlaylistCount
            Randomize()
            ' Same index range as in RandomPlaylistTop: 0 to max-1, with a row able to repeat.
            Dim n As Long = Rnd(1) * (max - 1)

            Dim node As New Node
            node.Tag = dt.Rows(n).Item(0).ToString
            node.Text = dt.Rows(n).Item(11).ToString

            'Search Columns

            'track
            Try
                node.Cells.Add(New Cell(CStr(CInt(dt.Rows(n).Item(7).ToString))))
            Catch EX As Exception
                node.Cells.Add(New Cell(dt.Rows(n).Item(7).ToString))
            End Try

            'artist
            node.Cells.Add(New Cell(dt.Rows(n).Item(5).ToString))

            'album
            node.Cells.Add(New Cell(dt.Rows(n).Item(4).ToString))

            Select Case My.Settings.Rating
                Case 0
                    node.Text = dt.Rows(n).Item(11).ToString
                Case 1
                    node.Text = ""
                    Select Case dt.Rows(n).Item(11)
                        Case 0
                            node.Image = My.Resources.pin_grey
                        Case 1
                            node.Image = My.Resources.pin_red
                        Case 2
                            node.Image = My.Resources.pin_orange
                        Case 3
                            node.Image = My.Resources.pin_yellow
                        Case 4
                            node.Image = My.Resources.pin_blue
                        Case 5
                            node.Image = My.Resources.pin_green
                    End Select
                Case 2
                    node.Text = ""
                    Select Case dt.Rows(n).Item(11)
                        Case 0
                        Case 1
                            node.Style = NodeStyles.Red
                        Case 2
                            node.Style = NodeStyles.Orange
                        Case 3
                            node.Style = NodeStyles.Yellow
                        Case 4
                            node.Style = NodeStyles.Blue
                        Case 5
                            node.Style = NodeStyles.Green
                    End Select

                Case 3
                    Dim sPin As New Rating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sPin.Style = Rating.mStyle.Star
                        Case 2
                            sPin.Style = Rating.mStyle.Nuke
                        Case 3
                            sPin.Style = Rating.mStyle.Ladybug
                    End Select
                    sPin.SetValue(dt.Rows(n).Item(11))
                    sPin.mTag = dt.Rows(n).Item(0).ToString
                    AddHandler sPin.NewValue, AddressOf sValue
                    node.HostedControl = sPin
                Case 4
                    Dim sPin As New sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            sPin.Style = sRating.mStyle.Star
                        Case 2
                            sPin.Style = sRating.mStyle.Nuke
                        Case 3
                            sPin.Style = sRating.mStyle.Ladybug
                    End Select
                    sPin.SetValue(dt.Rows(n).Item(11))
                    sPin.mTag = dt.Rows(n).Item(0).ToString
                    AddHandler sPin.NewValue, AddressOf sValue
                    node.HostedControl = sPin
            End Select

            'genre
            node.Cells.Add(New Cell(dt.Rows(n).Item(6).ToString))

            'length
            node.Cells.Add(New Cell(SecToMin(CInt(dt.Rows(n).Item(14).ToString))))

            'play count
            node.Cells.Add(New Cell(dt.Rows(n).Item(12).ToString))

            'id
            node.Cells.Add(New Cell(dt.Rows(n).Item(0).ToString))
            lView.Nodes.Add(node)


            Select Case My.Settings.Rating
                Case 0

                    lView.Columns(0).Width.Absolute = 50
                Case 1

                    lView.Columns(0).Width.Absolute = 70
                Case 2

                    lView.Columns(0).Width.Absolute = 70
                Case 3

                    lView.Columns(0).Width.Absolute = 140
                Case 4

                    lView.Columns(0).Width.Absolute = 110
            End Select


        Next

    End Sub

    ''' <summary>
    ''' Loads the named playlist. Column 0 of customPlaylist gives its type. SQL keeps a ready query
    ''' in column 2, and USER keeps a filter in column 3 that GenerateSQL turns into a query. Any
    ''' other type does nothing.
    ''' </summary>
    Sub AnalyzeCustomPlaylist(ByVal strNode As String)
        Dim dt As DataTable
        Dim strSQL As String
        Dim strSQLText As String
        Dim strNodeType As Object
        Dim strNodeSQL As String
        Dim strNodeUSER As String

        ' Doubling single quotes keeps a name like "Rock 'n' Roll" inside the SQL string literal.
        strSQL = "Select * from customPlaylist where Name = '" & Replace(strNode, "'", "''") & "'"
        dt = modSQL.GetDataTable(strSQL, dbPath)
        ' An unknown name shows an error and leaves the list as it was.
        If dt.Rows.Count = 0 Then
            MsgBox(lstTrans(21), MsgBoxStyle.Critical, lstTrans(22))
            Exit Sub
        End If
        strNodeType = dt.Rows(0).Item(0).ToString

        Select Case strNodeType
            Case "SQL"
                strSQL = "Select * from customPlaylist where Name = '" & Replace(strNode, "'", "''") & "'"
                dt = modSQL.GetDataTable(strSQL, dbPath)
                If dt.Rows.Count = 0 Then
                    MsgBox(lstTrans(21), MsgBoxStyle.Critical, lstTrans(22))
                    Exit Sub
                End If
                strNodeSQL = dt.Rows(0).Item(2).ToString
                ' An empty query leaves the list as it was.
                If strNodeSQL <> "" Then
                    FillGrid(strNodeSQL)
                End If
            Case "USER"
                strSQL = "Select * from customPlaylist where Name = '" & Replace(strNode, "'", "''") & "'"
                dt = modSQL.GetDataTable(strSQL, dbPath)
                If dt.Rows.Count = 0 Then
                    MsgBox(lstTrans(21), MsgBoxStyle.Critical, lstTrans(22))
                    Exit Sub
                End If
                strNodeUSER = dt.Rows(0).Item(3).ToString
                strSQLText = GenerateSQL(strNodeUSER)
                ' An empty generated query also leaves the list unchanged.
                If strSQLText <> "" Then
                    FillGrid(strSQLText)
                End If
        End Select


    End Sub


#Region "Visual Database"
    Public Function GenerateSQL(ByVal strValue As String)
        Dim sqlstr As Object = ""
        Dim sqlstrVal As String = ""
        Dim tmp()
        ' The rule fields "Add to Database" and "Last Played" are the columns AddToDB and LastPlayed.
        tmp = Replace(Replace(strValue, "Add to Database", "AddToDB"), "Last Played", "LastPlayed").Split(",")
        If tmp(0) <> "" Then

            Select Case LCase(tmp(0))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = " where " & tmp(0) & " " & tmp(1) & " " & tmp(2)
                Case Else
                    sqlstrVal = " where " & tmp(0) & " " & tmp(1) & " " & Chr(34) & Replace(tmp(2), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        If tmp(3) <> "" Then
            Select Case LCase(tmp(3))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = sqlstrVal & " and " & tmp(3) & " " & tmp(4) & " " & tmp(5)
                Case Else
                    sqlstrVal = sqlstrVal & " and " & tmp(3) & " " & tmp(4) & " " & Chr(34) & Replace(tmp(5), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        If tmp(6) <> "" Then
            Select Case LCase(tmp(6))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = sqlstrVal & " and " & tmp(6) & " " & tmp(7) & " " & tmp(8)
                Case Else
                    sqlstrVal = sqlstrVal & " and " & tmp(6) & " " & tmp(7) & " " & Chr(34) & Replace(tmp(8), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        If tmp(9) <> "" Then
            Select Case LCase(tmp(9))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = sqlstrVal & " and " & tmp(9) & " " & tmp(10) & " " & tmp(11)
                Case Else
                    sqlstrVal = sqlstrVal & " and " & tmp(9) & " " & tmp(10) & " " & Chr(34) & Replace(tmp(11), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        If tmp(12) <> "" Then
            Select Case LCase(tmp(12))
                Case "rating", "mood", "playcount", "size", "year"
                    sqlstrVal = sqlstrVal & " and " & tmp(12) & " " & tmp(13) & " " & tmp(14)
                Case Else
                    sqlstrVal = sqlstrVal & " and " & tmp(12) & " " & tmp(13) & " " & Chr(34) & Replace(tmp(14), Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End Select
        End If
        sqlstr = "Select * from files " & sqlstrVal
        Return sqlstr
    End Function
    Public Sub FillGrid(ByVal strSQL As String)
        lView.Nodes.Clear()
        Dim dbTable As DataTable
        dbTable = GetDataTable(strSQL, dbPath)

        For i As Integer = 0 To dbTable.Rows.Count - 1 Step +1
            Dim oNew As DevComponents.AdvTree.Node

            Dim mRating As gxRating.Rating
            Dim smRating As gxRating.sRating

            oNew = New DevComponents.AdvTree.Node

            oNew.Tag = dbTable.Rows(i).Item(0).ToString 'Fullname
            oNew.Text = dbTable.Rows(i).Item(11).ToString 'Rating
            Try
                oNew.Cells.Add(New DevComponents.AdvTree.Cell(CInt(dbTable.Rows(i).Item(7).ToString))) 'Track
            Catch ex As Exception
                oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(7).ToString)) 'Track
            End Try

            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(5).ToString)) 'Artist
            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(4).ToString)) 'Title

            Select Case My.Settings.Rating
                Case 0
                    oNew.Text = dbTable.Rows(i).Item(11).ToString
                Case 1
                    oNew.Text = ""
                    Select Case dbTable.Rows(i).Item(11)
                        Case 0
                            oNew.Image = My.Resources.pin_grey
                        Case 1
                            oNew.Image = My.Resources.pin_red
                        Case 2
                            oNew.Image = My.Resources.pin_orange
                        Case 3
                            oNew.Image = My.Resources.pin_yellow
                        Case 4
                            oNew.Image = My.Resources.pin_blue
                        Case 5
                            oNew.Image = My.Resources.pin_green
                    End Select
                Case 2
                    oNew.Text = ""
                    Select Case dbTable.Rows(i).Item(11)
                        Case 0
                        Case 1
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Red
                        Case 2
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Orange
                        Case 3
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Yellow
                        Case 4
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Blue
                        Case 5
                            oNew.Style = DevComponents.AdvTree.NodeStyles.Green
                    End Select
                Case 3
                    mRating = New gxRating.Rating
                    Select Case My.Settings.BarStyle
                        Case 1
                            mRating.Style = gxRating.Rating.mStyle.One
                        Case 2
                            mRating.Style = gxRating.Rating.mStyle.Two
                        Case 3
                            mRating.Style = gxRating.Rating.mStyle.Three
                    End Select
                    mRating.SetValue(dbTable.Rows(i).Item(11))
                    mRating.mTag = dbTable.Rows(i).Item(0).ToString 'Tag: Filepath
                    AddHandler mRating.NewValue, AddressOf sValue 'Event
                    oNew.HostedControl = mRating
                Case 4
                    smRating = New gxRating.sRating
                    Select Case My.Settings.BarStyle
                        Case 1
                            smRating.Style = gxRating.sRating.mStyle.One
                        Case 2
                            smRating.Style = gxRating.sRating.mStyle.Two
                        Case 3
                            smRating.Style = gxRating.sRating.mStyle.Three
                    End Select
                    smRating.SetValue(dbTable.Rows(i).Item(11))
                    smRating.mTag = dbTable.Rows(i).Item(0).ToString 'Tag: Filepath
                    AddHandler smRating.NewValue, AddressOf sValue 'Event
                    oNew.HostedControl = smRating
            End Select

            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(6).ToString)) 'Album
            oNew.Cells.Add(New DevComponents.AdvTree.Cell(SecToMin(dbTable.Rows(i).Item(14).ToString))) 'Duration
            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(12).ToString)) 'PlayCount
            oNew.Cells.Add(New DevComponents.AdvTree.Cell(dbTable.Rows(i).Item(0).ToString)) 'Fullname

            lView.Nodes.Add(oNew)

            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 140
                Case 4
                    lView.Columns(0).Width.Absolute = 110
            End Select

        Next
    End Sub
    Public Sub sValue(ByVal mValue As Integer, ByVal sValue As String)
        Dim strSQL As String
        strSQL = "Update files set Rating=" & mValue & " where FullName = " & Chr(34) & Replace(sValue, Chr(34), Chr(34) & Chr(34)) & Chr(34)
        ExecuteNonQuery(strSQL, dbPath)
        SetPopularimeter(mValue, sValue, 0)
    End Sub
    Public Function SecToMin(ByVal intSec As Integer) As String
        Dim tmp As String = Utils.FixTimespan(intSec, "MMSS")
        Return tmp
    End Function
    Private Sub UpdatePlayCount(ByVal strFile As String, ByVal iVal As Integer)
        Dim strSql As String
        strSql = "Update files set PlayCount=" & iVal & " where FullName = " & Chr(34) & Replace(strFile, Chr(34), Chr(34) & Chr(34)) & Chr(34)
        ExecuteNonQuery(strSql, dbPath)
    End Sub
    Private Sub btnDirPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDirPlayer.Click
        tabPlayerDir.SelectedTabIndex = 0
    End Sub
    Private Sub btnDBPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDBPlayer.Click
        tabPlayerDir.SelectedTabIndex = 1
    End Sub
    Private Sub btnRefreshPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshPlayer.Click
        advTree1.Nodes.Clear()
        LoadRootTree()
    End Sub
    Private Sub btnAddFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddFiles.Click
        oFile.Multiselect = True
        Dim plugins As Hashtable
        Dim intCtr As Integer = 0
        Dim sFile As String
        Dim pluginPath As String = My.Application.Info.DirectoryPath & "\Addons"

        ' load plugins
        plugins = Bass.BASS_PluginLoadDirectory(pluginPath)

        ' create open filedialog for audio files
        oFile.Filter = Utils.BASSAddOnGetPluginFileFilter(plugins, Nothing, True)
        oFile.FileName = ""
        oFile.Title = "Add file(s) to database"
        oFile.Filter = Utils.BASSAddOnGetSupportedFileFilter(plugins, "All Formats")

        Dim result As DialogResult = oFile.ShowDialog
        If result = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        For Each sFile In oFile.FileNames

            Dim Title As String
            Dim Artist As String
            Dim Album As String
            Dim AlbumArtist As String
            Dim Track As String
            Dim Year As Integer
            Dim Genre As String
            Dim GenreString As String
            Dim Disc As String
            Dim comment As String
            Dim Directoryname As String
            Dim Filename As String
            Dim Fullname As String
            Dim FileSize As String
            Dim intId As Integer
            Dim Duration As String
            Dim AddedDate As String
            Dim PlayedDate As String
            Dim Mood As Integer
            Dim Rating As Integer
            Dim PlayCount As Integer
            Dim SampleRate As Integer
            Dim BitRate As Integer
            Dim AudioType As String
            Dim strSQL As String
            Dim strV As String

            Dim ra As GenericTag
            ra = New GenericTag(sFile.ToString)

            ra.ReadFromTag()


            Dim oInfo As System.IO.FileInfo = New System.IO.FileInfo(sFile)
            Fullname = oInfo.FullName
            Filename = oInfo.Name
            Directoryname = oInfo.DirectoryName
            FileSize = oInfo.Length
            Title = ra.Title
            Artist = ra.FirstPerformer
            Album = ra.Album
            Track = ra.Track
            SampleRate = ra.Properties.AudioSampleRate
            BitRate = ra.Properties.AudioBitrate
            AudioType = ra.Properties.Description
            Try
                Year = ra.Year
            Catch ex As Exception
                Year = 0
            End Try
            Genre = ra.FirstGenre
            comment = ra.Comment
            Duration = CStr(CInt(ra.Properties.Duration.TotalSeconds))

            Rating = 0
            PlayCount = 0
            Mood = 0

            If Track = Nothing Then
                Track = 0
            End If

            If Duration = Nothing Then
                Duration = 0
            End If

            AddedDate = Format(Now, "yyyy-MM-dd")
            PlayedDate = Format(Now, "yyyy-MM-dd")

            ' double the quotes inside quoted values
            Fullname = Replace(Fullname, Chr(34), Chr(34) & Chr(34))
            Filename = Replace(Filename, Chr(34), Chr(34) & Chr(34))
            Directoryname = Replace(Directoryname, Chr(34), Chr(34) & Chr(34))
            Title = Replace(Title, Chr(34), Chr(34) & Chr(34))
            Artist = Replace(Artist, Chr(34), Chr(34) & Chr(34))
            Album = Replace(Album, Chr(34), Chr(34) & Chr(34))
            Genre = Replace(Genre, Chr(34), Chr(34) & Chr(34))
            comment = Replace(comment, Chr(34), Chr(34) & Chr(34))
            AudioType = Replace(AudioType, Chr(34), Chr(34) & Chr(34))

            strV = Chr(34) & Fullname & Chr(34) & "," & Chr(34) & Filename & Chr(34) & "," & Chr(34) & Directoryname & _
                    Chr(34) & "," & FileSize & "," & Chr(34) & Title & Chr(34) & "," & Chr(34) & Artist & Chr(34) & "," & _
                    Chr(34) & Album & Chr(34) & "," & Track & "," & Year & "," & Chr(34) & Genre & Chr(34) & "," & _
                    Chr(34) & comment & Chr(34) & "," & Rating & "," & PlayCount & "," & Mood & "," & _
                    Duration & "," & "'" & PlayedDate & "'" & "," & "'" & AddedDate & "'" & "," & SampleRate & "," & _
                    BitRate & "," & Chr(34) & " " & Chr(34) & "," & Chr(34) & " " & Chr(34) & "," & Chr(34) & _
                    AudioType & Chr(34)

            strSQL = "Insert OR IGNORE into files values (" & strV & ")"
            intId = ExecuteNonQuery(strSQL, dbPath)

        Next
        dbRefresh()

    End Sub
    Private Sub tbtnDirToDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnAddDirtoDB.Click
        LoadDirectory()
    End Sub
    Private Sub tbtnRefreshDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnRefreshDB.Click
        dbRefresh()
        LoadLan(My.Settings.Language)


    End Sub
    Private Sub tbtnDeleteDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnDeleteDB.Click
        ' count selected nodes
        Dim SelectedCount As Integer = lView.SelectedNodes.Count
        If SelectedCount = 0 Then Return

        ' confirm removal
        Dim result As DialogResult = MsgBox(lstTrans(23) & SelectedCount & lstTrans(24), MsgBoxStyle.YesNo, _
                                            lstTrans(25))
        If result = System.Windows.Forms.DialogResult.No Then Return
        Dim strSQL As String = ""
        For Each nNode As DevComponents.AdvTree.Node In lView.Nodes
            If nNode.IsSelected = True Then
                strSQL = "Delete from Files where Fullname = " & Chr(34) & Replace(nNode.Cells(7).Text, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                ExecuteNonQuery(strSQL, dbPath)
            End If
        Next

        dbRefresh()
        lView.SelectedNodes.Clear()
        lView.Nodes.Clear()


    End Sub
#End Region


#Region "Control Methods"
#Region "Library"

    ''' <summary>
    ''' Removes every row of the files table after confirmation. The list is emptied because its
    ''' rows may refer to library entries that no longer exist.
    ''' </summary>
    Private Sub tbtnDeleteWholeDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnDeleteWholeDB.Click
        'MsgBax Sure?
        Dim dr As DialogResult = MsgBox(lstTrans(26), MsgBoxStyle.YesNo, lstTrans(25))
        If dr = Windows.Forms.DialogResult.No Then Exit Sub
        Dim i As Long
        Dim sSQL As String = "Delete from files"
        i = ExecuteNonQuery(sSQL, dbPath)
        MsgBox(lstTrans(27), MsgBoxStyle.Information, lstTrans(28))
        lView.SelectedNodes.Clear()
        lView.Nodes.Clear()
    End Sub
    Private Sub tbtnUserSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnUserSQL.Click
        Dim dp As New DynamicPlaylist
        dp.Show(Me)
    End Sub
    ''' <summary>
    ''' Only children of the node named "mCPlaylist" are saved playlists. A root node has no Parent,
    ''' so reading Parent.Name throws, and the catch shows the same message.
    ''' </summary>
    Private Sub tbtnUserSQLDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnUserSQLDelete.Click
        Dim NodeCategory As String
        Dim NodeName As String
        Try
            NodeCategory = tvDB.SelectedNode.Parent.Name
        Catch ex As Exception
            MsgBox(lstTrans(29), MsgBoxStyle.Critical, lstTrans(22))
            Exit Sub
        End Try
        If NodeCategory <> "mCPlaylist" Then MsgBox(lstTrans(29), MsgBoxStyle.Critical, lstTrans(22)) : Exit Sub
        NodeName = tvDB.SelectedNode.Text
        Dim dr As DialogResult = MsgBox(lstTrans(30) & NodeName & lstTrans(31), MsgBoxStyle.YesNo, lstTrans(25))
        If dr = Windows.Forms.DialogResult.No Then Exit Sub
        Dim sSQL As String
        ' Quotes are doubled so the name stays inside the literal, for example Rock'n ->
        ' 'Rock''n'. Every row with that name is deleted, duplicates included.
        sSQL = "Delete from CustomPlaylist where Name = '" & Replace(NodeName, "'", "''") & "'"
        ExecuteNonQuery(sSQL, dbPath)
        dbRefresh()
    End Sub
    ''' <summary>
    ''' Deletes library rows whose file is gone. Column 0 is taken as the full path, matching the
    ''' FullName used in the delete.
    ''' </summary>
    Private Sub tbtnCleanDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnCleanDB.Click
        Dim strFileName As String
        Dim sSQL As String = "Select * from files"
        Dim dtX As DataTable = GetDataTable(sSQL, dbPath)
        Me.Cursor = Cursors.WaitCursor

        ' The loop walks the DataTable read beforehand, so deleting rows in the database does not
        ' shift the indexes.
        For i = 0 To dtX.Rows.Count - 1
            strFileName = dtX.Rows(i).Item(0).ToString
            If System.IO.File.Exists(strFileName) = False Then
                sSQL = "Delete from Files where Fullname = '" & Replace(strFileName, "'", "''") & "'"
                ExecuteNonQuery(sSQL, dbPath)
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Cell 7 of each selected row holds the full path. Walking lView.Nodes keeps list order. With
    ''' nothing selected, no tool window opens.
    ''' </summary>
    Private Sub btnIntTranscoder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntTranscoder.Click

        Dim myFileNames As New List(Of String)
        Dim myNode As New DevComponents.AdvTree.Node
        For Each myNode In lView.Nodes
            If myNode.IsSelected Then
                myFileNames.Add(myNode.Cells(7).Text)
            End If
        Next

        If myFileNames.Count = 0 Then Exit Sub
        'Start the transcod-form
        Dim myPlug As New dalreNo.myPlugin
        Dim MyRes As New List(Of String)
        myPlug.CreateWinInstance(myFileNames)
    End Sub
    Private Sub btnIntTagger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntTagger.Click
        Dim myFileNames As New List(Of String)
        Dim myNode As New DevComponents.AdvTree.Node
        For Each myNode In lView.Nodes
            If myNode.IsSelected Then
                myFileNames.Add(myNode.Cells(7).Text)
            End If
        Next

        If myFileNames.Count = 0 Then Exit Sub
        Dim myPlug As New lanvaRex.myPlugin
        Dim MyRes As New List(Of String)
        myPlug.CreateWinInstance(myFileNames)
    End Sub
    Private Sub btnIntRenamer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntRenamer.Click
        Dim myFileNames As New List(Of String)
        Dim myNode As New DevComponents.AdvTree.Node
        For Each myNode In lView.Nodes
            If myNode.IsSelected Then
                myFileNames.Add(myNode.Cells(7).Text)
            End If
        Next

        If myFileNames.Count = 0 Then Exit Sub
        'Start the transcod-form
        Dim myPlug As New priviRa.myPlugin
        Dim MyRes As New List(Of String)
        myPlug.CreateWinInstance(myFileNames)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread started from the menu item. Each selected file gets its own
    ''' cAddFileToDB bound to dbPath.
    ''' </summary>
    Public Sub AddFileToDB()
        If lView.SelectedNodes.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        For Each myNode As DevComponents.AdvTree.Node In lView.Nodes
            If myNode.IsSelected Then
                Dim myFile As String = myNode.Cells(7).Text
                Dim add As New cAddFileToDB
                Dim strFi As New System.IO.FileInfo(myFile)
                add.dbPath = dbPath
                add.AddFileToDB(strFi)
                add = Nothing
                System.GC.Collect()
            End If
        Next
        dbRefresh()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The click returns immediately, and AddFileToDB does the work on the new thread.
    ''' </summary>
    Private Sub AddFileToDBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFileToDBToolStripMenuItem.Click
        Dim myThread As New Threading.Thread(AddressOf AddFileToDB)
        myThread.Start()
    End Sub
    Private Sub btnLastFM_Cover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFM_Cover.Click
        LoadCoverFromLastFM()
    End Sub

#End Region

#Region "Search Files and Information"

    ''' <summary>
    ''' Fixed drives are always listed. Network drives appear only with LoadNASAtStart, CD drives
    ''' only with LoadCDAtStart, and other drive types never. The backslash is stripped from the
    ''' name, so "C:\" shows as "C:".
    ''' </summary>
    Public Sub LoadRootTree()

        Dim driveList As IO.DriveInfo() = IO.DriveInfo.GetDrives()
        advTree1.BeginUpdate()

        For Each driveInfo As IO.DriveInfo In driveList

            If driveInfo.DriveType = IO.DriveType.Fixed Then
                Dim nodeDrive As New DevComponents.AdvTree.Node
                nodeDrive.Tag = driveInfo
                nodeDrive.Text = driveInfo.Name.Replace("\", "")
                nodeDrive.Image = My.Resources.HardDrive
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell("Local Disk"))
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell())
                advTree1.Nodes.Add(nodeDrive)
                ' Visible shows the arrow before any folder is loaded. Subfolders are added on
                ' first expand.
                nodeDrive.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
            End If
            If driveInfo.DriveType = IO.DriveType.Network And My.Settings.LoadNASAtStart = True Then
                Dim nodeDrive As New DevComponents.AdvTree.Node
                nodeDrive.Tag = driveInfo
                nodeDrive.Text = driveInfo.Name.Replace("\", "")
                nodeDrive.Image = My.Resources.harddisk_network
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell("Local Disk"))
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell())
                advTree1.Nodes.Add(nodeDrive)
                nodeDrive.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
            End If
            If driveInfo.DriveType = IO.DriveType.CDRom And My.Settings.LoadCDAtStart = True Then
                Dim nodeDrive As New DevComponents.AdvTree.Node
                nodeDrive.Tag = driveInfo
                nodeDrive.Text = driveInfo.Name.Replace("\", "")
                nodeDrive.Image = My.Resources.cd_gold
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell("Local Disk"))
                nodeDrive.Cells.Add(New DevComponents.AdvTree.Cell())
                advTree1.Nodes.Add(nodeDrive)
                nodeDrive.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
            End If
        Next
        advTree1.EndUpdate()
        _RightAlignFileSizeStyle = New DevComponents.DotNetBar.ElementStyle()
        _RightAlignFileSizeStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far

    End Sub

    ''' <summary>
    ''' nAllows is True only while the node has no children, so subfolders are added once. Later
    ''' expansions only reload the file list.
    ''' </summary>
    Private Sub advTree1_BeforeExpand(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeCancelEventArgs) Handles advTree1.BeforeExpand
        Dim parent As DevComponents.AdvTree.Node = e.Node
        Dim nAllows As Boolean
        If parent.Nodes.Count > 0 Then
            nAllows = False
        Else
            nAllows = True
        End If
        If TypeOf parent.Tag Is IO.DriveInfo Then
            'The tag is a DriveInfo instance, ensure its expanded, but
            'not when a new node is selected
            advTree1.BeginUpdate()
            Dim drive As IO.DriveInfo = DirectCast(parent.Tag, IO.DriveInfo)
            LoadDirectories(parent, drive.RootDirectory, nAllows)
            ' Auto hides the arrow again if the drive root turned out to have no subfolders.
            parent.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Auto
            advTree1.EndUpdate(True)

        ElseIf TypeOf parent.Tag Is IO.DirectoryInfo Then
            Dim aType As Boolean = nAllows
            'The tag is a directory
            LoadDirectories(parent, DirectCast(parent.Tag, IO.DirectoryInfo), aType)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same load-once rule as BeforeExpand and also switches to the player grid tab. Any
    ''' exception while loading is ignored.
    ''' </summary>
    Private Sub advTree1_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles advTree1.NodeClick
        tabPlayGrid.SelectedTab = tabPlayerGrid
        Dim parent As DevComponents.AdvTree.Node = e.Node
        Dim nAllows As Boolean
        If parent.Nodes.Count > 0 Then
            nAllows = False
        Else
            nAllows = True
        End If
        Try
            If TypeOf parent.Tag Is IO.DriveInfo Then
                'The tag is a DriveInfo instance, ensure its expanded, but
                'not when a new node is selected
                advTree1.BeginUpdate()
                Dim drive As IO.DriveInfo = DirectCast(parent.Tag, IO.DriveInfo)
                LoadDirectories(parent, drive.RootDirectory, nAllows)
                parent.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Auto
                advTree1.EndUpdate(True)

            ElseIf TypeOf parent.Tag Is IO.DirectoryInfo Then
                Dim aType As Boolean = nAllows
                'The tag is a directory
                LoadDirectories(parent, DirectCast(parent.Tag, IO.DirectoryInfo), aType)
            End If
        Catch ex As Exception

        End Try
    End Sub

    'Diese Funktion checkt, ob in dem Verzeichnis unter-Verzeichnisse sind
    Private Sub LoadDirectories(ByVal parent As DevComponents.AdvTree.Node, ByVal directoryInfo As IO.DirectoryInfo, ByVal aType As Boolean)
        If aType Then
            'Nun nach Unterverzeichnissen schauen, die nächste Ebene laden
            If directoryInfo.Attributes = IO.FileAttributes.System Then Exit Sub
            Try
                Dim directories As IO.DirectoryInfo() = directoryInfo.GetDirectories
                For Each info As IO.DirectoryInfo In directories
                    If (CInt(info.Attributes) And 2) <> 2 Then
                        Dim nodeDirectory As New DevComponents.AdvTree.Node
                        nodeDirectory.Tag = info
                        nodeDirectory.Text = info.Name
                        nodeDirectory.Image = My.Resources.FolderClosed
                        nodeDirectory.ImageExpanded = My.Resources.FolderOpen
                        nodeDirectory.Cells.Add(New DevComponents.AdvTree.Cell("Local Folder"))
                        nodeDirectory.Cells.Add(New DevComponents.AdvTree.Cell(CStr(info.CreationTime)))
                        ' The expand arrow shows before the folder is read. Its children are
                        ' loaded on first expand.
                        nodeDirectory.ExpandVisibility = DevComponents.AdvTree.eNodeExpandVisibility.Visible
                        parent.Nodes.Add(nodeDirectory)
                    End If
                Next
            Catch ex As Exception
                ' If GetDirectories fails, the file list is not rebuilt and keeps its previous
                ' content.
                Exit Sub
            End Try
        End If

        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()
        ' GetFiles is outside the Try, so its exceptions reach the caller. NodeClick catches them,
        ' BeforeExpand does not.
        Dim FilesContent As IO.FileInfo() = directoryInfo.GetFiles()
        lView.BeginUpdate()
        Me.Cursor = Cursors.WaitCursor


        'Check alle Files
        For Each info As IO.FileInfo In FilesContent
            ' The extension is lower-cased before the check, so ".MP3" is passed as ".mp3".
            If ProofExtension(LCase(info.Extension)) = True Then
                LoadFileToList(info.FullName)
            End If
        Next
        lView.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The image is written to the same temp file, simage.jpg, on every call, overwriting the
    ''' previous one. If that write fails, the audio file is left untouched.
    ''' </summary>
    Public Sub SaveImageToFile(ByVal strFile As String, ByVal mImg As Image)
        'Save image to temp

        Dim sTemp As String
        Dim strTemp As String = ""
        sTemp = My.Computer.FileSystem.SpecialDirectories.Temp
        Try
            mImg.Save(Path.Combine(sTemp, "simage.jpg"))
            strTemp = Path.Combine(sTemp, "simage.jpg")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Dim strFile1 As String = strFile
        Dim objfi As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFile1)
        ' Only files with an accepted extension get the cover. All errors while tagging are
        ' ignored.
        If ProofExtension(LCase(objfi.Extension)) = False Then Exit Sub

        Try
            Dim myTag As New AudioGenie2
            myTag.DisablePopupKey("YOUR_AUDIOGENIE_KEY")
            myTag.AUDIOAnalyzeFile(objfi.FullName)

            myTag.ID3V2SetPicture(strTemp, "by GX::Transcoder", 1, PictureType.COVER_FRONT, PictureLink.AS_PICTURE)
            myTag.ID3V2SaveChangesToFile(objfi.FullName)
            myTag.AUDIOSaveChangesToFile(objfi.FullName)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty path returns before clearing, so the previous file's properties stay shown.
    ''' </summary>
    Public Sub getProperties(ByVal strFile As String)
        'Gets the Property Info for this File
        If strFile = "" Then Exit Sub
        tProperties.Nodes.Clear()
        Dim f As New GenericTag(strFile)
        f.ReadFromTag()


        Dim item = New DevComponents.AdvTree.Node()
        item.Text = "Bitrate"
        item.Cells.Add(New DevComponents.AdvTree.Cell(CStr(f.Properties.AudioBitrate)))
        tProperties.Nodes.Add(item)

        Dim item2 = New DevComponents.AdvTree.Node()
        item2.Text = "Channels"
        item2.Cells.Add(New DevComponents.AdvTree.Cell(CStr(f.Properties.AudioChannels)))
        tProperties.Nodes.Add(item2)

        Dim item3 = New DevComponents.AdvTree.Node()
        item3.Text = "Samplerate"
        item3.Cells.Add(New DevComponents.AdvTree.Cell(CStr(f.Properties.AudioSampleRate)))
        tProperties.Nodes.Add(item3)

        Dim item4 = New DevComponents.AdvTree.Node()
        item4.Text = "Type"
        item4.Cells.Add(New DevComponents.AdvTree.Cell(f.Properties.Description))
        tProperties.Nodes.Add(item4)

        Dim item5 = New DevComponents.AdvTree.Node()
        item5.Text = "Tag types"
        item5.Cells.Add(New DevComponents.AdvTree.Cell(f.TagTypes.ToString))
        tProperties.Nodes.Add(item5)
        GC.Collect()

    End Sub

#End Region

    ''' <summary>
    ''' Poor stores 2, Good stores 4. The value goes to the database, then to the row, then to the
    ''' file tag. Setting Rating 0 shows the number, 1 sets a pin image, and 2 sets a node style.
    ''' </summary>
    Private Sub PoorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBtnRatePoor.Click

        If lView.SelectedNodes.Count = 0 Then Exit Sub
        For Each myNodeS As DevComponents.AdvTree.Node In lView.Nodes
            If myNodeS.IsSelected Then
                Dim sSQL As String = "Update files set Rating=2 where FullName = '" & Replace(myNodeS.Cells(7).Text, "'", "''") & "'"
                ExecuteNonQuery(sSQL, dbPath)
                Select Case My.Settings.Rating
                    Case 0 : myNodeS.Text = 2
                    Case 1 : myNodeS.Image = My.Resources.pin_orange
                    Case 2 : myNodeS.Style = DevComponents.AdvTree.NodeStyles.Orange
                End Select
                ' The database row is already updated when the tag write runs. An exception here
                ' leaves the database and the file tag holding different ratings.
                SetPopularimeter(2, myNodeS.Cells(7).Text)
            End If
        Next
    End Sub

    Private Sub FineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBtnRateGood.Click
        If lView.SelectedNodes.Count = 0 Then Exit Sub
        For Each myNodeS As DevComponents.AdvTree.Node In lView.Nodes
            If myNodeS.IsSelected Then
                Dim sSQL As String = "Update files set Rating=4 where FullName = '" & Replace(myNodeS.Cells(7).Text, "'", "''") & "'"
                ExecuteNonQuery(sSQL, dbPath)
                Select Case My.Settings.Rating
                    Case 0 : myNodeS.Text = 4
                    Case 1 : myNodeS.Image = My.Resources.pin_blue
                    Case 2 : myNodeS.Style = DevComponents.AdvTree.NodeStyles.Blue
                End Select
                SetPopularimeter(4, myNodeS.Cells(7).Text)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rate Bad, OK and Excellent store 1, 3 and 5, their place in the Rate menu, as Poor and Good
    ''' store theirs.
    ''' </summary>
    Private Sub mBtnRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBtnRateBad.Click, mBtnRateOK.Click, mBtnRateExcellent.Click
        Dim iRating As Integer = mMenuRate.DropDownItems.IndexOf(sender) + 1
        For Each myNodeS As DevComponents.AdvTree.Node In lView.SelectedNodes
            ExecuteNonQuery("Update files set Rating=@0 where FullName = @1", dbPath, iRating, myNodeS.Cells(7).Text)
            Select Case My.Settings.Rating
                Case 0 : myNodeS.Text = iRating
                Case 1 : myNodeS.Image = Choose(iRating, My.Resources.pin_red, My.Resources.pin_orange, My.Resources.pin_yellow, My.Resources.pin_blue, My.Resources.pin_green)
                Case 2 : myNodeS.Style = Choose(iRating, NodeStyles.Red, NodeStyles.Orange, NodeStyles.Yellow, NodeStyles.Blue, NodeStyles.Green)
            End Select
            SetPopularimeter(iRating, myNodeS.Cells(7).Text)
        Next
    End Sub

    ''' <summary>
    ''' A mood is stored as its place in the Mood menu, 1 (Wild) to 6 (Asleeping), the number the
    ''' Mood nodes of the database tree ask for.
    ''' </summary>
    Private Sub mnuMoodItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWild.Click, mnuQuickly.Click, mnuCheerful.Click, mnuRelaxed.Click, mnuGloomy.Click, mnuAsleeping.Click
        For Each myNodeS As DevComponents.AdvTree.Node In lView.SelectedNodes
            ExecuteNonQuery("Update files set Mood=@0 where FullName = @1", dbPath, mnuMood.DropDownItems.IndexOf(sender) + 1, myNodeS.Cells(7).Text)
        Next
    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        For Each myNodeS As DevComponents.AdvTree.Node In lView.Nodes
            lView.SelectedNodes.Add(myNodeS)
        Next
    End Sub

    Private Sub mnuSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectNone.Click
        lView.SelectedNodes.Clear()
    End Sub
    Public Function SetPopularimeter(ByVal iValue As Integer, ByVal strFile As String, Optional ByVal iPlaycount As Long = 0) As Boolean
        'Set the popularimeter-value-field
        If InStr(strFile, "http://") Or InStr(strFile, "iTunes") Then
            Exit Function
        End If
        If strFile = "" Then Exit Function
        Dim mPop As New Popularimeter(iPlaycount, iValue, "GX::Transcoder v5")
        Dim strTemp As System.IO.FileInfo = New System.IO.FileInfo(strFile)
        If strTemp.Exists = False Then Return False
        Dim mTag As New GenericTag(strFile)
        mTag.ReadFromTag()
        ' Clearing before Add leaves exactly one popularimeter entry in the tag, replacing any
        ' entry already there.
        mTag.Popularimeter.Clear()
        mTag.Popularimeter.Add(mPop)
        mTag.SaveToTag()
    End Function
#Region "Lyrics & Tag"

    ''' <summary>
    ''' Needs non-empty cells 2 and 3 of the first selected row. They are passed to the search as
    ''' cell 3 first, then cell 2.
    ''' </summary>
    Private Sub btnGetLyrics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetLyrics.Click
        If lView.SelectedNodes.Count = 0 Then Exit Sub
        If lView.SelectedNodes(0).Cells(2).Text = "" Or lView.SelectedNodes(0).Cells(3).Text = "" Then Exit Sub
        Dim gw As New gxLyricsWikiAPI.myAPI
        Dim mRes As String
        mRes = gw.searchTitel(lView.SelectedNodes(0).Cells(3).Text, lView.SelectedNodes(0).Cells(2).Text)
        ' Only these four letters are replaced. Other accented letters are shown as received.
        mRes = Replace(mRes, "Ã¼", "ü")
        mRes = Replace(mRes, "Ã¤", "ä")
        mRes = Replace(mRes, "ÃŸ", "ß")
        mRes = Replace(mRes, "Ã¶", "ö")
        txtLyrics.Text = mRes.ToString()
    End Sub

    ''' <summary>
    ''' Acts only when exactly one row is selected. The path comes from the node's Tag, not from
    ''' cell 7. Save errors are ignored.
    ''' </summary>
    Private Sub btnSaveLyrics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLyrics.Click

        Dim sSQL(0) As String
        Dim dt(0) As String
        If lView.SelectedNodes.Count = 1 Then
            Dim mFile As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(lView.SelectedNodes(0).Tag)
            Dim File As TagLib.File
            Dim mInf As String = LCase(mFile.Extension)
            File = TagLib.File.Create(mFile.FullName)
            File.Tag.Lyrics = txtLyrics.Text
            Try
                File.Save()
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Delegate Sub _readIDTagToTab(ByVal strFile As String)

    ''' <summary>
    ''' Sets a text box of the ID tag page from any thread.
    ''' </summary>
    Private Sub SetIDText(ByVal ctl As Control, ByVal strText As String)
        If ctl.InvokeRequired Then
            ctl.Invoke(New Action(Of Control, String)(AddressOf SetIDText), ctl, strText)
        Else
            ctl.Text = strText
        End If
    End Sub

    Private Sub SetTitleText(ByVal strText As String)
        SetIDText(txtIDTitle, strText)
    End Sub

    Private Sub SetArtistText(ByVal strText As String)
        SetIDText(txtIDArtist, strText)
    End Sub

    Private Sub SetAlbumText(ByVal strText As String)
        SetIDText(txtIDAlbum, strText)
    End Sub

    Private Sub SetTrackText(ByVal strText As String)
        SetIDText(txtIDTrack, strText)
    End Sub

    Private Sub SetyearText(ByVal strText As String)
        SetIDText(txtIDYear, strText)
    End Sub

    Private Sub SetGenreText(ByVal strText As String)
        SetIDText(txtIDGenre, strText)
    End Sub
    ''' <summary>
    ''' btnIDSave.Tag is cleared first and set to strFile only after the tag was read. If
    ''' ReadFromTag throws, Tag stays "" and btnIDSave_Click does nothing.
    ''' </summary>
    Public Sub ReadIDTagToTab(ByVal strFile As String)
        'Get all Information to have them editable
        If lblPlayCountCount.InvokeRequired Then
            Dim d As New _readIDTagToTab(AddressOf ReadIDTagToTab)
            Me.Invoke(d, New Object() {Me.Text})
            SetTitleText("")
            SetArtistText("")
            SetAlbumText("")
            SetTrackText("")
            SetyearText("")
            SetGenreText("")
            btnIDSave.Tag = ""
            Dim myTag As New GenericTag(strFile)
            myTag.ReadFromTag()
            SetTitleText(myTag.Title)
            SetArtistText(myTag.FirstAlbumArtist)
            ' Falls back to the first performer when the tag has no album artist.
            If txtIDArtist.Text = "" Then SetArtistText(myTag.FirstPerformer)
            SetAlbumText(myTag.Album)
            SetTrackText(myTag.Track)
            SetyearText(myTag.Year)
            SetGenreText(myTag.FirstGenre)
            btnIDSave.Tag = strFile

        Else
            txtIDTitle.Text = ""
            txtIDArtist.Text = ""
            txtIDAlbum.Text = ""
            txtIDTrack.Text = ""
            txtIDYear.Text = ""
            txtIDGenre.Text = ""
            btnIDSave.Tag = ""
            Dim myTag As New GenericTag(strFile)
            myTag.ReadFromTag()
            txtIDTitle.Text = myTag.Title
            txtIDArtist.Text = myTag.FirstAlbumArtist
            If txtIDArtist.Text = "" Then txtIDArtist.Text = myTag.FirstPerformer
            txtIDAlbum.Text = myTag.Album
            txtIDTrack.Text = myTag.Track
            txtIDYear.Text = myTag.Year
            txtIDGenre.Text = myTag.FirstGenre
            btnIDSave.Tag = strFile
        End If
    End Sub
    Public Sub ClearID()

    End Sub

    ''' <summary>
    ''' Only a file on this machine gets tags; web streams and iTunes tracks are left alone.
    ''' </summary>
    Private Function CheckFilename(ByVal strFile As String) As Boolean
        Return File.Exists(strFile)
    End Function
    ''' <summary>
    ''' With one row selected, every box is written to the file named in btnIDSave.Tag. With several
    ''' rows, artist, album, year and genre from the boxes go to each selected file, while title and
    ''' track stay per file.
    ''' </summary>
    Private Sub btnIDSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIDSave.Click

        If btnIDSave.Tag.ToString = "" Then Exit Sub
        Dim aInfo As New List(Of String)
        Dim aInfo2 As New List(Of String)
        Me.Cursor = Cursors.WaitCursor
        If lView.SelectedNodes.Count = 1 Then
            Dim mSelFile As String = btnIDSave.Tag.ToString
            If CheckFilename(mSelFile) = False Then Exit Sub
            Dim myTag As New GenericTag(mSelFile)
            myTag.ReadFromTag()

            myTag.Title = txtIDTitle.Text
            myTag.AlbumArtists.Clear() : myTag.Performers.Clear()
            ' The single artist box feeds both Performers and AlbumArtists.
            aInfo.Add(txtIDArtist.Text) : myTag.Performers = aInfo : myTag.AlbumArtists = aInfo
            myTag.Album = txtIDAlbum.Text
            myTag.Track = txtIDTrack.Text
            myTag.Year = txtIDYear.Text
            myTag.Genres.Clear() : aInfo2.Add(txtIDGenre.Text) : myTag.Genres = aInfo2
            myTag.SaveToTag()

        Else
            For Each myNodeS As DevComponents.AdvTree.Node In lView.Nodes
                If myNodeS.IsSelected Then
                    Dim mSelFile As String = myNodeS.Tag
                    If CheckFilename(mSelFile) = False Then Continue For
                    Dim myTag As New GenericTag(mSelFile)
                    myTag.ReadFromTag()

                    ' Title and track are read and written back unchanged, so a batch edit keeps
                    ' them per file.
                    Dim mDisk As String = myTag.Track
                    Dim mTitle = myTag.Title
                    myTag.Title = mTitle
                    myTag.Track = mDisk

                    myTag.AlbumArtists.Clear() : myTag.Performers.Clear()
                    aInfo = New List(Of String) From {txtIDArtist.Text} : myTag.AlbumArtists = aInfo : myTag.Performers = aInfo
                    myTag.Album = txtIDAlbum.Text
                    myTag.Year = txtIDYear.Text
                    myTag.Genres.Clear() : aInfo2 = New List(Of String) From {txtIDGenre.Text} : myTag.Genres = aInfo2
                    myTag.SaveToTag()

                End If
            Next
        End If
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#End Region


    Private Sub btnIDSaveDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIDSaveDB.Click
        Dim strAlbumArtists(0) As String
        ' The save button's Tag holds the full name of the file loaded in the editor, so an empty
        ' Tag means there is nothing to save.
        If Me.btnIDSave.Tag.ToString = "" Then Exit Sub
        Dim lstAlbumArtists As New List(Of String)
        Dim lstGenres As List(Of String) = New List(Of String)
        Dim strIDFullName As String = ""
        Dim strSQL As String = ""
        Dim cNodeIdent As Node

        Me.Cursor = Cursors.WaitCursor
        ' A single selection writes every editor field to the file. A multiple selection keeps
        ' each file's own title and track number and applies only the shared album, artist, year
        ' and genre.
        If Me.lView.SelectedNodes.Count = 1 Then
            strIDFullName = Me.btnIDSave.Tag.ToString
            Dim tg As New GenericTag(strIDFullName)
            tg.ReadFromTag()
            tg.Title = Me.txtIDTitle.Text
            tg.Album = Me.txtIDAlbum.Text
            ' CInt throws on empty or non-numeric text, so the save stops here before either the
            ' file or the database is written.
            tg.Track = CInt(Me.txtIDTrack.Text)
            tg.Year = CInt(Me.txtIDYear.Text)
            tg.AlbumArtists.Clear()
            tg.Performers.Clear()
            lstAlbumArtists.Add(Me.txtIDArtist.Text)
            tg.Performers = lstAlbumArtists
            tg.AlbumArtists = lstAlbumArtists
            tg.Genres.Clear()
            lstGenres.Add(Me.txtIDGenre.Text)
            tg.Genres = lstGenres
            tg.SaveToTag()

            ' The tag is written to the file before the database row is updated, so a failing
            ' SaveToTag leaves the row unchanged. The row is matched on FullName.
            strSQL = "Update files set Title=" & SqlText(Me.txtIDTitle.Text) & ",  " & _
                "Artist=" & SqlText(Me.txtIDArtist.Text) & ",  " & _
            "Album=" & SqlText(Me.txtIDAlbum.Text) & ",  " & _
            "Track=" & SqlText(Me.txtIDTrack.Text) & ",  " & _
            "Year=" & SqlText(Me.txtIDYear.Text) & ",  " & _
            "Genre=" & SqlText(Me.txtIDGenre.Text) & "  " & _
            "where FullName = " & SqlText(strIDFullName)

            modSQL.ExecuteNonQuery(strSQL, dbPath)
        Else

            For Each cNodeIdent In Me.lView.Nodes
                If cNodeIdent.IsSelected Then

                    Dim strTrack As String

                    strIDFullName = CStr(cNodeIdent.Tag)
                    Dim strTitle As String
                    Dim tg As New GenericTag(strIDFullName)
                    ' Reading the existing tag first is what lets each file keep its own title and
                    ' track number.
                    tg.ReadFromTag()

                    strTitle = tg.Title
                    strTrack = CStr(tg.Track)
                    tg.Title = strTitle
                    tg.Album = Me.txtIDAlbum.Text
                    tg.Track = CInt(strTrack)
                    tg.Year = CInt(Me.txtIDYear.Text)
                    tg.AlbumArtists.Clear()
                    tg.Performers.Clear()
                    lstAlbumArtists = New List(Of String) From {Me.txtIDArtist.Text}
                    tg.AlbumArtists = lstAlbumArtists
                    tg.Performers = lstAlbumArtists
                    tg.Genres.Clear()
                    lstGenres = New List(Of String) From {Me.txtIDGenre.Text}
                    tg.Genres = lstGenres

                    tg.SaveToTag()

                    ' Title and Track come from the file's tag, not from the editor fields.
                    strSQL = "Update files set Title=" & SqlText(strTitle) & ",  " & _
                     "Artist=" & SqlText(Me.txtIDArtist.Text) & ",  " & _
                    "Album=" & SqlText(Me.txtIDAlbum.Text) & ",  " & _
                    "Track=" & SqlText(strTrack) & ",  " & _
                    "Year=" & SqlText(Me.txtIDYear.Text) & ",  " & _
                    "Genre=" & SqlText(Me.txtIDGenre.Text) & "  " & _
                    "where FullName = " & SqlText(strIDFullName)

                    modSQL.ExecuteNonQuery(strSQL, dbPath)

                End If
            Next
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Tag Title, Tag Artist and Tag Album write that box of the ID tag page into the tag and the
    ''' database row of each selected file.
    ''' </summary>
    Private Sub btnTagField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTagTitle.Click, btnTagArtist.Click, btnTagAlbum.Click
        For Each myNodeS As DevComponents.AdvTree.Node In lView.SelectedNodes
            If CheckFilename(myNodeS.Tag) = False Then Continue For
            Dim myTag As New GenericTag(myNodeS.Tag)
            Dim sText As String = ""
            myTag.ReadFromTag()
            Select Case sender.Name
                Case "btnTagTitle" : sText = txtIDTitle.Text : myTag.Title = sText
                Case "btnTagArtist" : sText = txtIDArtist.Text : myTag.Performers = New List(Of String) From {sText} : myTag.AlbumArtists = myTag.Performers
                Case "btnTagAlbum" : sText = txtIDAlbum.Text : myTag.Album = sText
            End Select
            myTag.SaveToTag()
            ExecuteNonQuery("Update files set " & Mid(sender.Name, 7) & "=@0 where FullName = @1", dbPath, sText, myNodeS.Tag)
        Next
    End Sub

    'quotes a value as an SQL string literal
    Private Shared Function SqlText(ByVal value As String) As String
        ' Doubling each single quote keeps the value inside one literal. For example, O'Brien
        ' becomes 'O''Brien'.
        Return "'" & Replace(value, "'", "''") & "'"
    End Function

    ''' <summary>
    ''' Builds the library statistics as one text from the lstTrans labels and shows it in a message
    ''' box. It runs on a worker thread started by btnDBInfo_Click.
    ''' </summary>
    Public Sub DBInfo()
        'create string containing info

        Dim strQuery As String
        Dim myTable As DataTable
        Dim counter As Long
        Dim numHigh As Long
        Dim numStandard As Long
        Dim numLow As Long
        Dim infoString As String
        Dim iHours As Long
        Dim newLongDurTemp As Long
        Dim longDurTemp As Long, iShortNames As Long

        Dim numFiles As Long, numArtists As Long, numAlbums As Long


        'Get number of titles
        strQuery = "Select * from files group by fullname"
        myTable = modSQL.GetDataTable(strQuery, dbPath)
        numFiles = myTable.Rows.Count

        'Get number of artists
        strQuery = "Select * from files group by Artist"
        myTable = modSQL.GetDataTable(strQuery, dbPath)
        numArtists = myTable.Rows.Count

        'Get number of albums
        strQuery = "Select * from files group by Album"
        myTable = modSQL.GetDataTable(strQuery, dbPath)
        numAlbums = myTable.Rows.Count

        'get total time
        strQuery = "Select sum(duration) as mDuration from files"
        myTable = modSQL.GetDataTable(strQuery, dbPath)
        Try
            ' sum(duration) is NULL when the table has no rows, and CLng of DBNull throws. An
            ' empty library therefore shows the lstTrans(11) message and no statistics.
            longDurTemp = CLng(myTable.Rows(0).Item(0))
        Catch ex As Exception
            MsgBox(lstTrans(11).ToString, MsgBoxStyle.Information, "Info")
            Exit Sub
        End Try

        infoString = ""
        infoString &= lstTrans(0).ToString & vbLf
        infoString &= "___________________________________________________" & vbLf

        infoString &= lstTrans(1).ToString & numFiles & vbLf
        infoString &= lstTrans(2).ToString & numArtists & vbLf
        infoString &= lstTrans(3).ToString & numAlbums & vbLf

        iShortNames = 0

        ' Duration is treated as seconds. Fix drops the fraction instead of rounding. For example,
        ' 7,500 gives 125 minutes, which splits into 2 hours and 5 minutes, shown as 02:05.
        newLongDurTemp = CLng(Fix(longDurTemp / 60))
        If newLongDurTemp >= 60 Then
            iHours = CLng(Fix(newLongDurTemp / 60))
        End If

        newLongDurTemp = newLongDurTemp - (iHours * 60)

        infoString &= lstTrans(4).ToString & Format(iHours, "#00") & ":" & Format(newLongDurTemp, "00") & " hours" & vbLf

        'get bitrates of all tracks
        strQuery = "Select * from files"
        myTable = modSQL.GetDataTable(strQuery, dbPath)

        Dim numEntries As Long
        numEntries = myTable.Rows.Count

        'loop through and count to low&standard&high
        For counter = 0 To numEntries - 1
            ' Each row falls into exactly one band: 112 or less is low, 113 to 192 is standard,
            ' and above 192 is high.
            If myTable.Rows.Item(CInt(counter)).Item("Bitrate") <= 112 Then
                numLow += 1
            End If
            If myTable.Rows.Item(CInt(counter)).Item("Bitrate") > 112 And myTable.Rows.Item(CInt(counter)).Item("bitrate") <= 192 Then
                numStandard += 1
            End If
            If myTable.Rows.Item(CInt(counter)).Item("Bitrate") > 192 Then
                numHigh += 1
            End If
        Next

        infoString &= lstTrans(5).ToString & numLow & vbLf
        infoString &= lstTrans(6).ToString & numStandard & vbLf
        infoString &= lstTrans(7).ToString & numHigh & vbLf

        ' Lists each DB value with the number of tracks stored under it.
        strQuery = "Select DB as mName, count(DB) from files group by DB"
        myTable = modSQL.GetDataTable(strQuery, dbPath)

        infoString &= vbLf & lstTrans(8).ToString & vbLf
        infoString &= "___________________________________________________" & vbLf

        numEntries = myTable.Rows.Count
        For counter = 0 To numEntries - 1
            infoString &= myTable.Rows.Item(CInt(counter)).Item(0).ToString & " : " & myTable.Rows.Item(CInt(counter)).Item(1).ToString & vbLf
        Next

        'get size
        strQuery = "Select sum(Size) as gSize from files"
        myTable = modSQL.GetDataTable(strQuery, dbPath)

        infoString &= lstTrans(9).ToString & Format((myTable.Rows(0).Item(0) / 1024 / 1024), "#,##0") & " MB"
        MsgBox(infoString, MsgBoxStyle.Information, lstTrans(10).ToString)


    End Sub
    Private Sub btnDBInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBInfo.Click
        ' A new Thread is a foreground thread by default, so the process stays alive until the
        ' statistics box is closed.
        Dim th As New Thread(AddressOf DBInfo)
        th.Start()
    End Sub
    Private Sub txtDBFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDBFilter.KeyDown
        If e.KeyCode = Keys.Enter Then
            FilterTree()
        End If
    End Sub
    Private Sub txtTrackFilter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTrackFilter.KeyDown
        If e.KeyCode = Keys.Enter Then
            FilterList()
        End If
    End Sub
    Public Sub FilterTree()

        Dim item As New DevComponents.AdvTree.Node
        Dim found As Boolean = False
        Dim child As New DevComponents.AdvTree.Node

        ' The first pass only checks whether any child matches. If nothing matches, the tree is
        ' left as it was and a message is shown instead of every entry being hidden. The playlist,
        ' mood and rating branches are never filtered.
        For Each item In Me.tvDB.Nodes
            If item.HasChildNodes = True And item.Tag <> "mCPlaylist" And item.Tag <> "mPlaylists" _
            And item.Tag <> "mMood" And item.Tag <> "mRating" Then
                For Each child In item.Nodes
                    Try
                        ' This pass requires the text at the very start of a child's name. The
                        ' hiding pass below keeps any child that contains the text anywhere.
                        If InStr(1, LCase(child.Text), LCase(Me.txtDBFilter.Text), CompareMethod.Text) = 1 Then found = True

                    Catch ex As Exception
                    End Try

                Next
            End If
        Next

        If found = True Then
            For Each item In Me.tvDB.Nodes
                If item.HasChildNodes = True And item.Tag <> "mCPlaylist" And item.Tag <> "mPlaylists" _
              And item.Tag <> "mMood" And item.Tag <> "mRating" Then
                    For Each child In item.Nodes
                        Try
                            ' InStr returns the start position for an empty search text, so an
                            ' empty filter makes every child visible again.
                            If InStr(1, LCase(child.Text), LCase(Me.txtDBFilter.Text), CompareMethod.Text) = 0 Then
                                child.Visible = False
                            Else
                                child.Visible = True
                            End If
                        Catch ex As Exception
                        End Try

                    Next
                End If
            Next
        Else
            MsgBox(lstTrans(32), MsgBoxStyle.Exclamation, lstTrans(28))
        End If
    End Sub
    Private Sub btnDBFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDBFilter.Click
        FilterTree()

    End Sub
    Public Sub FilterList()

        ' Any exception while filtering is ignored, which leaves the rows in whatever visibility
        ' state they had reached.
        Try
            Dim found As Boolean = False
            Dim item As Node
            Dim foundAny As Boolean = False
            Dim child As Cell

            For Each item In Me.lView.Nodes
                found = False
                For Each child In item.Cells
                    ' Any cell containing the text, in any position and ignoring case, counts as a
                    ' match. An empty filter matches every row and shows the whole list.
                    If InStr(child.Text, Me.txtTrackFilter.Text, CompareMethod.Text) > 0 Then
                        foundAny = True
                    End If
                Next
            Next


            If foundAny = True Then
                For Each item In Me.lView.Nodes
                    found = False

                    For Each child In item.Cells
                        If InStr(child.Text, Me.txtTrackFilter.Text, CompareMethod.Text) > 0 Then
                            found = True
                        End If
                    Next

                    If found = True Then
                        item.Visible = True
                    Else
                        item.Visible = False
                    End If
                Next
            Else
                MsgBox(lstTrans(32), MsgBoxStyle.Exclamation, lstTrans(28))
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnFileFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileFilter.Click
        FilterList()
    End Sub
    Public Sub LoadCountryCodes()
        Dim newLine As String = ""
        Dim words As String()
        Dim fp As String
        ' The file must sit next to the executable, or StreamReader throws. Only the text before
        ' the first ';' of each line is added, and an empty line adds an empty entry.
        fp = My.Application.Info.DirectoryPath & "\ISO3661.countrycodes"
        Dim sr As StreamReader = New StreamReader(fp)

        While Not sr.EndOfStream
            newLine = sr.ReadLine()
            words = newLine.Split(";"c)
            Me.cmbLFMCountry.Items.Add(words(0))
        End While
    End Sub

    'save changes by using currently selected settings
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        '*** LOAD AT START
        My.Settings.LoadCDAtStart = Me.chkLoadCD.Checked
        ' Apply changes the settings in memory only. btnSave_Click repeats every assignment and
        ' then calls My.Settings.Save, so a setting added here must be added there too.
        My.Settings.LoadNASAtStart = Me.chkLoadNAS.Checked

        '*** RATING
        If optRating1.Checked = True Then My.Settings.Rating = 0
        ' Rating is stored as 0 to 4 for the five options. If none is checked, the previous value
        ' stays.
        If optRating2.Checked = True Then My.Settings.Rating = 1
        If optRating3.Checked = True Then My.Settings.Rating = 2
        If optRating4.Checked = True Then My.Settings.Rating = 3
        If optRating5.Checked = True Then My.Settings.Rating = 4

        '*** FULLSCREEN
        My.Settings.ShowArtistInfo = chkShowArtistInfo.Checked
        My.Settings.ShowLyrics = chkShowLyrics.Checked
        My.Settings.ShowArtistPic = chkShowArtistPic.Checked
        My.Settings.ShowVisuals = chkShowVisuals.Checked

        '*** SORT
        My.Settings.Sort2 = Me.cmbSort2.Text
        My.Settings.Sort1 = Me.cmbSort1.Text

        '*** OUTPUT DEVICE
        My.Settings.Device = Me.cmbDevice.SelectedIndex

        '*** MP3 CONVERTER BITRATE
        My.Settings.Bitrate = CLng(Me.cmbSampleRate.Text)

        '*** BUFFER LENGTH
        My.Settings.Buffer = Me.sldrBuffer.Value

        If (optRating1.Checked) Then
            My.Settings.CoverArt = False
        Else
            My.Settings.CoverArt = True
        End If
        My.Settings.CrossfadeTimer = Me.inpCrossfading.Value
        My.Settings.FadeInOutTime = Me.inpFadeIn.Value
        My.Settings.CrossfadeOn = Me.chkCrossfading.Checked
        My.Settings.FadeInOutOn = Me.chkFadeIn.Checked
        My.Settings.NoOnlineContent = Me.chkNoOnlineContent.Checked
        My.Settings.Device = Me.cmbDevice.SelectedIndex

        My.Settings.lastfm_pw = Me.txtLastFmPassword.Text
        My.Settings.lastfm_user = Me.txtLastFmUser.Text
        ' BarStyle is stored as 1 to 3, unlike Rating, which starts at 0.
        If optBarStyle1.Checked = True Then My.Settings.BarStyle = 1
        If optBarStyle2.Checked = True Then My.Settings.BarStyle = 2
        If optBarStyle3.Checked = True Then My.Settings.BarStyle = 3
        My.Settings.Scrobble = chkScrobble.Checked
        My.Settings.ScrobblerPercent = Me.sldrScrobblerPercent.Value
        My.Settings.RandomPlaylistCount = Me.txtRandomPlaylistCount.Value

        My.Settings.LFMCountry = Me.cmbLFMCountry.Text
        My.Settings.NoImageLastFM = Me.chkNoImageLastFM.Checked
        My.Settings.LastFMGroup = Me.txtLastFMGroup.Text

        ' The first Last.fm tree node is relabelled at once, so the new group name shows without a
        ' reload.
        Me.treeLastFM.Nodes(0).Text = My.Settings.LastFMGroup & " Group Artists"

        'iTunes Integration
        My.Settings.it_ip = Me.txtIT_Host.Text
        My.Settings.it_port = Me.txtIT_Port.Text
        My.Settings.it_use = Me.chkUseITunesRemote.Checked

        'Reloaded Integration
        My.Settings.lf_getlfmtags = Me.chkGetLFMTags.Checked
    End Sub

    'save changes by using currently selected settings and automatically save all settings
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '*** LOAD AT START
        My.Settings.LoadCDAtStart = Me.chkLoadCD.Checked
        My.Settings.LoadNASAtStart = Me.chkLoadNAS.Checked

        '*** RATING
        If optRating1.Checked = True Then My.Settings.Rating = 0
        If optRating2.Checked = True Then My.Settings.Rating = 1
        If optRating3.Checked = True Then My.Settings.Rating = 2
        If optRating4.Checked = True Then My.Settings.Rating = 3
        If optRating5.Checked = True Then My.Settings.Rating = 4

        '*** FULLSCREEN
        My.Settings.ShowArtistInfo = chkShowArtistInfo.Checked
        My.Settings.ShowLyrics = chkShowLyrics.Checked
        My.Settings.ShowArtistPic = chkShowArtistPic.Checked
        My.Settings.ShowVisuals = chkShowVisuals.Checked

        '*** SORT
        My.Settings.Sort2 = Me.cmbSort2.Text
        My.Settings.Sort1 = Me.cmbSort1.Text

        '*** OUTPUT DEVICE
        My.Settings.Device = Me.cmbDevice.SelectedIndex

        '*** MP3 CONVERTER BITRATE
        My.Settings.Bitrate = CLng(Me.cmbSampleRate.Text)

        '*** BUFFER LENGTH
        My.Settings.Buffer = Me.sldrBuffer.Value
        If (optRating1.Checked) Then
            My.Settings.CoverArt = False
        Else
            My.Settings.CoverArt = True
        End If
        My.Settings.CrossfadeTimer = Me.inpCrossfading.Value
        My.Settings.FadeInOutTime = Me.inpFadeIn.Value
        My.Settings.CrossfadeOn = Me.chkCrossfading.Checked
        My.Settings.FadeInOutOn = Me.chkFadeIn.Checked

        My.Settings.NoOnlineContent = Me.chkNoOnlineContent.Checked
        My.Settings.Device = Me.cmbDevice.SelectedIndex

        My.Settings.lastfm_pw = Me.txtLastFmPassword.Text
        My.Settings.lastfm_user = Me.txtLastFmUser.Text
        If optBarStyle1.Checked = True Then My.Settings.BarStyle = 1
        If optBarStyle2.Checked = True Then My.Settings.BarStyle = 2
        If optBarStyle3.Checked = True Then My.Settings.BarStyle = 3
        My.Settings.Scrobble = chkScrobble.Checked
        My.Settings.ScrobblerPercent = Me.sldrScrobblerPercent.Value
        My.Settings.RandomPlaylistCount = Me.txtRandomPlaylistCount.Value

        My.Settings.LFMCountry = Me.cmbLFMCountry.Text
        My.Settings.NoImageLastFM = Me.chkNoImageLastFM.Checked
        My.Settings.LastFMGroup = Me.txtLastFMGroup.Text

        ' Same relabelling as in Apply, done before the settings are written to disk.
        Me.treeLastFM.Nodes(0).Text = My.Settings.LastFMGroup & " Group Artists"

        'iTunes Integration
        My.Settings.it_ip = Me.txtIT_Host.Text
        My.Settings.it_port = Me.txtIT_Port.Text
        My.Settings.it_use = Me.chkUseITunesRemote.Checked

        'Reloaded Integration
        My.Settings.lf_getlfmtags = Me.chkGetLFMTags.Checked

        'save all settings
        My.Settings.Save()

    End Sub


#Region " Subs "
    ''' <summary>
    ''' Copies saved preferences into the settings page controls. Rating is stored zero-based: 0 to
    ''' 4 select optRating1 to optRating5, and any other value falls back to optRating1.
    ''' </summary>
    Public Sub loadSettings()

        ' ------------------------RATING---------------------------------
        Select Case My.Settings.Rating
            Case 0
                optRating1.Checked = True
            Case 1
                optRating2.Checked = True
            Case 2
                optRating3.Checked = True
            Case 3
                optRating4.Checked = True
            Case 4
                optRating5.Checked = True
            Case Else
                optRating1.Checked = True
        End Select


        ' ----------------------OPTIONS----------------------------------

        cmbLFMCountry.Text = My.Settings.LFMCountry
        chkShowArtistInfo.Checked = My.Settings.ShowArtistInfo
        chkShowLyrics.Checked = My.Settings.ShowLyrics
        chkShowArtistPic.Checked = My.Settings.ShowArtistPic
        chkShowVisuals.Checked = My.Settings.ShowVisuals

        ' ----------------------SORTING----------------------------------
        cmbSort1.Text = My.Settings.Sort1
        cmbSort2.Text = My.Settings.Sort2

        ' ----------------------AUDIO------------------------------------
        Try
            Dim dev As New Un4seen.Bass.BASS_DEVICEINFO()

            ' My.Settings.Device is passed as a BASS device number. Any exception here is
            ' swallowed, so the rest of the settings still load and cmbDevice keeps its previous
            ' text.
            Un4seen.Bass.Bass.BASS_GetDeviceInfo(My.Settings.Device, dev)
            cmbDevice.Text = dev.name

        Catch ex As Exception
            ' nothing
        End Try

        cmbSampleRate.Text = My.Settings.Bitrate

        sldrBuffer.Value = My.Settings.Buffer
        inpCrossfading.Value = My.Settings.CrossfadeTimer
        inpFadeIn.Value = My.Settings.FadeInOutTime
        chkCrossfading.Checked = My.Settings.CrossfadeOn
        chkFadeIn.Checked = My.Settings.FadeInOutOn

        ' ----------------LANGUAGE---------------------------------------
        chkNoOnlineContent.Checked = My.Settings.NoOnlineContent

        ' ----------------LASTFM---------------------------------------
        txtLastFmPassword.Text = My.Settings.lastfm_pw
        txtLastFmUser.Text = My.Settings.lastfm_user

        ' -------------AUDIO---------------------------------------------
        Select Case My.Settings.BarStyle
            Case 1
                optBarStyle1.Checked = True
            Case 2
                optBarStyle2.Checked = True
            Case 3
                optBarStyle3.Checked = True
        End Select

        ' ------------LASTFM----------------------------------------------
        chkScrobble.Checked = My.Settings.Scrobble
        sldrScrobblerPercent.Value = My.Settings.ScrobblerPercent

        ' -------------DB---------------------------------------------
        txtRandomPlaylistCount.Value = My.Settings.RandomPlaylistCount
        chkCoverArtTrackInfo.Checked = My.Settings.CoverArtTrackInfo
        chkLoadCD.Checked = My.Settings.LoadCDAtStart
        chkLoadNAS.Checked = My.Settings.LoadNASAtStart

        ' ------------LASTFM------------------------------------------------------
        chkNoImageLastFM.Checked = My.Settings.NoImageLastFM
        txtLastFMGroup.Text = My.Settings.LastFMGroup

        ' ------------iTunesRemote settings ----------------------------------------
        txtIT_Host.Text = My.Settings.it_ip
        txtIT_Port.Text = My.Settings.it_port
        chkUseITunesRemote.Checked = My.Settings.it_use

        ' Get LFM tags
        chkGetLFMTags.Checked = My.Settings.lf_getlfmtags

    End Sub

    ' -----------------------------------------------------------------------------------------------------------------------
#Region " Settings Page "
    Private Sub AdvTree2_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTree2.NodeClick
        ' Tab indexes do not follow the node order: mAddins is 3, mAudio is 4 and mLastFm is 5.
        ' Node names not listed here leave the selected tab unchanged.
        Select Case AdvTree2.SelectedNode.Name
            Case "mDirectory" : tabSettings.SelectedTab = tabSettings.Tabs.Item(0)
            Case "mRating" : tabSettings.SelectedTab = tabSettings.Tabs.Item(1)
            Case "mSorting" : tabSettings.SelectedTab = tabSettings.Tabs.Item(2)
            Case "mLastFm" : tabSettings.SelectedTab = tabSettings.Tabs.Item(5)
            Case "mAddins" : tabSettings.SelectedTab = tabSettings.Tabs.Item(3)
            Case "mAudio" : tabSettings.SelectedTab = tabSettings.Tabs.Item(4)
            Case "mLanguage" : tabSettings.SelectedTab = tabSettings.Tabs.Item(6)
            Case "mDSP" : tabSettings.SelectedTab = tabSettings.Tabs.Item(7)
            Case "miTunesRemote" : tabSettings.SelectedTab = tabSettings.Tabs.Item(8)
        End Select
    End Sub

    ''' <summary>
    ''' Adds one item per BASS device, in BASS order, without clearing first. A second call
    ''' therefore lists every device twice. When the list starts empty, an item's position equals
    ''' the BASS device number stored in My.Settings.Device.
    ''' </summary>
    Public Sub LoadDevices()
        Dim info As New BASS_DEVICEINFO()
        Dim dev As DevComponents.DotNetBar.ComboBoxItem
        ' Loads all devices
        For Each info In Bass.BASS_GetDeviceInfos
            dev = New DevComponents.DotNetBar.ComboBoxItem
            dev.Text = info.name
            cmbDevice.Items.Add(dev)
        Next
    End Sub

    ''' <summary>
    ''' Lists the BASS add-ons of the Addons folder with their description and version.
    ''' </summary>
    Public Sub ShowPlugins()
        Dim plugins As Hashtable = Bass.BASS_PluginLoadDirectory(My.Application.Info.DirectoryPath + "\Addons")
        lvPlugins.Nodes.Clear()
        If plugins Is Nothing Then Exit Sub
        For Each sFile As String In plugins.Values
            Dim v As FileVersionInfo = FileVersionInfo.GetVersionInfo(sFile)
            Dim n As New Node(Path.GetFileName(sFile))
            n.Cells.Add(New Cell(v.FileDescription))
            n.Cells.Add(New Cell(v.FileVersion))
            lvPlugins.Nodes.Add(n)
        Next
    End Sub

#End Region


    Private Sub scrobblerHS()
        ' Both the user name and the password must be non-empty. Otherwise translated message 35
        ' is shown and nothing is sent.
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser

        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        ' Title and artist are those of the ID fields, the track now playing or selected.
        sTitle = txtIDTitle.Text
        sArtist = txtIDArtist.Text

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim scr_authcode As String
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr

            Dim track As New TypeClasses.TrackInfo
            ' The hash is MD5 of MD5(user) joined with the TimeStamp the new TrackInfo has before
            ' timeStampMe runs below. Reordering these lines changes the hash that is sent.
            scr_authcode = GeneralFunctions.MD5Digest(GeneralFunctions.MD5Digest(My.Settings.lastfm_user) & CStr(track.TimeStamp))

            track.Source = TypeClasses.TrackInfo.SourceEnum.PlayingMusic
            track.AuthCode = scr_authcode
            track.timeStampMe()
            track.Username = lastfmusr.Username
            track.Title = sTitle
            track.ArtistName = sArtist
            ' Duration and position are the seek slider's maximum and value, in whatever unit the
            ' slider uses.
            track.Duration = sldrSeek.Maximum
            track.currentPosition = sldrSeek.Value

            Dim sQueue As New Scrobbler.ScrobblerCache(My.Settings.lastfm_user)

            ' If the handshake fails, the track is appended to this user's ScrobblerCache and the
            ' whole cache is submitted instead of the single track.
            submit_ok = scrobblemgr.Handshake(scrobblerinit)

            ' Submits track
            If submit_ok = True Then
                scrobblemgr.Scrobble(track, True)
            Else
                sQueue.Append(track, True)
                scrobblemgr.Scrobble(sQueue)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends a now-playing notice only. If the login or handshake fails, nothing is queued or
    ''' retried.
    ''' </summary>
    Private Sub scrobblerNowPlaying()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser

        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        sTitle = txtIDTitle.Text
        sArtist = txtIDArtist.Text

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            ' Scrobbling Track
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim scr_authcode As String
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr

            Dim track As New TypeClasses.TrackInfo
            scr_authcode = GeneralFunctions.MD5Digest(GeneralFunctions.MD5Digest(My.Settings.lastfm_user) & CStr(track.TimeStamp))

            track.Source = TypeClasses.TrackInfo.SourceEnum.PlayingMusic
            track.AuthCode = scr_authcode
            track.timeStampMe()
            track.Username = lastfmusr.Username
            track.Title = sTitle
            track.ArtistName = sArtist
            track.Duration = sldrSeek.Maximum
            track.currentPosition = sldrSeek.Value

            submit_ok = scrobblemgr.Handshake(scrobblerinit)
            ' Submits track

            If submit_ok = True Then
                scrobblemgr.NowPlayingNotification(track)
            End If
        End If
    End Sub

    Private Sub scrobblerAddToPlaylist()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser

        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        sTitle = txtIDTitle.Text
        sArtist = txtIDArtist.Text

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            ' Scrobbling Track
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim scr_authcode As String
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr


            Dim track As New TypeClasses.TrackInfo

            scr_authcode = GeneralFunctions.MD5Digest(GeneralFunctions.MD5Digest(My.Settings.lastfm_user) & CStr(track.TimeStamp))
            track.Source = TypeClasses.TrackInfo.SourceEnum.PlayingMusic
            track.AuthCode = scr_authcode

            track.timeStampMe()

            ' Column 7 of the first selected row is taken as the file name. The caller starts this
            ' only when at least one row is selected.
            track.FileName = lView.SelectedNodes(0).Cells(7).Text

            track.Username = lastfmusr.Username
            track.Title = sTitle
            track.ArtistName = sArtist
            track.Duration = sldrSeek.Maximum
            track.currentPosition = sldrSeek.Value
            submit_ok = scrobblemgr.Handshake(scrobblerinit)

            If submit_ok = True Then
                Dim tfp As New WebRequests.addTrackToUserPlaylistRequest(track, lastfmusr)
                tfp.Start()
            End If
        End If
    End Sub

    ' -----------------OK-------------------------------------------------
    Private Sub scrobblerAddToLoved()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        Settings.AuthData.Session = New Types.Session()
        Settings.AuthData.Session.SessionKey = New LastFmLib.MD5Hash(My.Settings.lf_sessionKey, True)

        ' Scrobbling Setup
        Dim t As New Types.Track
        Dim song As New Types.ArtistInfo
        song.Name = txtIDArtist.Text
        t.Artist = song
        t.Title = txtIDTitle.Text

        Dim tnpli As New Tracks.TrackLove(t)
        tnpli.RequestMode = modEnums.RequestMode.Get
        tnpli.Start()

        If tnpli.succeeded = True Then

        End If
    End Sub

    Private Sub scrobblerRemoveFromLoaved()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser

        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        sTitle = txtIDTitle.Text
        sArtist = txtIDArtist.Text

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            ' Scrobbling Track
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim scr_authcode As String
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr


            Dim track As New TypeClasses.TrackInfo
            scr_authcode = GeneralFunctions.MD5Digest(GeneralFunctions.MD5Digest(My.Settings.lastfm_user) & CStr(track.TimeStamp))
            track.Source = TypeClasses.TrackInfo.SourceEnum.PlayingMusic
            track.AuthCode = scr_authcode
            track.timeStampMe()
            track.Username = lastfmusr.Username
            track.Title = sTitle
            track.ArtistName = sArtist
            track.Duration = sldrSeek.Maximum
            track.currentPosition = sldrSeek.Value
            submit_ok = scrobblemgr.Handshake(scrobblerinit)
            ' Submits track

            If submit_ok = True Then
                Dim lov_rq As New LastFmLib.WebRequests.UnLoveRequest(track, lastfmusr)
                lov_rq.Start()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Unlike the other Last.fm routines, missing credentials return silently here with no message.
    ''' </summary>
    Private Sub scrobblerGetUserPicture()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            Return
        End If

        ' Scrobbling Setup
        Dim lfmclient As LastFmClient
        Dim lfmhs As WebRequests.Handshake
        Dim lastfmusr As New TypeClasses.LastFmUser
        lastfmusr.Username = My.Settings.lastfm_user
        lastfmusr.Password = My.Settings.lastfm_pw

        lfmclient = New LastFmClient(lastfmusr)
        lfmhs = lfmclient.Login()

        If lfmhs.succeeded = True Then
            ' Scrobbling Track
            Dim scrobblemgr As New Scrobbler.ScrobblerManager
            Dim scrobblerinit As New Scrobbler.ScrobblerInit
            Dim submit_ok As Boolean
            scrobblerinit.User = lastfmusr

            submit_ok = scrobblemgr.Handshake(scrobblerinit)

            If submit_ok = True Then
                Dim u As New List(Of String)
                Dim iPics As WebRequests.UserPicturesRequest
                u.Add(My.Settings.lastfm_user)
                iPics = New WebRequests.UserPicturesRequest(u)
                iPics.Start()
                Dim LargeImageUrl As String = ""
                ' Only the last URL in the map is kept. With no entries it stays empty, and the
                ' Load below then fails inside the Try.
                For Each value As String In iPics.Urls.Values
                    LargeImageUrl = value
                Next
                ' Load errors, such as a network failure or an empty URL, are swallowed, leaving
                ' the picture and button image as they were. On success the picture is sized to
                ' 128 by 128 and the same image is reused on btnPlayMode.
                Try
                    Dim iSize As Size
                    picLastFMUser.Load(LargeImageUrl)
                    iSize.Height = 128
                    iSize.Width = 128
                    picLastFMUser.Size = iSize
                    btnPlayMode.Image = picLastFMUser.Image
                Catch ex As Exception
                    'nothing
                End Try
            End If
        End If
    End Sub


    Private Sub btnLastFM_addToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFM_addToPlaylist.Click
        If lView.SelectedNodes.Count > 0 Then
            ' Runs on a separate thread so the login and handshake round trips do not block the
            ' form.
            Dim lfm As New Thread(AddressOf scrobblerAddToPlaylist)
            lfm.Start()
        End If
    End Sub

    Private Sub btnLastFM_Love_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFM_Love.Click
        If lView.SelectedNodes.Count > 0 Then
            Dim lfm As New Thread(AddressOf scrobblerAddToLoved)
            lfm.Start()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the list view with a radio playlist of artists similar to txtIDArtist. The wait
    ''' cursor is reset on both the success and failure paths.
    ''' </summary>
    Public Sub GetLastFMPlaylist()
        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans.Item(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Declaring Variables
        Dim lfmhs As LastFmLib.WebRequests.Handshake
        Dim lfmclient As New LastFmClient

        Dim myRadioPlaylist As New Radio.RadioPlaylist
        Dim myTransferrableUser As New TypeClasses.LastFmUser
        Dim myStation As TypeClasses.Station
        Dim stationname As TypeClasses.StationUrl
        Dim myNode As Node
        Dim myTinfo As TypeClasses.TrackInfo

        Dim lcv As Integer = 0

        ' Creating Object 
        lfmhs = New WebRequests.Handshake
        myTransferrableUser.Username = My.Settings.lastfm_user
        myTransferrableUser.Password = My.Settings.lastfm_pw
        myTransferrableUser.PasswordMD5 = GeneralFunctions.MD5Digest(My.Settings.lastfm_pw)
        lfmclient = New LastFmClient(myTransferrableUser)
        lfmhs = lfmclient.Login
        lfmhs.Start()

        If lfmhs.succeeded = True Then
            stationname = New TypeClasses.StationUrl(txtIDArtist.Text)
            stationname = "lastfm://artist/" & txtIDArtist.Text & "/similarartists"
            myStation = lfmclient.ChangeStation(stationname)
            ' Change Station!!!!!!!!!!

            lView.Nodes.Clear()
            lView.SelectedNodes.Clear()
            myRadioPlaylist = lfmclient.GetRadioPlaylist("/radio")

            For Each myTinfo In myRadioPlaylist.Tracks
                lcv = lcv + 1

                myNode = New Node
                ' Column layout: Text (column 0) holds PlayCount; cells 1 to 7 are TrackNumber,
                ' Artist, Title, Album, Duration, PlayCount and the stream URL.
                ' LoadCoverFromLastFM and scrobblerAddToPlaylist depend on artist in 2, album in 4
                ' and the path or URL in 7.
                myNode.Text = myTinfo.PlayCount
                myNode.Cells.Add(New Cell(myTinfo.TrackNumber))
                myNode.Cells.Add(New Cell(myTinfo.ArtistName))
                myNode.Cells.Add(New Cell(myTinfo.Title))
                myNode.Cells.Add(New Cell(myTinfo.Album))
                If myTinfo.Album.ToString <> Nothing Then
                    ' The row gets an icon only when getAlbumCover reports success and has left
                    ' the cover in picTempCover.
                    If getAlbumCover(myTinfo.ArtistName, myTinfo.Album) Then
                        myNode.Image = ResizeImage(picTempCover.Image)
                    End If
                End If
                ' use myTinfo.DownloadUriStrings(0) for live stream track url
                myNode.Cells.Add(New Cell(Utils.FixTimespan(myTinfo.Duration, "MMSS")))
                myNode.Cells.Add(New Cell(myTinfo.PlayCount))
                ' The first download URI is stored both in cell 7 and in Tag.
                myNode.Cells.Add(New Cell(myTinfo.DownloadUriStrings(0)))
                myNode.Tag = myTinfo.DownloadUriStrings(0)

                lView.Nodes.Add(myNode)
            Next
        Else
            Me.Cursor = Cursors.Default
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub LoadCoverFromLastFM()
        Dim sAlb As String = ""
        Dim sArt As String = ""
        If lView.SelectedNodes.Count = 0 Then Return
        Me.Cursor = Cursors.WaitCursor

        ' Walks every node and keeps only the selected ones. Each selected row makes its own
        ' metadata request and download, and the cover is saved to the path in column 7.
        For Each n As Node In lView.Nodes
            If n.IsSelected Then
                sArt = n.Cells(2).Text
                sAlb = n.Cells(4).Text
                Dim rq As New WebRequests.AlbumMetaDataRequest(sArt, sAlb)
                rq.Start()
                If rq.succeeded Then
                    Dim link As String = rq.CoverLarge.ToString
                    Dim wc As New System.Net.WebClient
                    Dim scov As IO.Stream
                    scov = wc.OpenRead(link)
                    Dim bitscov = New Bitmap(scov)
                    scov.Close()
                    Dim img As Image = bitscov
                    SaveImageToFile(n.Cells(7).Text, img)
                End If
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub
#Region " Add Directory "

    ''' <summary>
    ''' Collects every file under the chosen folder, then adds to the database only those whose
    ''' lower-cased extension passes ProofExtension. If the dialog is cancelled the list stays
    ''' empty, and the confirmation still appears with a count of 0.
    ''' </summary>
    Private Sub LoadDirectory()
        ' process
        Dim dres As DialogResult
        Dim iCount As Long
        Dim mtc As New List(Of FileInfo)
        Dim L As FileInfo

        dres = oFolder.ShowDialog()

        If dres = DialogResult.OK Then
            RecursiveSearch(oFolder.SelectedPath, "*.*", mtc)
        End If

        ' Ask to confirm load of files
        Dim pRes As DialogResult = MsgBox(lstTrans.Item(33) & CStr(mtc.Count) & lstTrans.Item(24), MsgBoxStyle.YesNo, lstTrans.Item(25))

        If pRes = DialogResult.No Then
            Return
        End If

        ' Ok Period

        Me.Cursor = Cursors.WaitCursor

        For Each L In mtc
            iCount += 1

            ' LCase makes the extension check case-insensitive, so ".MP3" and ".mp3" are treated
            ' the same.
            If ProofExtension(LCase(L.Extension)) = True Then
                ' Add to database
                Dim dAdd As New cAddFileToDB

                ' Each file gets a fresh cAddFileToDB, and dbPath must be set before AddFileToDB
                ' runs.
                dAdd.dbPath = dbPath
                dAdd.AddFileToDB(L)
                dAdd = Nothing
                ' Forces a full collection once for every file that is added, so the cost grows
                ' with the number of matching files.
                GC.Collect()
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

#End Region

#End Region


#Region "RecursiveSearch"

    Private Sub RecursiveSearch(ByVal strPath As String, ByVal strPattern As String, ByRef lstFiles As List(Of FileInfo))

        ' These two calls are outside the Try. An access error here leaves the whole recursive
        ' search.
        Dim arrDirs As String() = Directory.GetDirectories(strPath)
        Dim arrFiles As String() = Directory.GetFiles(strPath, strPattern)
        Dim fiCurFile As FileInfo
        Dim packFile As String

        Try
            For Each packFile In arrFiles
                fiCurFile = New FileInfo(packFile)
                lstFiles.Add(fiCurFile)
            Next
        Catch excpt As Exception
        End Try

        For Each packDir As String In arrDirs
            ' The same list is passed down, so each folder's files come before its subfolders'
            ' files.
            RecursiveSearch(packDir, strPattern, lstFiles)
        Next

    End Sub

#End Region

#Region "PlayModes"

    Private Sub btnRepeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepeat.Click
        ChangePlayMode(1)
    End Sub

    Private Sub btnRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRandom.Click
        ChangePlayMode(2)
    End Sub

    ''' <summary>
    ''' 1 toggles repeat and 2 toggles random. Turning one on turns the other off, and turning one
    ''' off leaves the other as it is. The change is saved at once.
    ''' </summary>
    Private Sub ChangePlayMode(ByVal mItem As Integer)
        If mItem = 1 Then
            If My.Settings.playRepeat = False Then
                My.Settings.playRepeat = True
                My.Settings.playRandom = False
            Else
                My.Settings.playRepeat = False
            End If
        End If
        If mItem = 2 Then
            If My.Settings.playRandom = False Then
                My.Settings.playRandom = True
                My.Settings.playRepeat = False
            Else
                My.Settings.playRandom = False
            End If
        End If

        If My.Settings.playRepeat = True Then
            btnRepeat.Image = My.Resources.repeatYes
        End If
        If My.Settings.playRepeat = False Then
            btnRepeat.Image = My.Resources.repeatNo
        End If

        If My.Settings.playRandom = True Then
            btnRandom.Image = My.Resources.randomYes
        End If
        If My.Settings.playRandom = False Then
            btnRandom.Image = My.Resources.randomNO
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Shows the saved modes without changing them.
    ''' </summary>
    Public Sub SetPlayButton()
        If My.Settings.playRepeat = True Then
            btnRepeat.Image = My.Resources.repeatYes
        End If
        If My.Settings.playRepeat = False Then
            btnRepeat.Image = My.Resources.repeatNo
        End If

        If My.Settings.playRandom = True Then
            btnRandom.Image = My.Resources.randomYes
        End If
        If My.Settings.playRandom = False Then
            btnRandom.Image = My.Resources.randomNO
        End If
    End Sub

#End Region

#Region "Plugin"

    Private Sub mnuAddToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddToPlaylist.Click

        If lView.SelectedNodes.Count = 0 Then
            Return
        End If

        Dim sqlString As String = ""
        Dim cpNode As New Node

        ' One statement runs per selected row. Cells(7) holds the full path, the last of the seven
        ' cells FillGrid2 adds.
        For Each cpNode In lView.Nodes
            If cpNode.IsSelected Then
                ' Doubling each double quote keeps the path inside the double-quoted SQL literal,
                ' for example a"b becomes "a""b". OR IGNORE skips a row that breaks a table
                ' constraint instead of failing.
                sqlString = "Insert OR IGNORE into Playlist values (""" & Replace(cpNode.Cells(7).Text, """", """""") & """)"
                ExecuteNonQuery(sqlString, dbPath)
            End If
        Next

    End Sub

    Private Sub RemoveFromPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveFromPlaylistToolStripMenuItem.Click

        If lView.SelectedNodes.Count = 0 Then
            Return
        End If

        Dim sqlString As String = ""
        Dim cpNode As New Node

        For Each cpNode In lView.Nodes
            If cpNode.IsSelected Then
                sqlString = "Delete  from Playlist where Fullname = """ & Replace(cpNode.Cells(7).Text, """", """""") & """"
                ExecuteNonQuery(sqlString, dbPath)
            End If
        Next

    End Sub

    Private Sub btnAddPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPlaylist.Click

        If lView.SelectedNodes.Count = 0 Then
            Return
        End If

        Dim sqlString As String = ""
        Dim cpNode As New Node

        For Each cpNode In lView.Nodes
            If cpNode.IsSelected Then
                sqlString = "Insert OR IGNORE into Playlist values (""" & Replace(cpNode.Cells(7).Text, """", """""") & """)"
                ExecuteNonQuery(sqlString, dbPath)
            End If
        Next

    End Sub

    Private Sub btnRemovePlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePlaylist.Click

        If lView.SelectedNodes.Count = 0 Then
            Return
        End If

        Dim sqlString As String = ""
        Dim cpNode As New Node

        For Each cpNode In lView.Nodes
            If cpNode.IsSelected Then
                sqlString = "Delete from Playlist where Fullname = """ & Replace(cpNode.Cells(7).Text, """", """""") & """"
                ExecuteNonQuery(sqlString, dbPath)
            End If
        Next

    End Sub

    Public Sub ViewPlaylist()
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        Dim dt As DataTable, i As Integer
        Dim sqlString As String = "Select * from Playlist"
        dt = GetDataTable(sqlString, dbPath)

        For i = 0 To dt.Rows.Count - 1
            Dim ffile = dt.Rows(i)(0).ToString

            ' Paths found in the files table are shown from their stored columns. Others go
            ' through LoadFileToList.
            If IsInDB(ffile) Then
                FillGrid2("Select * from files where Fullname = """ & Replace(ffile, """", """""") & """")
            Else
                LoadFileToList(ffile)
            End If
        Next
    End Sub

    Public Function IsInDB(ByVal strFile As String) As Boolean
        Dim dt As DataTable, mBool As Boolean, sqlString As String = "Select * from files where FullName = """ & Replace(strFile, """", """""") & """"
        dt = GetDataTable(sqlString, dbPath)

        If dt.Rows.Count > 0 Then
            mBool = True
        Else
            mBool = False
        End If

        Return mBool
    End Function

    Public Sub FillGrid2(ByVal strSQL As String)
        Dim dt As DataTable, i As Integer
        dt = GetDataTable(strSQL, dbPath)

        For i = 0 To dt.Rows.Count - 1
            Dim nodeSong As New Node

            '0 FullName
            nodeSong.Tag = dt.Rows(i)(0).ToString

            nodeSong.Text = dt.Rows(i)(11).ToString

            Try
                ' Numeric text is normalised, for example "07" becomes "7". Text CInt rejects is
                ' shown as stored.
                nodeSong.Cells.Add(New Cell(CStr(CInt(dt.Rows(i)(7).ToString))))
            Catch ex As Exception
                nodeSong.Cells.Add(New Cell(dt.Rows(i)(7).ToString))
            End Try
            nodeSong.Cells.Add(New Cell(dt.Rows(i)(5).ToString))
            nodeSong.Cells.Add(New Cell(dt.Rows(i)(4).ToString))

            ' Rating settings: 0 shows text, 1 a pin, 2 a node colour, 3 and 4 a hosted rating
            ' bar. Values outside 0 to 5 get no pin or colour.
            Select Case My.Settings.Rating
                Case 0

                    nodeSong.Text = dt.Rows(i)(11).ToString

                Case 1
                    nodeSong.Text = ""

                    Select Case dt.Rows(i)(11)
                        Case 0
                            nodeSong.Image = My.Resources.pin_grey
                        Case 1
                            nodeSong.Image = My.Resources.pin_red
                        Case 2
                            nodeSong.Image = My.Resources.pin_orange
                        Case 3
                            nodeSong.Image = My.Resources.pin_yellow
                        Case 4
                            nodeSong.Image = My.Resources.pin_blue
                        Case 5
                            nodeSong.Image = My.Resources.pin_green
                    End Select

                Case 2

                    nodeSong.Text = ""

                    Select Case dt.Rows(i)(11)
                        Case 0
                        Case 1
                            nodeSong.Style = NodeStyles.Red
                        Case 2
                            nodeSong.Style = NodeStyles.Orange
                        Case 3
                            nodeSong.Style = NodeStyles.Yellow
                        Case 4
                            nodeSong.Style = NodeStyles.Blue
                        Case 5
                            nodeSong.Style = NodeStyles.Green
                    End Select

                Case 3

                    Dim nRate As New gxRating.Rating

                    Select Case My.Settings.BarStyle
                        Case 1
                            nRate.Style = gxRating.Rating.mStyle.gIOS
                        Case 2
                            nRate.Style = gxRating.Rating.mStyle.gOSX
                        Case 3
                            nRate.Style = gxRating.Rating.mStyle.gVISTA
                    End Select
                    nRate.SetValue(dt.Rows(i)(11))
                    ' mTag carries the file's full path so the NewValue handler can tell which
                    ' file the bar belongs to.
                    nRate.mTag = dt.Rows(i)(0).ToString
                    AddHandler nRate.NewValue, AddressOf sValue
                    nodeSong.HostedControl = nRate

                Case 4

                    Dim nRate As New gxRating.sRating

                    Select Case My.Settings.BarStyle
                        Case 1
                            nRate.Style = gxRating.sRating.mStyle.gIOS
                        Case 2
                            nRate.Style = gxRating.sRating.mStyle.gOSX
                        Case 3
                            nRate.Style = gxRating.sRating.mStyle.gVISTA
                    End Select

                    nRate.SetValue(dt.Rows(i)(11))
                    nRate.mTag = dt.Rows(i)(0).ToString
                    AddHandler nRate.NewValue, AddressOf sValue
                    nodeSong.HostedControl = nRate

            End Select

            nodeSong.Cells.Add(New Cell(dt.Rows(i)(6).ToString))
            ' Column 14 must hold whole seconds. CInt throws otherwise, and that is not caught
            ' here.
            nodeSong.Cells.Add(New Cell(SecToMin(CInt(dt.Rows(i)(14).ToString))))
            nodeSong.Cells.Add(New Cell(dt.Rows(i)(12).ToString))
            nodeSong.Cells.Add(New Cell(dt.Rows(i)(0).ToString))

            lView.Nodes.Add(nodeSong)

            ' The first column is widened to fit the chosen rating display. It runs per row, so an
            ' empty table leaves the width unchanged.
            Select Case My.Settings.Rating
                Case 0
                    lView.Columns(0).Width.Absolute = 50
                Case 1
                    lView.Columns(0).Width.Absolute = 70
                Case 2
                    lView.Columns(0).Width.Absolute = 70
                Case 3
                    lView.Columns(0).Width.Absolute = 140
                Case 4
                    lView.Columns(0).Width.Absolute = 110
            End Select
        Next
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimular.Click
        GetLastFMPlaylist()
    End Sub

    'SAVE FILE Download

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click

        Dim tDownload As Thread = New Thread(AddressOf DownloadTrack)
        tDownload.Start()

    End Sub

    Public Sub DownloadTrack()

        If My.Settings.lastfm_user = "" Or My.Settings.lastfm_pw = "" Then
            MsgBox(lstTrans(35), MsgBoxStyle.Critical, "Error")
            Return
        End If

        If lView.SelectedNodes.Count = 0 Then Return

        ' Only one download runs at a time, because the dl* fields hold that one download's data
        ' for the completion handler.
        If dlStart = True Then
            Return
        End If

        Dim strFile As String = lView.SelectedNodes(0).Cells(7).Text

        If InStr(strFile, "http://") = 0 Then
            Exit Sub
        End If

        ' The row index is kept so progress goes into the same row. It must still point at that
        ' row until the download ends.
        dlLine = lView.SelectedNodes(0).Index

        Dim Remotefile As New Uri(strFile)
        Dim wClient As New WebClient()

        AddHandler wClient.DownloadFileCompleted, AddressOf client_DownloadFileCompleted
        AddHandler wClient.DownloadProgressChanged, AddressOf client_DownloadProgressChanged

        ' Download the file

        Dim dldir As String
        dldir = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\PelraVexTranscoder\Downloads\"
        Try
            ' MkDir throws when the folder already exists. The error is ignored so later downloads
            ' go on.
            MkDir(dldir)
        Catch ex As Exception

        End Try
        ' For example, title "Song", artist "Band", album "LP" gives "Song - Band - LP.mp3" in the
        ' downloads folder.
        dlFile = dldir & txtIDTitle.Text & " - " & txtIDArtist.Text & " - " & txtIDAlbum.Text & ".mp3"
        ' The full path must stay inside the downloads folder, or nothing is downloaded.
        ' Characters not allowed in a path make GetFullPath throw.
        If Not Path.GetFullPath(dlFile).StartsWith(Path.GetFullPath(dldir), StringComparison.OrdinalIgnoreCase) Then
            Return
        End If
        ' The box values are copied now because the completion handler runs later, when the boxes
        ' may have changed.
        dlArtist = txtIDArtist.Text
        dlTitle = txtIDTitle.Text
        dlAlbum = txtIDAlbum.Text

        dlStart = True

        wClient.DownloadFileAsync(Remotefile, dlFile)

    End Sub

    Private Sub client_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Cleared first so another download can start.
        dlStart = False

        Dim myTag As New GenericTag(dlFile)
        myTag.ReadFromTag()
        Dim mArtist As New List(Of String)
        mArtist.Add(dlArtist)
        ' The one artist is written as both album artist and performer.
        myTag.AlbumArtists = mArtist
        myTag.Performers = mArtist
        myTag.Title = dlTitle
        myTag.Album = dlAlbum
        myTag.SaveToTag()
    End Sub


    Private Sub client_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        SetText(e.ProgressPercentage)
    End Sub

#Region "Safe_Threads"

    Private Delegate Sub SetTextCallback(ByVal cValue As Long)
    Private Delegate Sub textDelegate(ByVal itemText As String)
    Private Delegate Sub addItemToSongsDelegate(ByVal item As DevComponents.AdvTree.Node)
    Private Delegate Sub clearListDelegate()
    Private Sub SetText(ByVal cValue As Long)
        ' Progress events can arrive off the form's thread. Invoke re-enters this method on the
        ' form's thread.
        If Me.lView.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {cValue})
        Else
            ' "n%" replaces the rating text in the first column of the remembered row.
            lView.Nodes(CInt(dlLine)).Text = cValue & "%"

        End If
    End Sub

    Private Sub addItemToPlaylists(ByVal itemText As String)
        If Me.InvokeRequired Then
            Dim d As New textDelegate(AddressOf addItemToPlaylists)
            Me.Invoke(d, New Object() {itemText})
        Else
            Dim item As New DevComponents.AdvTree.Node
            item.Text = itemText
            treeItunes.Nodes.Add(item)
        End If
    End Sub
    Private Sub addItemToSongs(ByVal item As DevComponents.AdvTree.Node)
        If Me.InvokeRequired Then
            Dim d As New addItemToSongsDelegate(AddressOf addItemToSongs)
            Me.Invoke(d, New Object() {item})
        Else
            lView.Nodes.Add(item)
        End If
    End Sub

    Private Sub clearPlaylists()
        If Me.InvokeRequired Then
            Dim d As New clearListDelegate(AddressOf clearPlaylists)
            Me.Invoke(d, New Object() {})
        Else
            treeItunes.SelectedNodes.Clear()
            treeItunes.Nodes.Clear()
        End If
    End Sub

    Private Sub clearSongs()
        If Me.InvokeRequired Then
            Dim d As New clearListDelegate(AddressOf clearSongs)
            Me.Invoke(d, New Object() {})
        Else
            lView.SelectedNodes.Clear()
            lView.Nodes.Clear()
        End If
    End Sub

#End Region

#End Region

#Region "Remote"

    Private Sub action(ByVal ac As Integer)
        ' Does nothing while not connected. Codes with no Case here send nothing.
        If Not connected Then Return

        Select Case ac
            Case _pause
                sock.Send(System.Text.Encoding.UTF8.GetBytes("p$"))
            Case _back
                sock.Send(System.Text.Encoding.UTF8.GetBytes("b$"))
            Case _rew
                sock.Send(System.Text.Encoding.UTF8.GetBytes("r$"))
            Case _ffw
                sock.Send(System.Text.Encoding.UTF8.GetBytes("f$"))
            Case _next
                sock.Send(System.Text.Encoding.UTF8.GetBytes("n$"))
            Case _stop
                sock.Send(System.Text.Encoding.UTF8.GetBytes("s$"))
            Case _Lib
                sock.Send(System.Text.Encoding.UTF8.GetBytes("l$"))
            Case _resume
                sock.Send(System.Text.Encoding.UTF8.GetBytes("e$"))
        End Select

    End Sub

    Private Sub action(ByVal ac As Integer, ByVal arg As Integer)
        If Not connected Then Return
        Select Case ac
            Case _vol
                sock.Send(System.Text.Encoding.UTF8.GetBytes(String.Format("v{0}$", arg)))
            Case _song
                sock.Send(System.Text.Encoding.UTF8.GetBytes(String.Format("P{0}$", arg)))
            Case _playlist
                sock.Send(System.Text.Encoding.UTF8.GetBytes(String.Format("@{0}$", arg)))
        End Select
    End Sub

    Public Function connect() As Boolean

        port = CInt(My.Settings.it_port)
        host = My.Settings.it_ip
        ' An existing link is told "D$" and disconnected before a new socket is opened. A socket
        ' error here is ignored so the reconnect still runs.
        If connected Then
            Try
                sock.Send(System.Text.Encoding.UTF8.GetBytes("D$"))
                sock.Disconnect(True)
            Catch ex As System.Net.Sockets.SocketException
                ex.GetType()
            End Try
        End If

        Try
            sock = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

            ' IPAddress.Parse only accepts a numeric address and throws FormatException on a host
            ' name. That is caught below.
            Dim ipAddr As IPAddress = IPAddress.Parse(host)
            Dim packEndPoint As IPEndPoint = New IPEndPoint(ipAddr, port)

            sock.Connect(packEndPoint)
        Catch ex As SocketException
            Return connected = False
        Catch ex As System.FormatException
            Return connected = False
        End Try

        Return True

    End Function

    Public Function updatelists() As Boolean
        ' A second call while one is in progress returns False at once.
        If ulIsRunning Then
            Return False
        End If
        ulIsRunning = True

        If connect() = False Then
            Return connected = False
        End If

        Dim utfDecoder As Decoder = System.Text.Encoding.UTF8.GetDecoder()

        Try
            ' The buffer holds 4 * 1024 * 1024 = 4,194,304 bytes. Only one Receive is made, so
            ' only what has arrived by then, up to this size, is parsed.
            Dim recv(4 * 1024 * 1024 - 1) As Byte
            ' Seven commands go out in one batch, each ending in "$". Their answers are read back
            ' in the same order as null-separated sections 1 to 7, so at least eight elements must
            ' come back.
            sock.Send(System.Text.Encoding.UTF8.GetBytes("L$K$E$d$?$V$^$"))
            ' This pause gives the peer time to answer all seven commands before the single read.
            Thread.Sleep(1000)
            Dim receivedLength As Integer = sock.Receive(recv)
            Dim chars(receivedLength) As Char
            ' The decoder writes from index 1, so chars(0) keeps its default null character and
            ' the array is one longer than the bytes read. After the split, element 0 is always
            ' empty and the first reply section lands at index 1.
            utfDecoder.GetChars(recv, 0, receivedLength, chars, 1)
            Dim s As New String(chars)
            ' UTF-8 can decode to fewer characters than bytes, leaving trailing null characters.
            ' These become extra empty elements at the end of splitted.
            Dim splitted As String() = s.Split(CChar(vbNullChar))

            l_playlists = splitted(1).Split(CChar(vbLf))
            l_tracks = splitted(2).Split(CChar(vbLf))
            l_artists = splitted(3).Split(CChar(vbLf))
            l_durations = splitted(4).Split(CChar(vbLf))
            l_ratings = splitted(5).Split(CChar(vbLf))

            Dim l_state As String = splitted(6)
            Dim l_current As String = splitted(7)

            playlistno = l_playlists.Length()
            songno = l_tracks.Length()


            clearPlaylists()
            addItemToPlaylists("Library")

            ' Element 0 and the last element are both skipped. With 4 elements, only indexes 1 and
            ' 2 are shown. "Library" is always added first, so it sits at tree index 0.
            For i As Integer = 1 To playlistno - 2 '- nothing last - empty
                addItemToPlaylists(l_playlists(i))
            Next

            clearSongs()

            ' The artist, duration and rating lists must have at least as many entries as the
            ' track list, or indexing them throws.
            For i As Integer = 1 To songno - 2 '- nothing last - empty
                Dim songNode = New DevComponents.AdvTree.Node
                songNode.Text = l_ratings(i)
                ' The number shown is the array index plus one.
                songNode.Cells.Add(New Cell(String.Format("{0}", i + 1)))
                songNode.Cells.Add(New Cell(l_artists(i)))
                songNode.Cells.Add(New Cell(l_tracks(i)))
                songNode.Cells.Add(New Cell(""))
                songNode.Cells.Add(New Cell(l_durations(i)))
                songNode.Cells.Add(New Cell("0"))
                ' Remote rows put this marker where library rows keep the full path (cell 7 and
                ' Tag).
                songNode.Cells.Add(New Cell("//:iTunes"))
                songNode.Tag = "//:iTunes"
                addItemToSongs(songNode)
            Next
        Catch ex As SocketException
            Return connected = False
        Catch ex As System.FormatException
            Return connected = False
        End Try

        ulIsRunning = False
        Return connected

    End Function

    Public Sub settingschanged()
        ' Marks first run as done so InitItunesRemote no longer overwrites the entered address.
        My.Settings.it_firsttime = False
        My.Settings.Save()
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub ulthread()
        updatelists()
    End Sub

    Private Sub InitItunesRemote()

        ' Reload drops unsaved in-memory changes and reads the stored settings.
        My.Settings.Reload()
        ' First-run defaults: loopback address, port 9166. They persist only once Save runs, as in
        ' iTunesExit.
        If My.Settings.it_firsttime Then
            My.Settings.it_ip = "127.0.0.1"
            My.Settings.it_port = 9166
            My.Settings.it_firsttime = False
        End If

        BackgroundWorker1.RunWorkerAsync()


    End Sub

    Private Sub iTunesExit()

        If connected Then
            ' A send error is ignored so closing still saves the settings.
            Try
                sock.Send(System.Text.Encoding.UTF8.GetBytes("D$"))
            Catch ex As Exception
                ex.GetType()
            End Try
        End If

        My.Settings.Save()
    End Sub
    Private Sub songs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub __playlistChange(ByVal mVal As Integer)
        Try

            Select Case mVal
                ' Index 0 is the "Library" entry added first in updatelists, so it uses its own
                ' command. Other indexes are sent shifted by one.
                Case 0
                    action(_Lib)
                Case Else
                    action(_playlist, mVal + 1)
            End Select
            ' RunWorkerAsync throws if the worker is already busy, so a refresh is only started
            ' when it is idle.
            If Not BackgroundWorker1.IsBusy Then
                BackgroundWorker1.RunWorkerAsync()
            End If
        Catch ex As ArgumentOutOfRangeException
            ex.GetType()
        End Try

    End Sub

    Private Sub __selectSong(ByVal mVal As Long)
        ' Short.Parse throws OverflowException for values outside -32768..32767, for example
        ' 40000, and nothing is sent.
        action(_song, Short.Parse(CStr(mVal)))
    End Sub

    Private Sub __changeVol(ByVal mValue As Integer)
        action(_vol, mValue)
    End Sub

    Private Sub __Back()
        action(_back)
    End Sub

    Private Sub __Rew()
        action(_rew)
    End Sub

    Private Sub __Pause()
        action(_pause)
    End Sub

    Private Sub __FFW()
        action(_ffw)
    End Sub

    Private Sub __Next()
        action(_next)
    End Sub

    Private Sub __Stop()
        action(_stop)
    End Sub

#End Region

#Region "BackgroundWorker"

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        updatelists()
    End Sub

#End Region

End Class
