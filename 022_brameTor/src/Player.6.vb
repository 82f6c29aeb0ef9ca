Partial Public Class Player
    Inherits System.Windows.Forms.Form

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


End Class
