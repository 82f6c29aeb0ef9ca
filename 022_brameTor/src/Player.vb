Imports Un4seen.Bass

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


End Class
