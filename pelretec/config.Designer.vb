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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.optC = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.sldrQuality = New System.Windows.Forms.TrackBar()
        Me.frameVBR = New System.Windows.Forms.GroupBox()
        Me.cmbMaxBitrate = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbMinBitrate = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.optV = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.frameCBR = New System.Windows.Forms.GroupBox()
        Me.cmbBitrate = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.optQ = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblQuality = New System.Windows.Forms.Label()
        Me.frameQuality = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        CType(Me.sldrQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameVBR.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameCBR.SuspendLayout()
        Me.frameQuality.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(247, 470)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.TabIndex = 21
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(75, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Worst"
        '
        'optC
        '
        Me.optC.AutoSize = True
        Me.optC.Location = New System.Drawing.Point(20, 67)
        Me.optC.Name = "optC"
        Me.optC.Size = New System.Drawing.Size(140, 17)
        Me.optC.TabIndex = 2
        Me.optC.TabStop = True
        Me.optC.Text = "CBR - Constant Bitrate"
        Me.optC.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Quality :"
        '
        'sldrQuality
        '
        Me.sldrQuality.Location = New System.Drawing.Point(73, 12)
        Me.sldrQuality.Minimum = -2
        Me.sldrQuality.Name = "sldrQuality"
        Me.sldrQuality.Size = New System.Drawing.Size(299, 45)
        Me.sldrQuality.TabIndex = 0
        Me.sldrQuality.Value = 4
        '
        'frameVBR
        '
        Me.frameVBR.Controls.Add(Me.cmbMaxBitrate)
        Me.frameVBR.Controls.Add(Me.Label7)
        Me.frameVBR.Controls.Add(Me.cmbMinBitrate)
        Me.frameVBR.Controls.Add(Me.Label6)
        Me.frameVBR.Location = New System.Drawing.Point(10, 204)
        Me.frameVBR.Name = "frameVBR"
        Me.frameVBR.Size = New System.Drawing.Size(421, 64)
        Me.frameVBR.TabIndex = 2
        Me.frameVBR.TabStop = False
        Me.frameVBR.Text = "VBR - Variable Bitrate"
        '
        'cmbMaxBitrate
        '
        Me.cmbMaxBitrate.FormattingEnabled = True
        Me.cmbMaxBitrate.Items.AddRange(New Object() {"8", "16", "24", "32", "40", "48", "56", "64", "80", "96", "112", "128", "144", "160", "192", "224", "256", "320"})
        Me.cmbMaxBitrate.Location = New System.Drawing.Point(292, 27)
        Me.cmbMaxBitrate.Name = "cmbMaxBitrate"
        Me.cmbMaxBitrate.Size = New System.Drawing.Size(114, 21)
        Me.cmbMaxBitrate.TabIndex = 5
        Me.cmbMaxBitrate.Text = "192"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(217, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Max. Bitrate"
        '
        'cmbMinBitrate
        '
        Me.cmbMinBitrate.FormattingEnabled = True
        Me.cmbMinBitrate.Items.AddRange(New Object() {"8", "16", "24", "32", "40", "48", "56", "64", "80", "96", "112", "128", "144", "160", "192", "224", "256", "320"})
        Me.cmbMinBitrate.Location = New System.Drawing.Point(92, 27)
        Me.cmbMinBitrate.Name = "cmbMinBitrate"
        Me.cmbMinBitrate.Size = New System.Drawing.Size(114, 21)
        Me.cmbMinBitrate.TabIndex = 3
        Me.cmbMinBitrate.Text = "96"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Min. Birate :"
        '
        'optV
        '
        Me.optV.AutoSize = True
        Me.optV.Location = New System.Drawing.Point(20, 44)
        Me.optV.Name = "optV"
        Me.optV.Size = New System.Drawing.Size(135, 17)
        Me.optV.TabIndex = 1
        Me.optV.TabStop = True
        Me.optV.Text = "VBR - Variable Bitrate"
        Me.optV.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "OGG Vorbis Configuration"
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
        Me.Panel1.Size = New System.Drawing.Size(444, 89)
        Me.Panel1.TabIndex = 18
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
        'frameCBR
        '
        Me.frameCBR.Controls.Add(Me.cmbBitrate)
        Me.frameCBR.Controls.Add(Me.Label8)
        Me.frameCBR.Location = New System.Drawing.Point(10, 274)
        Me.frameCBR.Name = "frameCBR"
        Me.frameCBR.Size = New System.Drawing.Size(421, 69)
        Me.frameCBR.TabIndex = 3
        Me.frameCBR.TabStop = False
        Me.frameCBR.Text = "CBR - Constant Bitrate"
        '
        'cmbBitrate
        '
        Me.cmbBitrate.FormattingEnabled = True
        Me.cmbBitrate.Items.AddRange(New Object() {"8", "16", "24", "32", "40", "48", "56", "64", "80", "96", "112", "128", "144", "160", "192", "224", "256", "320"})
        Me.cmbBitrate.Location = New System.Drawing.Point(92, 31)
        Me.cmbBitrate.Name = "cmbBitrate"
        Me.cmbBitrate.Size = New System.Drawing.Size(114, 21)
        Me.cmbBitrate.TabIndex = 5
        Me.cmbBitrate.Text = "128"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Bitrate : "
        '
        'optQ
        '
        Me.optQ.AutoSize = True
        Me.optQ.Location = New System.Drawing.Point(20, 21)
        Me.optQ.Name = "optQ"
        Me.optQ.Size = New System.Drawing.Size(95, 17)
        Me.optQ.TabIndex = 0
        Me.optQ.TabStop = True
        Me.optQ.Text = "Quality Mode"
        Me.optQ.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(334, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Best"
        '
        'lblQuality
        '
        Me.lblQuality.AutoSize = True
        Me.lblQuality.Location = New System.Drawing.Point(378, 28)
        Me.lblQuality.Name = "lblQuality"
        Me.lblQuality.Size = New System.Drawing.Size(13, 13)
        Me.lblQuality.TabIndex = 4
        Me.lblQuality.Text = "4"
        '
        'frameQuality
        '
        Me.frameQuality.Controls.Add(Me.lblQuality)
        Me.frameQuality.Controls.Add(Me.Label4)
        Me.frameQuality.Controls.Add(Me.Label3)
        Me.frameQuality.Controls.Add(Me.Label2)
        Me.frameQuality.Controls.Add(Me.sldrQuality)
        Me.frameQuality.Location = New System.Drawing.Point(10, 123)
        Me.frameQuality.Name = "frameQuality"
        Me.frameQuality.Size = New System.Drawing.Size(428, 75)
        Me.frameQuality.TabIndex = 1
        Me.frameQuality.TabStop = False
        Me.frameQuality.Text = "Quality Mode"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(350, 470)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.TabIndex = 20
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.frameCBR)
        Me.GroupBox1.Controls.Add(Me.frameVBR)
        Me.GroupBox1.Controls.Add(Me.frameQuality)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 97)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 367)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Config"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optC)
        Me.GroupBox2.Controls.Add(Me.optV)
        Me.GroupBox2.Controls.Add(Me.optQ)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 21)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(428, 96)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mode"
        '
        'config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 504)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        CType(Me.sldrQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameVBR.ResumeLayout(False)
        Me.frameVBR.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameCBR.ResumeLayout(False)
        Me.frameCBR.PerformLayout()
        Me.frameQuality.ResumeLayout(False)
        Me.frameQuality.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents optC As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents sldrQuality As System.Windows.Forms.TrackBar
    Friend WithEvents frameVBR As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMaxBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbMinBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents optV As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents frameCBR As System.Windows.Forms.GroupBox
    Friend WithEvents cmbBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents optQ As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblQuality As System.Windows.Forms.Label
    Friend WithEvents frameQuality As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
