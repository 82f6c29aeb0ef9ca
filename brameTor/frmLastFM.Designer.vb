<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLastFM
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
        Me.txtSimilarArtist = New System.Windows.Forms.RichTextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnkURL = New System.Windows.Forms.LinkLabel()
        Me.lvAlbumInfo = New System.Windows.Forms.ListView()
        Me.Info = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabArtist = New System.Windows.Forms.TabPage()
        Me.txtArtistInfo = New System.Windows.Forms.RichTextBox()
        Me.picArtist = New System.Windows.Forms.PictureBox()
        Me.tabAlbum = New System.Windows.Forms.TabPage()
        Me.picAlbum = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tabArtist.SuspendLayout()
        CType(Me.picArtist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAlbum.SuspendLayout()
        CType(Me.picAlbum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSimilarArtist
        '
        Me.txtSimilarArtist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSimilarArtist.Location = New System.Drawing.Point(11, 283)
        Me.txtSimilarArtist.Name = "txtSimilarArtist"
        Me.txtSimilarArtist.Size = New System.Drawing.Size(310, 61)
        Me.txtSimilarArtist.TabIndex = 3
        Me.txtSimilarArtist.Text = ""
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.badge_red_rev_lastfm_big
        Me.PictureBox2.Location = New System.Drawing.Point(187, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(152, 62)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.badge_black_rev_audiogrobbler_big
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(191, 62)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Album Info:"
        '
        'lnkURL
        '
        Me.lnkURL.AutoSize = True
        Me.lnkURL.Location = New System.Drawing.Point(1, 447)
        Me.lnkURL.Name = "lnkURL"
        Me.lnkURL.Size = New System.Drawing.Size(151, 13)
        Me.lnkURL.TabIndex = 6
        Me.lnkURL.TabStop = True
        Me.lnkURL.Text = "URL to the Album on last.fm"
        '
        'lvAlbumInfo
        '
        Me.lvAlbumInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Info})
        Me.lvAlbumInfo.Location = New System.Drawing.Point(11, 19)
        Me.lvAlbumInfo.Name = "lvAlbumInfo"
        Me.lvAlbumInfo.Size = New System.Drawing.Size(310, 100)
        Me.lvAlbumInfo.TabIndex = 7
        Me.lvAlbumInfo.UseCompatibleStateImageBehavior = False
        Me.lvAlbumInfo.View = System.Windows.Forms.View.Details
        '
        'Info
        '
        Me.Info.Text = "Info"
        Me.Info.Width = 298
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabArtist)
        Me.TabControl1.Controls.Add(Me.tabAlbum)
        Me.TabControl1.Location = New System.Drawing.Point(0, 68)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(339, 376)
        Me.TabControl1.TabIndex = 8
        '
        'tabArtist
        '
        Me.tabArtist.Controls.Add(Me.txtArtistInfo)
        Me.tabArtist.Controls.Add(Me.picArtist)
        Me.tabArtist.Controls.Add(Me.txtSimilarArtist)
        Me.tabArtist.Location = New System.Drawing.Point(4, 22)
        Me.tabArtist.Name = "tabArtist"
        Me.tabArtist.Padding = New System.Windows.Forms.Padding(3)
        Me.tabArtist.Size = New System.Drawing.Size(331, 350)
        Me.tabArtist.TabIndex = 0
        Me.tabArtist.Text = "Artist"
        Me.tabArtist.UseVisualStyleBackColor = True
        '
        'txtArtistInfo
        '
        Me.txtArtistInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtArtistInfo.Location = New System.Drawing.Point(11, 6)
        Me.txtArtistInfo.Name = "txtArtistInfo"
        Me.txtArtistInfo.Size = New System.Drawing.Size(310, 112)
        Me.txtArtistInfo.TabIndex = 5
        Me.txtArtistInfo.Text = ""
        '
        'picArtist
        '
        Me.picArtist.Location = New System.Drawing.Point(11, 124)
        Me.picArtist.Name = "picArtist"
        Me.picArtist.Size = New System.Drawing.Size(310, 154)
        Me.picArtist.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picArtist.TabIndex = 4
        Me.picArtist.TabStop = False
        '
        'tabAlbum
        '
        Me.tabAlbum.Controls.Add(Me.picAlbum)
        Me.tabAlbum.Controls.Add(Me.Label2)
        Me.tabAlbum.Controls.Add(Me.lvAlbumInfo)
        Me.tabAlbum.Location = New System.Drawing.Point(4, 22)
        Me.tabAlbum.Name = "tabAlbum"
        Me.tabAlbum.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAlbum.Size = New System.Drawing.Size(331, 350)
        Me.tabAlbum.TabIndex = 1
        Me.tabAlbum.Text = "Album"
        Me.tabAlbum.UseVisualStyleBackColor = True
        '
        'picAlbum
        '
        Me.picAlbum.Location = New System.Drawing.Point(11, 125)
        Me.picAlbum.Name = "picAlbum"
        Me.picAlbum.Size = New System.Drawing.Size(310, 219)
        Me.picAlbum.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAlbum.TabIndex = 8
        Me.picAlbum.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(241, 450)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(84, 26)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmLastFM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 484)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lnkURL)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmLastFM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LastFM Info"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabArtist.ResumeLayout(False)
        CType(Me.picArtist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAlbum.ResumeLayout(False)
        Me.tabAlbum.PerformLayout()
        CType(Me.picAlbum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtSimilarArtist As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lnkURL As System.Windows.Forms.LinkLabel
    Friend WithEvents lvAlbumInfo As System.Windows.Forms.ListView
    Friend WithEvents Info As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabArtist As System.Windows.Forms.TabPage
    Friend WithEvents tabAlbum As System.Windows.Forms.TabPage
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtArtistInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents picArtist As System.Windows.Forms.PictureBox
    Friend WithEvents picAlbum As System.Windows.Forms.PictureBox
End Class
