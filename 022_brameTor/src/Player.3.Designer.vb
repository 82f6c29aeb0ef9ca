Partial Class Player
    Inherits System.Windows.Forms.Form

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

End Class
