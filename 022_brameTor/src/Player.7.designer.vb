Imports RattleSoft.UI.ToolStripAdv
Imports RattleSoft.UI
Imports DevComponents.DotNetBar.Controls

Partial Class Player
    Inherits System.Windows.Forms.Form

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
