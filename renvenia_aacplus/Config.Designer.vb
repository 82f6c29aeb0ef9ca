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
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbAACHigh = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbAACPlus = New System.Windows.Forms.ComboBox
        Me.optUseAACHigh = New System.Windows.Forms.RadioButton
        Me.optUseAACPlus = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkProduceMPEG2AACisnteadofMPEG4AAC = New System.Windows.Forms.CheckBox
        Me.chkPreferIndependedStereo = New System.Windows.Forms.CheckBox
        Me.chkPreferDualChannels = New System.Windows.Forms.CheckBox
        Me.chkDisableParametricStereo = New System.Windows.Forms.CheckBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "AAC+ Configuration"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 46)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(-3, -19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(466, 95)
        Me.Panel1.TabIndex = 21
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(351, 408)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(251, 408)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbAACHigh)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbAACPlus)
        Me.GroupBox1.Controls.Add(Me.optUseAACHigh)
        Me.GroupBox1.Controls.Add(Me.optUseAACPlus)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 91)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 131)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bitrates"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(300, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "kbps"
        '
        'cmbAACHigh
        '
        Me.cmbAACHigh.FormattingEnabled = True
        Me.cmbAACHigh.Items.AddRange(New Object() {"64", "80", "96", "112", "128", "160", "192", "224", "256"})
        Me.cmbAACHigh.Location = New System.Drawing.Point(25, 94)
        Me.cmbAACHigh.Name = "cmbAACHigh"
        Me.cmbAACHigh.Size = New System.Drawing.Size(269, 21)
        Me.cmbAACHigh.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(300, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "kbps"
        '
        'cmbAACPlus
        '
        Me.cmbAACPlus.FormattingEnabled = True
        Me.cmbAACPlus.Items.AddRange(New Object() {"8", "10", "12", "16", "20", "24", "28", "32", "40", "48", "56", "64", "80", "96", "112", "128"})
        Me.cmbAACPlus.Location = New System.Drawing.Point(25, 44)
        Me.cmbAACPlus.Name = "cmbAACPlus"
        Me.cmbAACPlus.Size = New System.Drawing.Size(269, 21)
        Me.cmbAACPlus.TabIndex = 2
        '
        'optUseAACHigh
        '
        Me.optUseAACHigh.AutoSize = True
        Me.optUseAACHigh.Location = New System.Drawing.Point(25, 71)
        Me.optUseAACHigh.Name = "optUseAACHigh"
        Me.optUseAACHigh.Size = New System.Drawing.Size(186, 17)
        Me.optUseAACHigh.TabIndex = 1
        Me.optUseAACHigh.TabStop = True
        Me.optUseAACHigh.Text = "Use AAC+ High Bitrate Encoder"
        Me.optUseAACHigh.UseVisualStyleBackColor = True
        '
        'optUseAACPlus
        '
        Me.optUseAACPlus.AutoSize = True
        Me.optUseAACPlus.Location = New System.Drawing.Point(25, 21)
        Me.optUseAACPlus.Name = "optUseAACPlus"
        Me.optUseAACPlus.Size = New System.Drawing.Size(121, 17)
        Me.optUseAACPlus.TabIndex = 0
        Me.optUseAACPlus.TabStop = True
        Me.optUseAACPlus.Text = "Use AAC+ Encoder"
        Me.optUseAACPlus.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkProduceMPEG2AACisnteadofMPEG4AAC)
        Me.GroupBox2.Controls.Add(Me.chkPreferIndependedStereo)
        Me.GroupBox2.Controls.Add(Me.chkPreferDualChannels)
        Me.GroupBox2.Controls.Add(Me.chkDisableParametricStereo)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 228)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 145)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Other"
        '
        'chkProduceMPEG2AACisnteadofMPEG4AAC
        '
        Me.chkProduceMPEG2AACisnteadofMPEG4AAC.AutoSize = True
        Me.chkProduceMPEG2AACisnteadofMPEG4AAC.Location = New System.Drawing.Point(25, 99)
        Me.chkProduceMPEG2AACisnteadofMPEG4AAC.Name = "chkProduceMPEG2AACisnteadofMPEG4AAC"
        Me.chkProduceMPEG2AACisnteadofMPEG4AAC.Size = New System.Drawing.Size(246, 17)
        Me.chkProduceMPEG2AACisnteadofMPEG4AAC.TabIndex = 3
        Me.chkProduceMPEG2AACisnteadofMPEG4AAC.Text = "Produce MPEG2 AAC isnteadof MPEG4 AAC"
        Me.chkProduceMPEG2AACisnteadofMPEG4AAC.UseVisualStyleBackColor = True
        '
        'chkPreferIndependedStereo
        '
        Me.chkPreferIndependedStereo.AutoSize = True
        Me.chkPreferIndependedStereo.Location = New System.Drawing.Point(25, 76)
        Me.chkPreferIndependedStereo.Name = "chkPreferIndependedStereo"
        Me.chkPreferIndependedStereo.Size = New System.Drawing.Size(158, 17)
        Me.chkPreferIndependedStereo.TabIndex = 2
        Me.chkPreferIndependedStereo.Text = "Prefer Independed Stereo"
        Me.chkPreferIndependedStereo.UseVisualStyleBackColor = True
        '
        'chkPreferDualChannels
        '
        Me.chkPreferDualChannels.AutoSize = True
        Me.chkPreferDualChannels.Location = New System.Drawing.Point(25, 53)
        Me.chkPreferDualChannels.Name = "chkPreferDualChannels"
        Me.chkPreferDualChannels.Size = New System.Drawing.Size(134, 17)
        Me.chkPreferDualChannels.TabIndex = 1
        Me.chkPreferDualChannels.Text = "Prefer Dual Channels"
        Me.chkPreferDualChannels.UseVisualStyleBackColor = True
        '
        'chkDisableParametricStereo
        '
        Me.chkDisableParametricStereo.AutoSize = True
        Me.chkDisableParametricStereo.Location = New System.Drawing.Point(25, 30)
        Me.chkDisableParametricStereo.Name = "chkDisableParametricStereo"
        Me.chkDisableParametricStereo.Size = New System.Drawing.Size(156, 17)
        Me.chkDisableParametricStereo.TabIndex = 0
        Me.chkDisableParametricStereo.Text = "Disable Parametric Stereo"
        Me.chkDisableParametricStereo.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 379)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(439, 26)
        Me.LinkLabel1.TabIndex = 25
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Tag = "http://files.example/public/encoder"
        Me.LinkLabel1.Text = "To use the AAC+ Encoder, download the RAR file with this link and extract the file" & _
            "s from the rar file to the ENCODER directory under the main Transcoder directory" & _
            "."
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 449)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbAACPlus As System.Windows.Forms.ComboBox
    Friend WithEvents optUseAACHigh As System.Windows.Forms.RadioButton
    Friend WithEvents optUseAACPlus As System.Windows.Forms.RadioButton
    Friend WithEvents cmbAACHigh As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkDisableParametricStereo As System.Windows.Forms.CheckBox
    Friend WithEvents chkPreferDualChannels As System.Windows.Forms.CheckBox
    Friend WithEvents chkPreferIndependedStereo As System.Windows.Forms.CheckBox
    Friend WithEvents chkProduceMPEG2AACisnteadofMPEG4AAC As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
