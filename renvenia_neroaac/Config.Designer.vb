<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Config))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optQuality = New System.Windows.Forms.RadioButton
        Me.optCBR = New System.Windows.Forms.RadioButton
        Me.frameVBR = New System.Windows.Forms.GroupBox
        Me.frameCBR = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.sldrQuality = New System.Windows.Forms.TrackBar
        Me.lblQuality = New System.Windows.Forms.Label
        Me.lblBitrate = New System.Windows.Forms.Label
        Me.sldrBitrate = New System.Windows.Forms.TrackBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.optHEAAC = New System.Windows.Forms.RadioButton
        Me.optHEv2AAC = New System.Windows.Forms.RadioButton
        Me.optLCAAC = New System.Windows.Forms.RadioButton
        Me.chk2Pass = New System.Windows.Forms.CheckBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.frameVBR.SuspendLayout()
        Me.frameCBR.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sldrQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldrBitrate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 101)
        Me.Panel1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nero AAC Configuration"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 46)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optCBR)
        Me.GroupBox1.Controls.Add(Me.optQuality)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 59)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mode"
        '
        'optQuality
        '
        Me.optQuality.AutoSize = True
        Me.optQuality.Location = New System.Drawing.Point(48, 21)
        Me.optQuality.Name = "optQuality"
        Me.optQuality.Size = New System.Drawing.Size(116, 17)
        Me.optQuality.TabIndex = 0
        Me.optQuality.TabStop = True
        Me.optQuality.Text = "Use Quality mode"
        Me.optQuality.UseVisualStyleBackColor = True
        '
        'optCBR
        '
        Me.optCBR.AutoSize = True
        Me.optCBR.Location = New System.Drawing.Point(249, 21)
        Me.optCBR.Name = "optCBR"
        Me.optCBR.Size = New System.Drawing.Size(100, 17)
        Me.optCBR.TabIndex = 1
        Me.optCBR.TabStop = True
        Me.optCBR.Text = "Use CBR mode"
        Me.optCBR.UseVisualStyleBackColor = True
        '
        'frameVBR
        '
        Me.frameVBR.Controls.Add(Me.lblQuality)
        Me.frameVBR.Controls.Add(Me.sldrQuality)
        Me.frameVBR.Controls.Add(Me.Label2)
        Me.frameVBR.Location = New System.Drawing.Point(3, 175)
        Me.frameVBR.Name = "frameVBR"
        Me.frameVBR.Size = New System.Drawing.Size(444, 67)
        Me.frameVBR.TabIndex = 7
        Me.frameVBR.TabStop = False
        Me.frameVBR.Text = "Quality Mode"
        '
        'frameCBR
        '
        Me.frameCBR.Controls.Add(Me.chk2Pass)
        Me.frameCBR.Controls.Add(Me.lblBitrate)
        Me.frameCBR.Controls.Add(Me.sldrBitrate)
        Me.frameCBR.Controls.Add(Me.Label4)
        Me.frameCBR.Location = New System.Drawing.Point(3, 248)
        Me.frameCBR.Name = "frameCBR"
        Me.frameCBR.Size = New System.Drawing.Size(444, 96)
        Me.frameCBR.TabIndex = 8
        Me.frameCBR.TabStop = False
        Me.frameCBR.Text = "CBR Mode"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.optLCAAC)
        Me.GroupBox4.Controls.Add(Me.optHEv2AAC)
        Me.GroupBox4.Controls.Add(Me.optHEAAC)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 350)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(444, 67)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Profile"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Quality:"
        '
        'sldrQuality
        '
        Me.sldrQuality.Location = New System.Drawing.Point(73, 16)
        Me.sldrQuality.Name = "sldrQuality"
        Me.sldrQuality.Size = New System.Drawing.Size(313, 45)
        Me.sldrQuality.TabIndex = 1
        Me.sldrQuality.Value = 4
        '
        'lblQuality
        '
        Me.lblQuality.AutoSize = True
        Me.lblQuality.Location = New System.Drawing.Point(398, 32)
        Me.lblQuality.Name = "lblQuality"
        Me.lblQuality.Size = New System.Drawing.Size(22, 13)
        Me.lblQuality.TabIndex = 2
        Me.lblQuality.Text = "0,4"
        '
        'lblBitrate
        '
        Me.lblBitrate.AutoSize = True
        Me.lblBitrate.Location = New System.Drawing.Point(398, 33)
        Me.lblBitrate.Name = "lblBitrate"
        Me.lblBitrate.Size = New System.Drawing.Size(25, 13)
        Me.lblBitrate.TabIndex = 5
        Me.lblBitrate.Text = "128"
        '
        'sldrBitrate
        '
        Me.sldrBitrate.Location = New System.Drawing.Point(73, 17)
        Me.sldrBitrate.Maximum = 408
        Me.sldrBitrate.Minimum = 13
        Me.sldrBitrate.Name = "sldrBitrate"
        Me.sldrBitrate.Size = New System.Drawing.Size(313, 45)
        Me.sldrBitrate.TabIndex = 4
        Me.sldrBitrate.TickFrequency = 10
        Me.sldrBitrate.Value = 128
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Bitrate:"
        '
        'optHEAAC
        '
        Me.optHEAAC.AutoSize = True
        Me.optHEAAC.Location = New System.Drawing.Point(14, 31)
        Me.optHEAAC.Name = "optHEAAC"
        Me.optHEAAC.Size = New System.Drawing.Size(63, 17)
        Me.optHEAAC.TabIndex = 0
        Me.optHEAAC.TabStop = True
        Me.optHEAAC.Text = "HE AAC"
        Me.optHEAAC.UseVisualStyleBackColor = True
        '
        'optHEv2AAC
        '
        Me.optHEv2AAC.AutoSize = True
        Me.optHEv2AAC.Location = New System.Drawing.Point(173, 31)
        Me.optHEv2AAC.Name = "optHEv2AAC"
        Me.optHEv2AAC.Size = New System.Drawing.Size(77, 17)
        Me.optHEv2AAC.TabIndex = 1
        Me.optHEv2AAC.TabStop = True
        Me.optHEv2AAC.Text = "HE v2 AAC"
        Me.optHEv2AAC.UseVisualStyleBackColor = True
        '
        'optLCAAC
        '
        Me.optLCAAC.AutoSize = True
        Me.optLCAAC.Location = New System.Drawing.Point(323, 31)
        Me.optLCAAC.Name = "optLCAAC"
        Me.optLCAAC.Size = New System.Drawing.Size(61, 17)
        Me.optLCAAC.TabIndex = 2
        Me.optLCAAC.TabStop = True
        Me.optLCAAC.Text = "LC AAC"
        Me.optLCAAC.UseVisualStyleBackColor = True
        '
        'chk2Pass
        '
        Me.chk2Pass.AutoSize = True
        Me.chk2Pass.Location = New System.Drawing.Point(14, 68)
        Me.chk2Pass.Name = "chk2Pass"
        Me.chk2Pass.Size = New System.Drawing.Size(195, 17)
        Me.chk2Pass.TabIndex = 6
        Me.chk2Pass.Text = "Enable two-pass encoding mode"
        Me.chk2Pass.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(342, 423)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(105, 30)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(231, 423)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(105, 30)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 460)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.frameCBR)
        Me.Controls.Add(Me.frameVBR)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.frameVBR.ResumeLayout(False)
        Me.frameVBR.PerformLayout()
        Me.frameCBR.ResumeLayout(False)
        Me.frameCBR.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.sldrQuality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldrBitrate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optCBR As System.Windows.Forms.RadioButton
    Friend WithEvents optQuality As System.Windows.Forms.RadioButton
    Friend WithEvents frameVBR As System.Windows.Forms.GroupBox
    Friend WithEvents lblQuality As System.Windows.Forms.Label
    Friend WithEvents sldrQuality As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents frameCBR As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblBitrate As System.Windows.Forms.Label
    Friend WithEvents sldrBitrate As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents optLCAAC As System.Windows.Forms.RadioButton
    Friend WithEvents optHEv2AAC As System.Windows.Forms.RadioButton
    Friend WithEvents optHEAAC As System.Windows.Forms.RadioButton
    Friend WithEvents chk2Pass As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
