<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config2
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkNonOriginal = New System.Windows.Forms.CheckBox
        Me.chkISO = New System.Windows.Forms.CheckBox
        Me.chkCopyright = New System.Windows.Forms.CheckBox
        Me.chkBitReservoir = New System.Windows.Forms.CheckBox
        Me.chkEmphasis = New System.Windows.Forms.CheckBox
        Me.chkErrorProtection = New System.Windows.Forms.CheckBox
        Me.chkReplayGain = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbPriority = New System.Windows.Forms.ComboBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chkNonOriginal
        '
        Me.chkNonOriginal.AutoSize = True
        Me.chkNonOriginal.Location = New System.Drawing.Point(12, 12)
        Me.chkNonOriginal.Name = "chkNonOriginal"
        Me.chkNonOriginal.TabIndex = 0
        Me.chkNonOriginal.Text = "Mark as non-original"
        Me.chkNonOriginal.UseVisualStyleBackColor = True
        '
        'chkISO
        '
        Me.chkISO.AutoSize = True
        Me.chkISO.Location = New System.Drawing.Point(12, 36)
        Me.chkISO.Name = "chkISO"
        Me.chkISO.TabIndex = 1
        Me.chkISO.Text = "Strictly enforce ISO"
        Me.chkISO.UseVisualStyleBackColor = True
        '
        'chkCopyright
        '
        Me.chkCopyright.AutoSize = True
        Me.chkCopyright.Location = New System.Drawing.Point(12, 60)
        Me.chkCopyright.Name = "chkCopyright"
        Me.chkCopyright.TabIndex = 2
        Me.chkCopyright.Text = "Mark as copyright"
        Me.chkCopyright.UseVisualStyleBackColor = True
        '
        'chkBitReservoir
        '
        Me.chkBitReservoir.AutoSize = True
        Me.chkBitReservoir.Location = New System.Drawing.Point(12, 84)
        Me.chkBitReservoir.Name = "chkBitReservoir"
        Me.chkBitReservoir.TabIndex = 3
        Me.chkBitReservoir.Text = "Disable bit reservoir"
        Me.chkBitReservoir.UseVisualStyleBackColor = True
        '
        'chkEmphasis
        '
        Me.chkEmphasis.AutoSize = True
        Me.chkEmphasis.Location = New System.Drawing.Point(12, 108)
        Me.chkEmphasis.Name = "chkEmphasis"
        Me.chkEmphasis.TabIndex = 4
        Me.chkEmphasis.Text = "Emphasis 50/15 ms"
        Me.chkEmphasis.UseVisualStyleBackColor = True
        '
        'chkErrorProtection
        '
        Me.chkErrorProtection.AutoSize = True
        Me.chkErrorProtection.Location = New System.Drawing.Point(12, 132)
        Me.chkErrorProtection.Name = "chkErrorProtection"
        Me.chkErrorProtection.TabIndex = 5
        Me.chkErrorProtection.Text = "Error protection (CRC)"
        Me.chkErrorProtection.UseVisualStyleBackColor = True
        '
        'chkReplayGain
        '
        Me.chkReplayGain.AutoSize = True
        Me.chkReplayGain.Location = New System.Drawing.Point(12, 156)
        Me.chkReplayGain.Name = "chkReplayGain"
        Me.chkReplayGain.TabIndex = 6
        Me.chkReplayGain.Text = "Calculate ReplayGain"
        Me.chkReplayGain.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Priority :"
        '
        'cmbPriority
        '
        Me.cmbPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPriority.Items.AddRange(New Object() {"0 - Lowest", "1 - Low", "2 - Normal", "3 - High", "4 - Highest"})
        Me.cmbPriority.Location = New System.Drawing.Point(80, 180)
        Me.cmbPriority.Name = "cmbPriority"
        Me.cmbPriority.Size = New System.Drawing.Size(150, 21)
        Me.cmbPriority.TabIndex = 7
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(30, 216)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 29)
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(133, 216)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 29)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Config2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 252)
        Me.Controls.Add(Me.chkNonOriginal)
        Me.Controls.Add(Me.chkISO)
        Me.Controls.Add(Me.chkCopyright)
        Me.Controls.Add(Me.chkBitReservoir)
        Me.Controls.Add(Me.chkEmphasis)
        Me.Controls.Add(Me.chkErrorProtection)
        Me.Controls.Add(Me.chkReplayGain)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPriority)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Config2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "More ..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkNonOriginal As System.Windows.Forms.CheckBox
    Friend WithEvents chkISO As System.Windows.Forms.CheckBox
    Friend WithEvents chkCopyright As System.Windows.Forms.CheckBox
    Friend WithEvents chkBitReservoir As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmphasis As System.Windows.Forms.CheckBox
    Friend WithEvents chkErrorProtection As System.Windows.Forms.CheckBox
    Friend WithEvents chkReplayGain As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPriority As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
