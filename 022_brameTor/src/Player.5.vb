Partial Public Class Player
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.TabControl8.Controls.Add(Me.TabPage7)
        Me.TabControl8.Location = New System.Drawing.Point(3, 3)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(299, 193)
        Me.TabControl8.TabIndex = 6
        Me.TabPage4.Controls.Add(Me.RichTextBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(291, 167)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Lyrics"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(285, 161)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        Me.TabPage5.Controls.Add(Me.RichTextBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(291, 167)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Artist Info"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox2.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(285, 161)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = ""
        Me.TabPage6.Controls.Add(Me.PictureBox2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(291, 167)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Artist Picture"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(285, 161)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        Me.TabPage7.Controls.Add(Me.PictureBox3)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(291, 167)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Visuals"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(285, 161)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'Player
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.tabForm)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Player"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "germanix"
        Me.cMenu.ResumeLayout(False)
        CType(Me.tabForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabForm.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.SplitContainer11.Panel1.ResumeLayout(False)
        Me.SplitContainer11.Panel2.ResumeLayout(False)
        Me.SplitContainer11.ResumeLayout(False)
        Me.RibbonClientPanel1.ResumeLayout(False)
        CType(Me.pictureBoxSpectrum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fileInfoPIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer12.Panel1.ResumeLayout(False)
        Me.SplitContainer12.Panel2.ResumeLayout(False)
        Me.SplitContainer12.ResumeLayout(False)
        Me.SplitContainer14.Panel1.ResumeLayout(False)
        Me.SplitContainer14.Panel2.ResumeLayout(False)
        Me.SplitContainer14.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPlayerDir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPlayerDir.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.tvDB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        Me.SplitContainer17.Panel1.ResumeLayout(False)
        Me.SplitContainer17.Panel2.ResumeLayout(False)
        Me.SplitContainer17.ResumeLayout(False)
        CType(Me.treeLastFM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer18.Panel1.ResumeLayout(False)
        Me.SplitContainer18.Panel2.ResumeLayout(False)
        Me.SplitContainer18.ResumeLayout(False)
        CType(Me.lfInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.advTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel18.ResumeLayout(False)
        CType(Me.treeItunes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer13.Panel1.ResumeLayout(False)
        Me.SplitContainer13.Panel2.ResumeLayout(False)
        Me.SplitContainer13.ResumeLayout(False)
        CType(Me.tabPlayGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPlayGrid.ResumeLayout(False)
        Me.TabControlPanel23.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.lView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel24.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.tabPeak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPeak.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.SplitContainer15.Panel1.ResumeLayout(False)
        Me.SplitContainer15.Panel2.ResumeLayout(False)
        Me.SplitContainer15.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        Me.RibbonClientPanel5.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.picArtistInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel21.ResumeLayout(False)
        Me.TabControlPanel16.ResumeLayout(False)
        Me.RibbonClientPanel10.ResumeLayout(False)
        CType(Me.tProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel20.ResumeLayout(False)
        Me.SplitContainer16.Panel1.ResumeLayout(False)
        Me.SplitContainer16.Panel2.ResumeLayout(False)
        Me.SplitContainer16.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.RibbonClientPanel3.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.AdvTree2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.tabSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSettings.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.RibbonClientPanel4.ResumeLayout(False)
        CType(Me.picTempCover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel22.ResumeLayout(False)
        Me.RibbonClientPanel11.ResumeLayout(False)
        Me.TabControlPanel15.ResumeLayout(False)
        Me.RibbonClientPanel7.ResumeLayout(False)
        CType(Me.picLastFMUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel17.ResumeLayout(False)
        CType(Me.lvLan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel19.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        Me.RibbonClientPanel8.ResumeLayout(False)
        Me.TabControlPanel13.ResumeLayout(False)
        CType(Me.lvPlugins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel10.ResumeLayout(False)
        Me.RibbonClientPanel6.ResumeLayout(False)
        Me.RibbonClientPanel6.PerformLayout()
        CType(Me.txtRandomPlaylistCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelRatingStyle.ResumeLayout(False)
        Me.panelRatingStyle.PerformLayout()
        Me.TabControlPanel14.ResumeLayout(False)
        Me.RibbonClientPanel9.ResumeLayout(False)
        CType(Me.inpFadeIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inpCrossfading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonClientPanel2.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.SplitContainer9.Panel1.ResumeLayout(False)
        Me.SplitContainer9.Panel1.PerformLayout()
        Me.SplitContainer9.Panel2.ResumeLayout(False)
        Me.SplitContainer9.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl7.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer10.Panel1.ResumeLayout(False)
        Me.SplitContainer10.Panel2.ResumeLayout(False)
        Me.SplitContainer10.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl8.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
