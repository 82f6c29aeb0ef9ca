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
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optABR = New System.Windows.Forms.RadioButton
        Me.optCBR = New System.Windows.Forms.RadioButton
        Me.optVBR = New System.Windows.Forms.RadioButton
        Me.cmbCBRQuality = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmbChannels = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnMore = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.groupCBR = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbCBRBitrate = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblABRBitrate = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbVBRQuality = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbVBRBitrate = New System.Windows.Forms.ComboBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.groupABR = New System.Windows.Forms.GroupBox
        Me.sldrABRBitrate = New System.Windows.Forms.TrackBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.groupVBR = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.groupCBR.SuspendLayout()
        Me.groupABR.SuspendLayout()
        CType(Me.sldrABRBitrate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.groupVBR.SuspendLayout()
        Me.SuspendLayout()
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
        Me.GroupBox2.Controls.Add(Me.optABR)
        Me.GroupBox2.Controls.Add(Me.optCBR)
        Me.GroupBox2.Controls.Add(Me.optVBR)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(426, 52)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mode"
        '
        'optABR
        '
        Me.optABR.AutoSize = True
        Me.optABR.Location = New System.Drawing.Point(287, 21)
        Me.optABR.Name = "optABR"
        Me.optABR.Size = New System.Drawing.Size(133, 17)
        Me.optABR.TabIndex = 2
        Me.optABR.TabStop = True
        Me.optABR.Text = "ABR (Average Bitrate)"
        Me.optABR.UseVisualStyleBackColor = True
        '
        'optCBR
        '
        Me.optCBR.AutoSize = True
        Me.optCBR.Location = New System.Drawing.Point(146, 21)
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
        Me.optVBR.Location = New System.Drawing.Point(6, 21)
        Me.optVBR.Name = "optVBR"
        Me.optVBR.Size = New System.Drawing.Size(134, 17)
        Me.optVBR.TabIndex = 0
        Me.optVBR.TabStop = True
        Me.optVBR.Text = "VBR (Variable Bitrate)"
        Me.optVBR.UseVisualStyleBackColor = True
        '
        'cmbCBRQuality
        '
        Me.cmbCBRQuality.FormattingEnabled = True
        Me.cmbCBRQuality.Items.AddRange(New Object() {"0 - Best", "1", "2", "3", "4", "5 - Standard", "6", "7", "8", "9 - Fastest"})
        Me.cmbCBRQuality.Location = New System.Drawing.Point(287, 24)
        Me.cmbCBRQuality.Name = "cmbCBRQuality"
        Me.cmbCBRQuality.Size = New System.Drawing.Size(115, 21)
        Me.cmbCBRQuality.TabIndex = 3
        Me.cmbCBRQuality.Text = "5 - Standard"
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
        Me.cmbChannels.Items.AddRange(New Object() {"Mono", "Stereo", "Joint-Stereo", "Forced-Joint-Stereo", "Auto"})
        Me.cmbChannels.Location = New System.Drawing.Point(82, 21)
        Me.cmbChannels.Name = "cmbChannels"
        Me.cmbChannels.Size = New System.Drawing.Size(320, 21)
        Me.cmbChannels.TabIndex = 3
        Me.cmbChannels.Text = "Joint-Stereo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "MP3 Configuration"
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
        'btnMore
        '
        Me.btnMore.Location = New System.Drawing.Point(142, 471)
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Size = New System.Drawing.Size(97, 29)
        Me.btnMore.TabIndex = 19
        Me.btnMore.Text = "More ..."
        Me.btnMore.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(1, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(446, 89)
        Me.Panel1.TabIndex = 15
        '
        'groupCBR
        '
        Me.groupCBR.Controls.Add(Me.cmbCBRQuality)
        Me.groupCBR.Controls.Add(Me.Label4)
        Me.groupCBR.Controls.Add(Me.cmbCBRBitrate)
        Me.groupCBR.Controls.Add(Me.Label3)
        Me.groupCBR.Location = New System.Drawing.Point(10, 146)
        Me.groupCBR.Name = "groupCBR"
        Me.groupCBR.Size = New System.Drawing.Size(426, 61)
        Me.groupCBR.TabIndex = 3
        Me.groupCBR.TabStop = False
        Me.groupCBR.Text = "CBR (Constant Bitrate)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(218, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Quality :"
        '
        'cmbCBRBitrate
        '
        Me.cmbCBRBitrate.FormattingEnabled = True
        Me.cmbCBRBitrate.Items.AddRange(New Object() {"8", "16", "24", "32", "40", "48", "56", "64", "80", "96", "112", "128", "144", "160", "192", "224", "256", "320"})
        Me.cmbCBRBitrate.Location = New System.Drawing.Point(82, 24)
        Me.cmbCBRBitrate.Name = "cmbCBRBitrate"
        Me.cmbCBRBitrate.Size = New System.Drawing.Size(115, 21)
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
        'lblABRBitrate
        '
        Me.lblABRBitrate.AutoSize = True
        Me.lblABRBitrate.Location = New System.Drawing.Point(357, 33)
        Me.lblABRBitrate.Name = "lblABRBitrate"
        Me.lblABRBitrate.Size = New System.Drawing.Size(25, 13)
        Me.lblABRBitrate.TabIndex = 6
        Me.lblABRBitrate.Text = "128"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(218, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Quality :"
        '
        'cmbVBRQuality
        '
        Me.cmbVBRQuality.FormattingEnabled = True
        Me.cmbVBRQuality.Items.AddRange(New Object() {"0 - Best", "1", "2", "3", "4", "5 - Standard", "6", "7", "8", "9 - Fastest"})
        Me.cmbVBRQuality.Location = New System.Drawing.Point(287, 21)
        Me.cmbVBRQuality.Name = "cmbVBRQuality"
        Me.cmbVBRQuality.Size = New System.Drawing.Size(115, 21)
        Me.cmbVBRQuality.TabIndex = 7
        Me.cmbVBRQuality.Text = "4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "ABR Bitrate :"
        '
        'cmbVBRBitrate
        '
        Me.cmbVBRBitrate.FormattingEnabled = True
        Me.cmbVBRBitrate.Items.AddRange(New Object() {"8", "16", "24", "32", "40", "48", "56", "64", "80", "96", "112", "128", "144", "160", "192", "224", "256", "320"})
        Me.cmbVBRBitrate.Location = New System.Drawing.Point(82, 21)
        Me.cmbVBRBitrate.Name = "cmbVBRBitrate"
        Me.cmbVBRBitrate.Size = New System.Drawing.Size(115, 21)
        Me.cmbVBRBitrate.TabIndex = 5
        Me.cmbVBRBitrate.Text = "192"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(245, 471)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.TabIndex = 18
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(348, 471)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'groupABR
        '
        Me.groupABR.Controls.Add(Me.lblABRBitrate)
        Me.groupABR.Controls.Add(Me.Label7)
        Me.groupABR.Controls.Add(Me.sldrABRBitrate)
        Me.groupABR.Location = New System.Drawing.Point(10, 277)
        Me.groupABR.Name = "groupABR"
        Me.groupABR.Size = New System.Drawing.Size(426, 72)
        Me.groupABR.TabIndex = 5
        Me.groupABR.TabStop = False
        Me.groupABR.Text = "ABR (Average Bitrate)"
        '
        'sldrABRBitrate
        '
        Me.sldrABRBitrate.Location = New System.Drawing.Point(82, 21)
        Me.sldrABRBitrate.Maximum = 320
        Me.sldrABRBitrate.Minimum = 8
        Me.sldrABRBitrate.Name = "sldrABRBitrate"
        Me.sldrABRBitrate.Size = New System.Drawing.Size(274, 45)
        Me.sldrABRBitrate.TabIndex = 0
        Me.sldrABRBitrate.TickFrequency = 5
        Me.sldrABRBitrate.Value = 128
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.groupABR)
        Me.GroupBox1.Controls.Add(Me.groupVBR)
        Me.GroupBox1.Controls.Add(Me.groupCBR)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 367)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Config"
        '
        'groupVBR
        '
        Me.groupVBR.Controls.Add(Me.cmbVBRQuality)
        Me.groupVBR.Controls.Add(Me.Label5)
        Me.groupVBR.Controls.Add(Me.cmbVBRBitrate)
        Me.groupVBR.Controls.Add(Me.Label6)
        Me.groupVBR.Location = New System.Drawing.Point(10, 213)
        Me.groupVBR.Name = "groupVBR"
        Me.groupVBR.Size = New System.Drawing.Size(426, 58)
        Me.groupVBR.TabIndex = 4
        Me.groupVBR.TabStop = False
        Me.groupVBR.Text = "VBR (Variable Bitrate)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Max. Bitrate :"
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 503)
        Me.Controls.Add(Me.btnMore)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.groupCBR.ResumeLayout(False)
        Me.groupCBR.PerformLayout()
        Me.groupABR.ResumeLayout(False)
        Me.groupABR.PerformLayout()
        CType(Me.sldrABRBitrate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.groupVBR.ResumeLayout(False)
        Me.groupVBR.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optABR As System.Windows.Forms.RadioButton
    Friend WithEvents optCBR As System.Windows.Forms.RadioButton
    Friend WithEvents optVBR As System.Windows.Forms.RadioButton
    Friend WithEvents cmbCBRQuality As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbChannels As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnMore As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents groupCBR As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbCBRBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblABRBitrate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbVBRQuality As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbVBRBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents groupABR As System.Windows.Forms.GroupBox
    Friend WithEvents sldrABRBitrate As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents groupVBR As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
