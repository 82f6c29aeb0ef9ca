<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class config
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(config))
        Me.chkWVCreateCorrectionFile = New System.Windows.Forms.CheckBox()
        Me.chkWVCalculateAveragePeak = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkWVMaximumHybridCompression = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.chkWVNoiseShapingOverride = New System.Windows.Forms.CheckBox()
        Me.lblkbps = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.sldrWVHybridCompression = New System.Windows.Forms.TrackBar()
        Me.chkWVEnableHybridCompression = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkWVRinInLowPriority = New System.Windows.Forms.CheckBox()
        Me.chkWVFastMode = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.sldrWVHybridCompression, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkWVCreateCorrectionFile
        '
        Me.chkWVCreateCorrectionFile.AutoSize = True
        Me.chkWVCreateCorrectionFile.Location = New System.Drawing.Point(9, 117)
        Me.chkWVCreateCorrectionFile.Name = "chkWVCreateCorrectionFile"
        Me.chkWVCreateCorrectionFile.Size = New System.Drawing.Size(168, 17)
        Me.chkWVCreateCorrectionFile.TabIndex = 6
        Me.chkWVCreateCorrectionFile.Text = "Create Correction File (.wvc)"
        Me.chkWVCreateCorrectionFile.UseVisualStyleBackColor = True
        '
        'chkWVCalculateAveragePeak
        '
        Me.chkWVCalculateAveragePeak.AutoSize = True
        Me.chkWVCalculateAveragePeak.Location = New System.Drawing.Point(174, 94)
        Me.chkWVCalculateAveragePeak.Name = "chkWVCalculateAveragePeak"
        Me.chkWVCalculateAveragePeak.Size = New System.Drawing.Size(251, 17)
        Me.chkWVCalculateAveragePeak.TabIndex = 5
        Me.chkWVCalculateAveragePeak.Text = "Calculate Avg. and Peak Quantization Noise"
        Me.chkWVCalculateAveragePeak.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 327)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "WavPack Configuration"
        '
        'chkWVMaximumHybridCompression
        '
        Me.chkWVMaximumHybridCompression.AutoSize = True
        Me.chkWVMaximumHybridCompression.Location = New System.Drawing.Point(174, 117)
        Me.chkWVMaximumHybridCompression.Name = "chkWVMaximumHybridCompression"
        Me.chkWVMaximumHybridCompression.Size = New System.Drawing.Size(182, 17)
        Me.chkWVMaximumHybridCompression.TabIndex = 7
        Me.chkWVMaximumHybridCompression.Text = "Maximum Hybrid Compression"
        Me.chkWVMaximumHybridCompression.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(501, 99)
        Me.Panel1.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 46)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkWVMaximumHybridCompression)
        Me.GroupBox10.Controls.Add(Me.chkWVCreateCorrectionFile)
        Me.GroupBox10.Controls.Add(Me.chkWVCalculateAveragePeak)
        Me.GroupBox10.Controls.Add(Me.chkWVNoiseShapingOverride)
        Me.GroupBox10.Controls.Add(Me.lblkbps)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.sldrWVHybridCompression)
        Me.GroupBox10.Controls.Add(Me.chkWVEnableHybridCompression)
        Me.GroupBox10.Location = New System.Drawing.Point(10, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(475, 140)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Hybrid Compression"
        '
        'chkWVNoiseShapingOverride
        '
        Me.chkWVNoiseShapingOverride.AutoSize = True
        Me.chkWVNoiseShapingOverride.Location = New System.Drawing.Point(9, 94)
        Me.chkWVNoiseShapingOverride.Name = "chkWVNoiseShapingOverride"
        Me.chkWVNoiseShapingOverride.Size = New System.Drawing.Size(163, 17)
        Me.chkWVNoiseShapingOverride.TabIndex = 4
        Me.chkWVNoiseShapingOverride.Text = "Noise Shaping Override (1)"
        Me.chkWVNoiseShapingOverride.UseVisualStyleBackColor = True
        '
        'lblkbps
        '
        Me.lblkbps.Location = New System.Drawing.Point(407, 54)
        Me.lblkbps.Name = "lblkbps"
        Me.lblkbps.Size = New System.Drawing.Size(43, 22)
        Me.lblkbps.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "kbits/sec (kbps)"
        '
        'sldrWVHybridCompression
        '
        Me.sldrWVHybridCompression.Location = New System.Drawing.Point(86, 46)
        Me.sldrWVHybridCompression.Maximum = 9600
        Me.sldrWVHybridCompression.Minimum = 24
        Me.sldrWVHybridCompression.Name = "sldrWVHybridCompression"
        Me.sldrWVHybridCompression.Size = New System.Drawing.Size(315, 45)
        Me.sldrWVHybridCompression.TabIndex = 1
        Me.sldrWVHybridCompression.TickFrequency = 100
        Me.sldrWVHybridCompression.Value = 24
        '
        'chkWVEnableHybridCompression
        '
        Me.chkWVEnableHybridCompression.AutoSize = True
        Me.chkWVEnableHybridCompression.Location = New System.Drawing.Point(9, 27)
        Me.chkWVEnableHybridCompression.Name = "chkWVEnableHybridCompression"
        Me.chkWVEnableHybridCompression.Size = New System.Drawing.Size(168, 17)
        Me.chkWVEnableHybridCompression.TabIndex = 0
        Me.chkWVEnableHybridCompression.Text = "Enable Hybrid Compression"
        Me.chkWVEnableHybridCompression.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(407, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkWVRinInLowPriority)
        Me.GroupBox1.Controls.Add(Me.chkWVFastMode)
        Me.GroupBox1.Controls.Add(Me.GroupBox10)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 107)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(501, 214)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Config"
        '
        'chkWVRinInLowPriority
        '
        Me.chkWVRinInLowPriority.AutoSize = True
        Me.chkWVRinInLowPriority.Location = New System.Drawing.Point(19, 191)
        Me.chkWVRinInLowPriority.Name = "chkWVRinInLowPriority"
        Me.chkWVRinInLowPriority.Size = New System.Drawing.Size(308, 17)
        Me.chkWVRinInLowPriority.TabIndex = 7
        Me.chkWVRinInLowPriority.Text = "Run In Low Priority (much slower but lower CPU usage)"
        Me.chkWVRinInLowPriority.UseVisualStyleBackColor = True
        '
        'chkWVFastMode
        '
        Me.chkWVFastMode.AutoSize = True
        Me.chkWVFastMode.Location = New System.Drawing.Point(19, 168)
        Me.chkWVFastMode.Name = "chkWVFastMode"
        Me.chkWVFastMode.Size = New System.Drawing.Size(80, 17)
        Me.chkWVFastMode.TabIndex = 6
        Me.chkWVFastMode.Text = "Fast Mode"
        Me.chkWVFastMode.UseVisualStyleBackColor = True
        '
        'config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 367)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.sldrWVHybridCompression, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkWVCreateCorrectionFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkWVCalculateAveragePeak As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkWVMaximumHybridCompression As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents chkWVNoiseShapingOverride As System.Windows.Forms.CheckBox
    Friend WithEvents lblkbps As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents sldrWVHybridCompression As System.Windows.Forms.TrackBar
    Friend WithEvents chkWVEnableHybridCompression As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkWVRinInLowPriority As System.Windows.Forms.CheckBox
    Friend WithEvents chkWVFastMode As System.Windows.Forms.CheckBox
End Class
