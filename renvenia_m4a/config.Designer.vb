<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class config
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(config))
        Me.optFAAC_ABR = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbFAAC_ABRBitrate = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblFAAC_VBRBitrate = New System.Windows.Forms.Label()
        Me.sldrFAAC_VBRBitrate = New System.Windows.Forms.TrackBar()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optFAAC_VBR = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.chkFAAC_MidSide = New System.Windows.Forms.CheckBox()
        Me.chkFAAC_TNS = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.optFAAC_LC = New System.Windows.Forms.RadioButton()
        Me.optFAAC_Main = New System.Windows.Forms.RadioButton()
        Me.optFAAC_LTP = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sldrFAAC_VBRBitrate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'optFAAC_ABR
        '
        Me.optFAAC_ABR.AutoSize = True
        Me.optFAAC_ABR.Location = New System.Drawing.Point(232, 19)
        Me.optFAAC_ABR.Name = "optFAAC_ABR"
        Me.optFAAC_ABR.Size = New System.Drawing.Size(165, 17)
        Me.optFAAC_ABR.TabIndex = 1
        Me.optFAAC_ABR.TabStop = True
        Me.optFAAC_ABR.Text = "ABR (Durchnittliche Bitrate)"
        Me.optFAAC_ABR.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 101)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 355)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Config"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.cmbFAAC_ABRBitrate)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 296)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(424, 53)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Durchschnittliche Bitrate (ABR)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Bitrate :"
        '
        'cmbFAAC_ABRBitrate
        '
        Me.cmbFAAC_ABRBitrate.FormattingEnabled = True
        Me.cmbFAAC_ABRBitrate.Items.AddRange(New Object() {"8", "16", "24", "32", "40", "48", "56", "64", "80", "96", "112", "128", "144", "160", "192", "224", "256", "320"})
        Me.cmbFAAC_ABRBitrate.Location = New System.Drawing.Point(114, 21)
        Me.cmbFAAC_ABRBitrate.Name = "cmbFAAC_ABRBitrate"
        Me.cmbFAAC_ABRBitrate.Size = New System.Drawing.Size(272, 21)
        Me.cmbFAAC_ABRBitrate.TabIndex = 2
        Me.cmbFAAC_ABRBitrate.Text = "192"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.lblFAAC_VBRBitrate)
        Me.GroupBox4.Controls.Add(Me.sldrFAAC_VBRBitrate)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 189)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(424, 101)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Variable Bitrate (VBR)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(347, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "500"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "10"
        '
        'lblFAAC_VBRBitrate
        '
        Me.lblFAAC_VBRBitrate.AutoSize = True
        Me.lblFAAC_VBRBitrate.Location = New System.Drawing.Point(378, 32)
        Me.lblFAAC_VBRBitrate.Name = "lblFAAC_VBRBitrate"
        Me.lblFAAC_VBRBitrate.Size = New System.Drawing.Size(25, 13)
        Me.lblFAAC_VBRBitrate.TabIndex = 1
        Me.lblFAAC_VBRBitrate.Text = "100"
        '
        'sldrFAAC_VBRBitrate
        '
        Me.sldrFAAC_VBRBitrate.Location = New System.Drawing.Point(13, 21)
        Me.sldrFAAC_VBRBitrate.Maximum = 500
        Me.sldrFAAC_VBRBitrate.Minimum = 10
        Me.sldrFAAC_VBRBitrate.Name = "sldrFAAC_VBRBitrate"
        Me.sldrFAAC_VBRBitrate.Size = New System.Drawing.Size(359, 45)
        Me.sldrFAAC_VBRBitrate.TabIndex = 0
        Me.sldrFAAC_VBRBitrate.TickFrequency = 20
        Me.sldrFAAC_VBRBitrate.Value = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkFAAC_TNS)
        Me.GroupBox3.Controls.Add(Me.chkFAAC_MidSide)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 78)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(424, 49)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Other"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optFAAC_ABR)
        Me.GroupBox2.Controls.Add(Me.optFAAC_VBR)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(424, 53)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modus"
        '
        'optFAAC_VBR
        '
        Me.optFAAC_VBR.AutoSize = True
        Me.optFAAC_VBR.Location = New System.Drawing.Point(23, 19)
        Me.optFAAC_VBR.Name = "optFAAC_VBR"
        Me.optFAAC_VBR.Size = New System.Drawing.Size(134, 17)
        Me.optFAAC_VBR.TabIndex = 0
        Me.optFAAC_VBR.TabStop = True
        Me.optFAAC_VBR.Text = "VBR (Variable Bitrate)"
        Me.optFAAC_VBR.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 89)
        Me.Panel1.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "AAC/MP4 Configuration"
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
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(250, 462)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(353, 462)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkFAAC_MidSide
        '
        Me.chkFAAC_MidSide.AutoSize = True
        Me.chkFAAC_MidSide.Location = New System.Drawing.Point(23, 21)
        Me.chkFAAC_MidSide.Name = "chkFAAC_MidSide"
        Me.chkFAAC_MidSide.Size = New System.Drawing.Size(134, 17)
        Me.chkFAAC_MidSide.TabIndex = 0
        Me.chkFAAC_MidSide.Text = "No MidSide Codding"
        Me.chkFAAC_MidSide.UseVisualStyleBackColor = True
        '
        'chkFAAC_TNS
        '
        Me.chkFAAC_TNS.AutoSize = True
        Me.chkFAAC_TNS.Location = New System.Drawing.Point(232, 21)
        Me.chkFAAC_TNS.Name = "chkFAAC_TNS"
        Me.chkFAAC_TNS.Size = New System.Drawing.Size(83, 17)
        Me.chkFAAC_TNS.TabIndex = 1
        Me.chkFAAC_TNS.Text = "Enable TNS"
        Me.chkFAAC_TNS.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.optFAAC_LTP)
        Me.GroupBox6.Controls.Add(Me.optFAAC_Main)
        Me.GroupBox6.Controls.Add(Me.optFAAC_LC)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 133)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(424, 49)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Object Type"
        '
        'optFAAC_LC
        '
        Me.optFAAC_LC.AutoSize = True
        Me.optFAAC_LC.Location = New System.Drawing.Point(23, 21)
        Me.optFAAC_LC.Name = "optFAAC_LC"
        Me.optFAAC_LC.Size = New System.Drawing.Size(37, 17)
        Me.optFAAC_LC.TabIndex = 0
        Me.optFAAC_LC.TabStop = True
        Me.optFAAC_LC.Text = "LC"
        Me.optFAAC_LC.UseVisualStyleBackColor = True
        '
        'optFAAC_Main
        '
        Me.optFAAC_Main.AutoSize = True
        Me.optFAAC_Main.Location = New System.Drawing.Point(172, 21)
        Me.optFAAC_Main.Name = "optFAAC_Main"
        Me.optFAAC_Main.Size = New System.Drawing.Size(51, 17)
        Me.optFAAC_Main.TabIndex = 1
        Me.optFAAC_Main.TabStop = True
        Me.optFAAC_Main.Text = "Main"
        Me.optFAAC_Main.UseVisualStyleBackColor = True
        '
        'optFAAC_LTP
        '
        Me.optFAAC_LTP.AutoSize = True
        Me.optFAAC_LTP.Location = New System.Drawing.Point(309, 21)
        Me.optFAAC_LTP.Name = "optFAAC_LTP"
        Me.optFAAC_LTP.Size = New System.Drawing.Size(41, 17)
        Me.optFAAC_LTP.TabIndex = 2
        Me.optFAAC_LTP.TabStop = True
        Me.optFAAC_LTP.Text = "LTP"
        Me.optFAAC_LTP.UseVisualStyleBackColor = True
        '
        'config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 503)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.sldrFAAC_VBRBitrate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optFAAC_ABR As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbFAAC_ABRBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblFAAC_VBRBitrate As System.Windows.Forms.Label
    Friend WithEvents sldrFAAC_VBRBitrate As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optFAAC_VBR As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkFAAC_MidSide As System.Windows.Forms.CheckBox
    Friend WithEvents chkFAAC_TNS As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents optFAAC_LTP As System.Windows.Forms.RadioButton
    Friend WithEvents optFAAC_Main As System.Windows.Forms.RadioButton
    Friend WithEvents optFAAC_LC As System.Windows.Forms.RadioButton
End Class
