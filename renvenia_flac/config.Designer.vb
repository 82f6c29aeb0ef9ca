<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Config))
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkFLAC_ReplayGain = New System.Windows.Forms.CheckBox
        Me.chkFLAC_NonSubsetFiles = New System.Windows.Forms.CheckBox
        Me.cmbFlacCompression = New System.Windows.Forms.ComboBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkFLAC_TryModSide = New System.Windows.Forms.CheckBox
        Me.chkFLAC_Verify = New System.Windows.Forms.CheckBox
        Me.chkFLAC_Exhaustive = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkFLAC_Adaptiv = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Flac Configuration"
        '
        'chkFLAC_ReplayGain
        '
        Me.chkFLAC_ReplayGain.AutoSize = True
        Me.chkFLAC_ReplayGain.Location = New System.Drawing.Point(138, 83)
        Me.chkFLAC_ReplayGain.Name = "chkFLAC_ReplayGain"
        Me.chkFLAC_ReplayGain.Size = New System.Drawing.Size(263, 17)
        Me.chkFLAC_ReplayGain.TabIndex = 11
        Me.chkFLAC_ReplayGain.Text = "Calculate ReplayGain and store in vorbis comment"
        Me.chkFLAC_ReplayGain.UseVisualStyleBackColor = True
        '
        'chkFLAC_NonSubsetFiles
        '
        Me.chkFLAC_NonSubsetFiles.AutoSize = True
        Me.chkFLAC_NonSubsetFiles.Location = New System.Drawing.Point(138, 55)
        Me.chkFLAC_NonSubsetFiles.Name = "chkFLAC_NonSubsetFiles"
        Me.chkFLAC_NonSubsetFiles.Size = New System.Drawing.Size(246, 17)
        Me.chkFLAC_NonSubsetFiles.TabIndex = 10
        Me.chkFLAC_NonSubsetFiles.Text = "Allow the encoder to generate non Subset files"
        Me.chkFLAC_NonSubsetFiles.UseVisualStyleBackColor = True
        '
        'cmbFlacCompression
        '
        Me.cmbFlacCompression.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFlacCompression.FormattingEnabled = True
        Me.cmbFlacCompression.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cmbFlacCompression.Location = New System.Drawing.Point(138, 19)
        Me.cmbFlacCompression.Name = "cmbFlacCompression"
        Me.cmbFlacCompression.Size = New System.Drawing.Size(288, 21)
        Me.cmbFlacCompression.TabIndex = 9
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
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Compression Level:"
        '
        'chkFLAC_TryModSide
        '
        Me.chkFLAC_TryModSide.AutoSize = True
        Me.chkFLAC_TryModSide.Location = New System.Drawing.Point(138, 110)
        Me.chkFLAC_TryModSide.Name = "chkFLAC_TryModSide"
        Me.chkFLAC_TryModSide.Size = New System.Drawing.Size(192, 17)
        Me.chkFLAC_TryModSide.TabIndex = 12
        Me.chkFLAC_TryModSide.Text = "Try mod-side coding for each frame"
        Me.chkFLAC_TryModSide.UseVisualStyleBackColor = True
        '
        'chkFLAC_Verify
        '
        Me.chkFLAC_Verify.AutoSize = True
        Me.chkFLAC_Verify.Location = New System.Drawing.Point(138, 188)
        Me.chkFLAC_Verify.Name = "chkFLAC_Verify"
        Me.chkFLAC_Verify.Size = New System.Drawing.Size(144, 17)
        Me.chkFLAC_Verify.TabIndex = 15
        Me.chkFLAC_Verify.Text = "Verify a correct encoding"
        Me.chkFLAC_Verify.UseVisualStyleBackColor = True
        '
        'chkFLAC_Exhaustive
        '
        Me.chkFLAC_Exhaustive.AutoSize = True
        Me.chkFLAC_Exhaustive.Location = New System.Drawing.Point(138, 161)
        Me.chkFLAC_Exhaustive.Name = "chkFLAC_Exhaustive"
        Me.chkFLAC_Exhaustive.Size = New System.Drawing.Size(220, 17)
        Me.chkFLAC_Exhaustive.TabIndex = 14
        Me.chkFLAC_Exhaustive.Text = "Do exhaustive model search (expensive!)"
        Me.chkFLAC_Exhaustive.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(250, 319)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(353, 319)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(-1, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(459, 95)
        Me.Panel1.TabIndex = 8
        '
        'chkFLAC_Adaptiv
        '
        Me.chkFLAC_Adaptiv.AutoSize = True
        Me.chkFLAC_Adaptiv.Location = New System.Drawing.Point(138, 136)
        Me.chkFLAC_Adaptiv.Name = "chkFLAC_Adaptiv"
        Me.chkFLAC_Adaptiv.Size = New System.Drawing.Size(210, 17)
        Me.chkFLAC_Adaptiv.TabIndex = 13
        Me.chkFLAC_Adaptiv.Text = "Adaptive mod-side coding for all frames"
        Me.chkFLAC_Adaptiv.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkFLAC_Verify)
        Me.GroupBox1.Controls.Add(Me.chkFLAC_Exhaustive)
        Me.GroupBox1.Controls.Add(Me.chkFLAC_Adaptiv)
        Me.GroupBox1.Controls.Add(Me.chkFLAC_TryModSide)
        Me.GroupBox1.Controls.Add(Me.chkFLAC_ReplayGain)
        Me.GroupBox1.Controls.Add(Me.chkFLAC_NonSubsetFiles)
        Me.GroupBox1.Controls.Add(Me.cmbFlacCompression)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 99)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 214)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Config"
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 355)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkFLAC_ReplayGain As System.Windows.Forms.CheckBox
    Friend WithEvents chkFLAC_NonSubsetFiles As System.Windows.Forms.CheckBox
    Friend WithEvents cmbFlacCompression As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkFLAC_TryModSide As System.Windows.Forms.CheckBox
    Friend WithEvents chkFLAC_Verify As System.Windows.Forms.CheckBox
    Friend WithEvents chkFLAC_Exhaustive As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkFLAC_Adaptiv As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
