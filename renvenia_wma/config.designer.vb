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
        Me.optWMAVBR = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.optWMACBR = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.cmbWMAFrequency = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.optMono = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.optStereo = New System.Windows.Forms.RadioButton()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.cmbVBR_Bitrates = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbCBR_Bitrates = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'optWMAVBR
        '
        Me.optWMAVBR.AutoSize = True
        Me.optWMAVBR.Location = New System.Drawing.Point(238, 21)
        Me.optWMAVBR.Name = "optWMAVBR"
        Me.optWMAVBR.Size = New System.Drawing.Size(90, 17)
        Me.optWMAVBR.TabIndex = 1
        Me.optWMAVBR.Text = "VBR / Quality"
        Me.optWMAVBR.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(256, 327)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'optWMACBR
        '
        Me.optWMACBR.AutoSize = True
        Me.optWMACBR.Checked = True
        Me.optWMACBR.Location = New System.Drawing.Point(41, 21)
        Me.optWMACBR.Name = "optWMACBR"
        Me.optWMACBR.Size = New System.Drawing.Size(47, 17)
        Me.optWMACBR.TabIndex = 0
        Me.optWMACBR.TabStop = True
        Me.optWMACBR.Text = "CBR"
        Me.optWMACBR.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.optWMAVBR)
        Me.GroupBox14.Controls.Add(Me.optWMACBR)
        Me.GroupBox14.Location = New System.Drawing.Point(10, 48)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(406, 47)
        Me.GroupBox14.TabIndex = 9
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Endoding Method"
        '
        'cmbWMAFrequency
        '
        Me.cmbWMAFrequency.FormattingEnabled = True
        Me.cmbWMAFrequency.Items.AddRange(New Object() {"8000", "12000", "16000", "22050", "32000", "44100", "48000"})
        Me.cmbWMAFrequency.Location = New System.Drawing.Point(152, 21)
        Me.cmbWMAFrequency.Name = "cmbWMAFrequency"
        Me.cmbWMAFrequency.Size = New System.Drawing.Size(264, 21)
        Me.cmbWMAFrequency.TabIndex = 8
        Me.cmbWMAFrequency.Text = "44100"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "WMA Configuration"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(21, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 13)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "Frequency:"
        '
        'optMono
        '
        Me.optMono.AutoSize = True
        Me.optMono.Location = New System.Drawing.Point(238, 21)
        Me.optMono.Name = "optMono"
        Me.optMono.Size = New System.Drawing.Size(52, 17)
        Me.optMono.TabIndex = 3
        Me.optMono.Text = "Mono"
        Me.optMono.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 89)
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
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.optMono)
        Me.GroupBox15.Controls.Add(Me.optStereo)
        Me.GroupBox15.Location = New System.Drawing.Point(10, 101)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(406, 49)
        Me.GroupBox15.TabIndex = 10
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Channels"
        '
        'optStereo
        '
        Me.optStereo.AutoSize = True
        Me.optStereo.Checked = True
        Me.optStereo.Location = New System.Drawing.Point(41, 21)
        Me.optStereo.Name = "optStereo"
        Me.optStereo.Size = New System.Drawing.Size(56, 17)
        Me.optStereo.TabIndex = 2
        Me.optStereo.TabStop = True
        Me.optStereo.Text = "Stereo"
        Me.optStereo.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(359, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.cmbVBR_Bitrates)
        Me.GroupBox16.Controls.Add(Me.Label36)
        Me.GroupBox16.Controls.Add(Me.cmbCBR_Bitrates)
        Me.GroupBox16.Controls.Add(Me.Label35)
        Me.GroupBox16.Location = New System.Drawing.Point(10, 156)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(406, 52)
        Me.GroupBox16.TabIndex = 11
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "CBR / VBR"
        '
        'cmbVBR_Bitrates
        '
        Me.cmbVBR_Bitrates.Enabled = False
        Me.cmbVBR_Bitrates.FormattingEnabled = True
        Me.cmbVBR_Bitrates.Items.AddRange(New Object() {"10% - ~ 70 kbps", "25% - ~ 95 kbps", "50% - ~ 110 kbps", "75% - ~ 160 kbps", "90% - ~ 295 kbps", "100% - ~ 1060 kbps (Loessless)"})
        Me.cmbVBR_Bitrates.Location = New System.Drawing.Point(288, 21)
        Me.cmbVBR_Bitrates.Name = "cmbVBR_Bitrates"
        Me.cmbVBR_Bitrates.Size = New System.Drawing.Size(92, 21)
        Me.cmbVBR_Bitrates.TabIndex = 14
        Me.cmbVBR_Bitrates.Text = "75% ~ 160 kbps"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(192, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 13)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "VBR Bitrate:"
        '
        'cmbCBR_Bitrates
        '
        Me.cmbCBR_Bitrates.FormattingEnabled = True
        Me.cmbCBR_Bitrates.Location = New System.Drawing.Point(80, 21)
        Me.cmbCBR_Bitrates.Name = "cmbCBR_Bitrates"
        Me.cmbCBR_Bitrates.Size = New System.Drawing.Size(87, 21)
        Me.cmbCBR_Bitrates.TabIndex = 8
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "CBR Bitrate:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox16)
        Me.GroupBox1.Controls.Add(Me.GroupBox15)
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.cmbWMAFrequency)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 107)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 214)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Config"
        '
        'config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 365)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optWMAVBR As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents optWMACBR As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbWMAFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents optMono As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents optStereo As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbVBR_Bitrates As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmbCBR_Bitrates As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
