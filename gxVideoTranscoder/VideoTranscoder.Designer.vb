<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VideoTranscoder
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VideoTranscoder))
        Me.RibbonClientPanel1 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbPreset = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbCat = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.pgAll = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.chkShowDirAfter = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnStart = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnAddDirectory = New DevComponents.DotNetBar.ButtonX()
        Me.btnAddFiles = New DevComponents.DotNetBar.ButtonX()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.RibbonClientPanel3 = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel()
        Me.lblFFMPEGHelp = New DevComponents.DotNetBar.LabelX()
        Me.lnkFFMPEG = New System.Windows.Forms.LinkLabel()
        Me.chkPauseAfter = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.txtFFMPEGPath = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.btnOutputPath = New DevComponents.DotNetBar.ButtonX()
        Me.btnInputPath = New DevComponents.DotNetBar.ButtonX()
        Me.txtOutputPath = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtInputPath = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.lblInputPath = New DevComponents.DotNetBar.LabelX()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lvFiles = New DevComponents.AdvTree.AdvTree()
        Me.cellFile = New DevComponents.AdvTree.ColumnHeader()
        Me.cellDirectory = New DevComponents.AdvTree.ColumnHeader()
        Me.cellFormat = New DevComponents.AdvTree.ColumnHeader()
        Me.cellSize = New DevComponents.AdvTree.ColumnHeader()
        Me.cellDDirectory = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.mnuFileInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfigDestinationFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.oFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRemoveAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveSelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.oFile = New System.Windows.Forms.OpenFileDialog()
        Me.transContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectNoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RibbonClientPanel1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.RibbonClientPanel3.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.lvFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.transContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonClientPanel1
        '
        Me.RibbonClientPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel1.Controls.Add(Me.LabelX2)
        Me.RibbonClientPanel1.Controls.Add(Me.LabelX1)
        Me.RibbonClientPanel1.Controls.Add(Me.cmbPreset)
        Me.RibbonClientPanel1.Controls.Add(Me.cmbCat)
        Me.RibbonClientPanel1.Controls.Add(Me.pgAll)
        Me.RibbonClientPanel1.Controls.Add(Me.chkShowDirAfter)
        Me.RibbonClientPanel1.Controls.Add(Me.btnStart)
        Me.RibbonClientPanel1.Controls.Add(Me.btnCancel)
        Me.RibbonClientPanel1.Controls.Add(Me.btnAddDirectory)
        Me.RibbonClientPanel1.Controls.Add(Me.btnAddFiles)
        Me.RibbonClientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonClientPanel1.Name = "RibbonClientPanel1"
        Me.RibbonClientPanel1.Size = New System.Drawing.Size(932, 135)
        '
        '
        '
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
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(141, 51)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(70, 22)
        Me.LabelX2.TabIndex = 32
        Me.LabelX2.Text = "Format : "
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(141, 15)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(70, 22)
        Me.LabelX1.TabIndex = 31
        Me.LabelX1.Text = "Category : "
        '
        'cmbPreset
        '
        Me.cmbPreset.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPreset.DisplayMember = "Text"
        Me.cmbPreset.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPreset.FormattingEnabled = True
        Me.cmbPreset.ItemHeight = 16
        Me.cmbPreset.Location = New System.Drawing.Point(217, 51)
        Me.cmbPreset.Name = "cmbPreset"
        Me.cmbPreset.Size = New System.Drawing.Size(575, 22)
        Me.cmbPreset.TabIndex = 30
        '
        'cmbCat
        '
        Me.cmbCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCat.DisplayMember = "Text"
        Me.cmbCat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.ItemHeight = 16
        Me.cmbCat.Location = New System.Drawing.Point(217, 15)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(575, 22)
        Me.cmbCat.TabIndex = 29
        '
        'pgAll
        '
        Me.pgAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgAll.Location = New System.Drawing.Point(3, 101)
        Me.pgAll.Name = "pgAll"
        Me.pgAll.Size = New System.Drawing.Size(922, 17)
        Me.pgAll.TabIndex = 26
        Me.pgAll.Text = "ProgressBarX1"
        '
        'chkShowDirAfter
        '
        Me.chkShowDirAfter.Location = New System.Drawing.Point(11, 79)
        Me.chkShowDirAfter.Name = "chkShowDirAfter"
        Me.chkShowDirAfter.Size = New System.Drawing.Size(339, 18)
        Me.chkShowDirAfter.TabIndex = 25
        Me.chkShowDirAfter.Text = "Open destination directory after transcoding"
        '
        'btnStart
        '
        Me.btnStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStart.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnStart.Location = New System.Drawing.Point(811, 7)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(114, 30)
        Me.btnStart.TabIndex = 24
        Me.btnStart.Text = "Start"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCancel.Location = New System.Drawing.Point(811, 43)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(114, 30)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "Cancel"
        '
        'btnAddDirectory
        '
        Me.btnAddDirectory.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddDirectory.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnAddDirectory.Enabled = False
        Me.btnAddDirectory.Location = New System.Drawing.Point(11, 43)
        Me.btnAddDirectory.Name = "btnAddDirectory"
        Me.btnAddDirectory.Size = New System.Drawing.Size(114, 30)
        Me.btnAddDirectory.TabIndex = 21
        Me.btnAddDirectory.Text = "Add Directory"
        '
        'btnAddFiles
        '
        Me.btnAddFiles.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddFiles.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnAddFiles.Location = New System.Drawing.Point(11, 7)
        Me.btnAddFiles.Name = "btnAddFiles"
        Me.btnAddFiles.Size = New System.Drawing.Size(114, 30)
        Me.btnAddFiles.TabIndex = 20
        Me.btnAddFiles.Text = "Add File(s)"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.RibbonClientPanel3)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(934, 547)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 2
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'RibbonClientPanel3
        '
        Me.RibbonClientPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.RibbonClientPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonClientPanel3.Controls.Add(Me.lblFFMPEGHelp)
        Me.RibbonClientPanel3.Controls.Add(Me.lnkFFMPEG)
        Me.RibbonClientPanel3.Controls.Add(Me.chkPauseAfter)
        Me.RibbonClientPanel3.Controls.Add(Me.ButtonX1)
        Me.RibbonClientPanel3.Controls.Add(Me.txtFFMPEGPath)
        Me.RibbonClientPanel3.Controls.Add(Me.LabelX4)
        Me.RibbonClientPanel3.Controls.Add(Me.btnOutputPath)
        Me.RibbonClientPanel3.Controls.Add(Me.btnInputPath)
        Me.RibbonClientPanel3.Controls.Add(Me.txtOutputPath)
        Me.RibbonClientPanel3.Controls.Add(Me.txtInputPath)
        Me.RibbonClientPanel3.Controls.Add(Me.LabelX3)
        Me.RibbonClientPanel3.Controls.Add(Me.lblInputPath)
        Me.RibbonClientPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonClientPanel3.Location = New System.Drawing.Point(1, 1)
        Me.RibbonClientPanel3.Name = "RibbonClientPanel3"
        Me.RibbonClientPanel3.Size = New System.Drawing.Size(932, 545)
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
        'lblFFMPEGHelp
        '
        Me.lblFFMPEGHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFFMPEGHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblFFMPEGHelp.Location = New System.Drawing.Point(14, 446)
        Me.lblFFMPEGHelp.Name = "lblFFMPEGHelp"
        Me.lblFFMPEGHelp.Size = New System.Drawing.Size(907, 64)
        Me.lblFFMPEGHelp.TabIndex = 11
        Me.lblFFMPEGHelp.Text = resources.GetString("lblFFMPEGHelp.Text")
        Me.lblFFMPEGHelp.WordWrap = True
        '
        'lnkFFMPEG
        '
        Me.lnkFFMPEG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkFFMPEG.AutoSize = True
        Me.lnkFFMPEG.BackColor = System.Drawing.Color.Transparent
        Me.lnkFFMPEG.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkFFMPEG.Location = New System.Drawing.Point(11, 522)
        Me.lnkFFMPEG.Name = "lnkFFMPEG"
        Me.lnkFFMPEG.Size = New System.Drawing.Size(263, 15)
        Me.lnkFFMPEG.TabIndex = 10
        Me.lnkFFMPEG.TabStop = True
        Me.lnkFFMPEG.Tag = "http://ffdshow.faireal.net/mirror/ffmpeg/"
        Me.lnkFFMPEG.Text = "Download the latest ffmpeg builds from here  ->"
        '
        'chkPauseAfter
        '
        Me.chkPauseAfter.BackColor = System.Drawing.Color.Transparent
        Me.chkPauseAfter.Location = New System.Drawing.Point(156, 109)
        Me.chkPauseAfter.Name = "chkPauseAfter"
        Me.chkPauseAfter.Size = New System.Drawing.Size(339, 25)
        Me.chkPauseAfter.TabIndex = 9
        Me.chkPauseAfter.Text = "Pause at the end of transcoding"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(501, 81)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(46, 22)
        Me.ButtonX1.TabIndex = 8
        Me.ButtonX1.Text = "..."
        '
        'txtFFMPEGPath
        '
        '
        '
        '
        Me.txtFFMPEGPath.Border.Class = "TextBoxBorder"
        Me.txtFFMPEGPath.Location = New System.Drawing.Point(156, 81)
        Me.txtFFMPEGPath.Name = "txtFFMPEGPath"
        Me.txtFFMPEGPath.Size = New System.Drawing.Size(339, 22)
        Me.txtFFMPEGPath.TabIndex = 7
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Location = New System.Drawing.Point(11, 80)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(104, 19)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "FFMPEG Path :"
        '
        'btnOutputPath
        '
        Me.btnOutputPath.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOutputPath.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnOutputPath.Location = New System.Drawing.Point(501, 53)
        Me.btnOutputPath.Name = "btnOutputPath"
        Me.btnOutputPath.Size = New System.Drawing.Size(46, 22)
        Me.btnOutputPath.TabIndex = 5
        Me.btnOutputPath.Text = "..."
        '
        'btnInputPath
        '
        Me.btnInputPath.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnInputPath.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnInputPath.Location = New System.Drawing.Point(501, 25)
        Me.btnInputPath.Name = "btnInputPath"
        Me.btnInputPath.Size = New System.Drawing.Size(46, 22)
        Me.btnInputPath.TabIndex = 4
        Me.btnInputPath.Text = "..."
        '
        'txtOutputPath
        '
        '
        '
        '
        Me.txtOutputPath.Border.Class = "TextBoxBorder"
        Me.txtOutputPath.Location = New System.Drawing.Point(156, 53)
        Me.txtOutputPath.Name = "txtOutputPath"
        Me.txtOutputPath.Size = New System.Drawing.Size(339, 22)
        Me.txtOutputPath.TabIndex = 3
        '
        'txtInputPath
        '
        '
        '
        '
        Me.txtInputPath.Border.Class = "TextBoxBorder"
        Me.txtInputPath.Location = New System.Drawing.Point(156, 25)
        Me.txtInputPath.Name = "txtInputPath"
        Me.txtInputPath.Size = New System.Drawing.Size(339, 22)
        Me.txtInputPath.TabIndex = 2
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Location = New System.Drawing.Point(11, 53)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(104, 19)
        Me.LabelX3.TabIndex = 1
        Me.LabelX3.Text = "Output Path :"
        '
        'lblInputPath
        '
        Me.lblInputPath.BackColor = System.Drawing.Color.Transparent
        Me.lblInputPath.Location = New System.Drawing.Point(11, 25)
        Me.lblInputPath.Name = "lblInputPath"
        Me.lblInputPath.Size = New System.Drawing.Size(104, 19)
        Me.lblInputPath.TabIndex = 0
        Me.lblInputPath.Text = "Input Path : "
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Settings"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Video Transcoder"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.SplitContainer1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(934, 547)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lvFiles)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.RibbonClientPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(932, 545)
        Me.SplitContainer1.SplitterDistance = 406
        Me.SplitContainer1.TabIndex = 0
        '
        'lvFiles
        '
        Me.lvFiles.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.lvFiles.AllowDrop = True
        Me.lvFiles.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.lvFiles.BackgroundStyle.Class = "TreeBorderKey"
        Me.lvFiles.Columns.Add(Me.cellFile)
        Me.lvFiles.Columns.Add(Me.cellDirectory)
        Me.lvFiles.Columns.Add(Me.cellFormat)
        Me.lvFiles.Columns.Add(Me.cellSize)
        Me.lvFiles.Columns.Add(Me.cellDDirectory)
        Me.lvFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvFiles.GridLinesColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lvFiles.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lvFiles.Location = New System.Drawing.Point(0, 0)
        Me.lvFiles.MultiSelect = True
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.NodesConnector = Me.NodeConnector1
        Me.lvFiles.NodeStyle = Me.ElementStyle1
        Me.lvFiles.PathSeparator = ";"
        Me.lvFiles.Size = New System.Drawing.Size(932, 406)
        Me.lvFiles.Styles.Add(Me.ElementStyle1)
        Me.lvFiles.SuspendPaint = False
        Me.lvFiles.TabIndex = 20
        Me.lvFiles.Text = "AdvTree1"
        '
        'cellFile
        '
        Me.cellFile.Name = "cellFile"
        Me.cellFile.Text = "File"
        Me.cellFile.Width.Relative = 25
        '
        'cellDirectory
        '
        Me.cellDirectory.Name = "cellDirectory"
        Me.cellDirectory.Text = "Directory"
        Me.cellDirectory.Width.Relative = 25
        '
        'cellFormat
        '
        Me.cellFormat.Name = "cellFormat"
        Me.cellFormat.Text = "Format"
        Me.cellFormat.Width.Relative = 7
        '
        'cellSize
        '
        Me.cellSize.Name = "cellSize"
        Me.cellSize.Text = "Size (byte)"
        Me.cellSize.Width.Relative = 18
        '
        'cellDDirectory
        '
        Me.cellDDirectory.Name = "cellDDirectory"
        Me.cellDDirectory.Text = "Dest. Directory"
        Me.cellDDirectory.Width.Relative = 25
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'mnuFileInfo
        '
        Me.mnuFileInfo.Name = "mnuFileInfo"
        Me.mnuFileInfo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuFileInfo.Size = New System.Drawing.Size(211, 22)
        Me.mnuFileInfo.Text = "Fileinfo"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(208, 6)
        '
        'ConfigDestinationFormatToolStripMenuItem
        '
        Me.ConfigDestinationFormatToolStripMenuItem.Name = "ConfigDestinationFormatToolStripMenuItem"
        Me.ConfigDestinationFormatToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ConfigDestinationFormatToolStripMenuItem.Text = "Config Destination Format"
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel1)
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(934, 571)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl2.TabIndex = 3
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem1)
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Text = "Transcoder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(208, 6)
        '
        'mnuRemoveAll
        '
        Me.mnuRemoveAll.Name = "mnuRemoveAll"
        Me.mnuRemoveAll.Size = New System.Drawing.Size(211, 22)
        Me.mnuRemoveAll.Text = "Remove All"
        '
        'mnuRemoveSelected
        '
        Me.mnuRemoveSelected.Name = "mnuRemoveSelected"
        Me.mnuRemoveSelected.Size = New System.Drawing.Size(211, 22)
        Me.mnuRemoveSelected.Text = "Remove Selected"
        '
        'oFile
        '
        Me.oFile.FileName = "OpenFileDialog1"
        '
        'transContext
        '
        Me.transContext.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.transContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllToolStripMenuItem, Me.SelectNoneToolStripMenuItem, Me.ToolStripMenuItem3, Me.mnuRemoveSelected, Me.mnuRemoveAll, Me.ToolStripSeparator1, Me.mnuFileInfo, Me.ToolStripMenuItem1, Me.ConfigDestinationFormatToolStripMenuItem})
        Me.transContext.Name = "transContext"
        Me.transContext.Size = New System.Drawing.Size(212, 154)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select all"
        '
        'SelectNoneToolStripMenuItem
        '
        Me.SelectNoneToolStripMenuItem.Name = "SelectNoneToolStripMenuItem"
        Me.SelectNoneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.SelectNoneToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.SelectNoneToolStripMenuItem.Text = "Select none"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(208, 6)
        '
        'VideoTranscoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 571)
        Me.Controls.Add(Me.TabControl2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "VideoTranscoder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideoTranscoder"
        Me.RibbonClientPanel1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.RibbonClientPanel3.ResumeLayout(False)
        Me.RibbonClientPanel3.PerformLayout()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.lvFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.transContext.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonClientPanel1 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Friend WithEvents pgAll As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents chkShowDirAfter As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddDirectory As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddFiles As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents RibbonClientPanel3 As DevComponents.DotNetBar.Ribbon.RibbonClientPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvFiles As DevComponents.AdvTree.AdvTree
    Friend WithEvents cellFile As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents cellDirectory As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents cellFormat As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents cellSize As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents cellDDirectory As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents mnuFileInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConfigDestinationFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents oFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRemoveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveSelected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents oFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents transContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectNoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbCat As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbPreset As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtOutputPath As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtInputPath As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblInputPath As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOutputPath As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnInputPath As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtFFMPEGPath As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkPauseAfter As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lnkFFMPEG As System.Windows.Forms.LinkLabel
    Friend WithEvents lblFFMPEGHelp As DevComponents.DotNetBar.LabelX
End Class
