Imports System.IO
Imports System.Security.AccessControl

Imports System.Runtime.InteropServices
Imports Un4seen.Bass.AddOn.Tags
Imports Un4seen.Bass


Imports DevComponents.DotNetBar
Imports LastFMLibrary
Imports System.ComponentModel.Design


Imports GraphicToolkit
Imports System.Data.SqlClient
Imports System.Data.SQLite


Partial Public Class Player
    Inherits System.Windows.Forms.Form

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
End Class
