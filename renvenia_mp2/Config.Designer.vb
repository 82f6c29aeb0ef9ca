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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.groupVBR = New System.Windows.Forms.GroupBox()
        Me.lblQuality = New System.Windows.Forms.Label()
        Me.sldrQuality = New System.Windows.Forms.TrackBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.groupCBR = New System.Windows.Forms.GroupBox()
        Me.cmbCBRBitrate = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbChannels = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optCBR = New System.Windows.Forms.RadioButton()
        Me.optVBR = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.groupVBR.SuspendLayout()
        CType(Me.sldrQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupCBR.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(2, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(446, 101)
        Me.Panel1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Mpeg 2 Configuration"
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
        Me.GroupBox1.Controls.Add(Me.groupVBR)
        Me.GroupBox1.Controls.Add(Me.groupCBR)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 313)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Config"
        '
        'groupVBR
        '
        Me.groupVBR.Controls.Add(Me.lblQuality)
        Me.groupVBR.Controls.Add(Me.sldrQuality)
        Me.groupVBR.Controls.Add(Me.Label6)
        Me.groupVBR.Location = New System.Drawing.Point(10, 213)
        Me.groupVBR.Name = "groupVBR"
        Me.groupVBR.Size = New System.Drawing.Size(426, 81)
        Me.groupVBR.TabIndex = 4
        Me.groupVBR.TabStop = False
        Me.groupVBR.Text = "VBR (Variable Bitrate)"
        '
        'lblQuality
        '
        Me.lblQuality.AutoSize = True
        Me.lblQuality.Location = New System.Drawing.Point(383, 36)
        Me.lblQuality.Name = "lblQuality"
        Me.lblQuality.Size = New System.Drawing.Size(19, 13)
        Me.lblQuality.TabIndex = 6
        Me.lblQuality.Text = "40"
        '
        'sldrQuality
        '
        Me.sldrQuality.Location = New System.Drawing.Point(82, 24)
        Me.sldrQuality.Maximum = 50
        Me.sldrQuality.Minimum = -50
        Me.sldrQuality.Name = "sldrQuality"
        Me.sldrQuality.Size = New System.Drawing.Size(291, 45)
        Me.sldrQuality.TabIndex = 5
        Me.sldrQuality.TickFrequency = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Quality :"
        '
        'groupCBR
        '
        Me.groupCBR.Controls.Add(Me.cmbCBRBitrate)
        Me.groupCBR.Controls.Add(Me.Label3)
        Me.groupCBR.Location = New System.Drawing.Point(10, 146)
        Me.groupCBR.Name = "groupCBR"
        Me.groupCBR.Size = New System.Drawing.Size(426, 61)
        Me.groupCBR.TabIndex = 3
        Me.groupCBR.TabStop = False
        Me.groupCBR.Text = "CBR (Constant Bitrate)"
        '
        'cmbCBRBitrate
        '
        Me.cmbCBRBitrate.FormattingEnabled = True
        Me.cmbCBRBitrate.Items.AddRange(New Object() {"32", "40", "48", "56", "64", "80", "96", "112", "128", "144", "160", "192", "224", "256", "320", "384"})
        Me.cmbCBRBitrate.Location = New System.Drawing.Point(82, 24)
        Me.cmbCBRBitrate.Name = "cmbCBRBitrate"
        Me.cmbCBRBitrate.Size = New System.Drawing.Size(320, 21)
        Me.cmbCBRBitrate.TabIndex = 1
        Me.cmbCBRBitrate.Text = "192"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Bitrate :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbChannels)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 77)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(426, 63)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Channels"
        '
        'cmbChannels
        '
        Me.cmbChannels.FormattingEnabled = True
        Me.cmbChannels.Items.AddRange(New Object() {"Stereo", "Joint Stereo", "Dual Channel", "Mono", "Auto"})
        Me.cmbChannels.Location = New System.Drawing.Point(82, 21)
        Me.cmbChannels.Name = "cmbChannels"
        Me.cmbChannels.Size = New System.Drawing.Size(320, 21)
        Me.cmbChannels.TabIndex = 3
        Me.cmbChannels.Text = "Stereo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Channels :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optCBR)
        Me.GroupBox2.Controls.Add(Me.optVBR)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(426, 52)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mode"
        '
        'optCBR
        '
        Me.optCBR.AutoSize = True
        Me.optCBR.Location = New System.Drawing.Point(234, 21)
        Me.optCBR.Name = "optCBR"
        Me.optCBR.Size = New System.Drawing.Size(139, 17)
        Me.optCBR.TabIndex = 1
        Me.optCBR.TabStop = True
        Me.optCBR.Text = "CBR (Constant Bitrate)"
        Me.optCBR.UseVisualStyleBackColor = True
        '
        'optVBR
        '
        Me.optVBR.AutoSize = True
        Me.optVBR.Location = New System.Drawing.Point(63, 21)
        Me.optVBR.Name = "optVBR"
        Me.optVBR.Size = New System.Drawing.Size(134, 17)
        Me.optVBR.TabIndex = 0
        Me.optVBR.TabStop = True
        Me.optVBR.Text = "VBR (Variable Bitrate)"
        Me.optVBR.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(246, 429)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.TabIndex = 19
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(349, 429)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 464)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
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
        Me.groupVBR.ResumeLayout(False)
        Me.groupVBR.PerformLayout()
        CType(Me.sldrQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupCBR.ResumeLayout(False)
        Me.groupCBR.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents groupVBR As System.Windows.Forms.GroupBox
    Friend WithEvents lblQuality As System.Windows.Forms.Label
    Friend WithEvents sldrQuality As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents groupCBR As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCBRBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbChannels As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optCBR As System.Windows.Forms.RadioButton
    Friend WithEvents optVBR As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
