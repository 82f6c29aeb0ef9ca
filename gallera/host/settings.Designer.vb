Namespace host
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(settings))
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.tabSettings = New System.Windows.Forms.TabControl()
        Me.tabLan = New System.Windows.Forms.TabPage()
        Me.lvLan = New System.Windows.Forms.ListView()
        Me.colSpracheEN = New System.Windows.Forms.ColumnHeader()
        Me.colLanguageNA = New System.Windows.Forms.ColumnHeader()
        Me.colAuthor = New System.Windows.Forms.ColumnHeader()
        Me.colLVersion = New System.Windows.Forms.ColumnHeader()
        Me.colLFile = New System.Windows.Forms.ColumnHeader()
        Me.imgFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.tabPlugins = New System.Windows.Forms.TabPage()
        Me.lvPlugins = New System.Windows.Forms.ListView()
        Me.colPlugins = New System.Windows.Forms.ColumnHeader()
        Me.colCopyright = New System.Windows.Forms.ColumnHeader()
        Me.colVersion = New System.Windows.Forms.ColumnHeader()
        Me.colDLL = New System.Windows.Forms.ColumnHeader()
        Me.tabAddins = New System.Windows.Forms.TabPage()
        Me.lvAddins = New System.Windows.Forms.ListView()
        Me.colAddIn = New System.Windows.Forms.ColumnHeader()
        Me.colFormat = New System.Windows.Forms.ColumnHeader()
        Me.colAVersion = New System.Windows.Forms.ColumnHeader()
        Me.colACopyright = New System.Windows.Forms.ColumnHeader()
        Me.tabGUI = New System.Windows.Forms.TabPage()
        Me.grpFrameTypes = New System.Windows.Forms.GroupBox()
        Me.optTabbedFrame = New System.Windows.Forms.RadioButton()
        Me.optSingleFrame = New System.Windows.Forms.RadioButton()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.grpToolbar = New System.Windows.Forms.GroupBox()
        Me.optToolbar1 = New System.Windows.Forms.RadioButton()
        Me.optToolbar0 = New System.Windows.Forms.RadioButton()
        Me.tabSettings.SuspendLayout()
        Me.tabLan.SuspendLayout()
        Me.tabPlugins.SuspendLayout()
        Me.tabAddins.SuspendLayout()
        Me.tabGUI.SuspendLayout()
        Me.grpFrameTypes.SuspendLayout()
        Me.grpToolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "folder.png")
        Me.imgList.Images.SetKeyName(1, "music.png")
        Me.imgList.Images.SetKeyName(2, "flag_andorra.png")
        Me.imgList.Images.SetKeyName(3, "gears.png")
        Me.imgList.Images.SetKeyName(4, "gear_connection.png")
        Me.imgList.Images.SetKeyName(5, "window_ok.png")
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.tabLan)
        Me.tabSettings.Controls.Add(Me.tabPlugins)
        Me.tabSettings.Controls.Add(Me.tabAddins)
        Me.tabSettings.Controls.Add(Me.tabGUI)
        Me.tabSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabSettings.ImageList = Me.imgList
        Me.tabSettings.Location = New System.Drawing.Point(0, 0)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(594, 565)
        Me.tabSettings.TabIndex = 0
        '
        'tabLan
        '
        Me.tabLan.Controls.Add(Me.lvLan)
        Me.tabLan.ImageIndex = 2
        Me.tabLan.Location = New System.Drawing.Point(4, 31)
        Me.tabLan.Name = "tabLan"
        Me.tabLan.Size = New System.Drawing.Size(586, 530)
        Me.tabLan.TabIndex = 2
        Me.tabLan.Text = "Language"
        Me.tabLan.UseVisualStyleBackColor = True
        '
        'lvLan
        '
        Me.lvLan.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colSpracheEN, Me.colLanguageNA, Me.colAuthor, Me.colLVersion, Me.colLFile})
        Me.lvLan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLan.FullRowSelect = True
        Me.lvLan.GridLines = True
        Me.lvLan.Location = New System.Drawing.Point(0, 0)
        Me.lvLan.Name = "lvLan"
        Me.lvLan.Size = New System.Drawing.Size(586, 530)
        Me.lvLan.SmallImageList = Me.imgFlags
        Me.lvLan.TabIndex = 0
        Me.lvLan.UseCompatibleStateImageBehavior = False
        Me.lvLan.View = System.Windows.Forms.View.Details
        '
        'colSpracheEN
        '
        Me.colSpracheEN.Text = "Language"
        Me.colSpracheEN.Width = 118
        '
        'colLanguageNA
        '
        Me.colLanguageNA.Text = "Language Natural"
        Me.colLanguageNA.Width = 138
        '
        'colAuthor
        '
        Me.colAuthor.Text = "Author"
        Me.colAuthor.Width = 125
        '
        'colLVersion
        '
        Me.colLVersion.Text = "Version"
        Me.colLVersion.Width = 69
        '
        'colLFile
        '
        Me.colLFile.Text = "File"
        Me.colLFile.Width = 127
        '
        'imgFlags
        '
        Me.imgFlags.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgFlags.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgFlags.TransparentColor = System.Drawing.Color.Transparent
        '
        'tabPlugins
        '
        Me.tabPlugins.Controls.Add(Me.lvPlugins)
        Me.tabPlugins.ImageIndex = 3
        Me.tabPlugins.Location = New System.Drawing.Point(4, 31)
        Me.tabPlugins.Name = "tabPlugins"
        Me.tabPlugins.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPlugins.Size = New System.Drawing.Size(586, 530)
        Me.tabPlugins.TabIndex = 0
        Me.tabPlugins.Text = "Plugins"
        Me.tabPlugins.UseVisualStyleBackColor = True
        '
        'lvPlugins
        '
        Me.lvPlugins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPlugins, Me.colCopyright, Me.colVersion, Me.colDLL})
        Me.lvPlugins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPlugins.FullRowSelect = True
        Me.lvPlugins.GridLines = True
        Me.lvPlugins.Location = New System.Drawing.Point(3, 3)
        Me.lvPlugins.Name = "lvPlugins"
        Me.lvPlugins.Size = New System.Drawing.Size(580, 524)
        Me.lvPlugins.TabIndex = 0
        Me.lvPlugins.UseCompatibleStateImageBehavior = False
        Me.lvPlugins.View = System.Windows.Forms.View.Details
        '
        'colPlugins
        '
        Me.colPlugins.Text = "Plugin Name"
        Me.colPlugins.Width = 178
        '
        'colCopyright
        '
        Me.colCopyright.Text = "Copyright"
        Me.colCopyright.Width = 200
        '
        'colVersion
        '
        Me.colVersion.Text = "Version"
        Me.colVersion.Width = 82
        '
        'colDLL
        '
        Me.colDLL.Text = "DLL"
        Me.colDLL.Width = 154
        '
        'tabAddins
        '
        Me.tabAddins.Controls.Add(Me.lvAddins)
        Me.tabAddins.ImageIndex = 4
        Me.tabAddins.Location = New System.Drawing.Point(4, 31)
        Me.tabAddins.Name = "tabAddins"
        Me.tabAddins.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAddins.Size = New System.Drawing.Size(586, 530)
        Me.tabAddins.TabIndex = 1
        Me.tabAddins.Text = "Addins"
        Me.tabAddins.UseVisualStyleBackColor = True
        '
        'lvAddins
        '
        Me.lvAddins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAddIn, Me.colFormat, Me.colAVersion, Me.colACopyright})
        Me.lvAddins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAddins.FullRowSelect = True
        Me.lvAddins.GridLines = True
        Me.lvAddins.Location = New System.Drawing.Point(3, 3)
        Me.lvAddins.Name = "lvAddins"
        Me.lvAddins.Size = New System.Drawing.Size(580, 524)
        Me.lvAddins.TabIndex = 1
        Me.lvAddins.UseCompatibleStateImageBehavior = False
        Me.lvAddins.View = System.Windows.Forms.View.Details
        '
        'colAddIn
        '
        Me.colAddIn.Text = "Addin Name"
        Me.colAddIn.Width = 205
        '
        'colFormat
        '
        Me.colFormat.Text = "Format"
        Me.colFormat.Width = 183
        '
        'colAVersion
        '
        Me.colAVersion.Text = "Version"
        Me.colAVersion.Width = 82
        '
        'colACopyright
        '
        Me.colACopyright.Text = "Copyright"
        Me.colACopyright.Width = 211
        '
        'tabGUI
        '
        Me.tabGUI.Controls.Add(Me.grpFrameTypes)
        Me.tabGUI.Controls.Add(Me.btnSave)
        Me.tabGUI.Controls.Add(Me.grpToolbar)
        Me.tabGUI.ImageKey = "window_ok.png"
        Me.tabGUI.Location = New System.Drawing.Point(4, 31)
        Me.tabGUI.Name = "tabGUI"
        Me.tabGUI.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGUI.Size = New System.Drawing.Size(586, 530)
        Me.tabGUI.TabIndex = 3
        Me.tabGUI.Text = "User Interface"
        Me.tabGUI.UseVisualStyleBackColor = True
        '
        'grpFrameTypes
        '
        Me.grpFrameTypes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpFrameTypes.Controls.Add(Me.optTabbedFrame)
        Me.grpFrameTypes.Controls.Add(Me.optSingleFrame)
        Me.grpFrameTypes.Location = New System.Drawing.Point(8, 73)
        Me.grpFrameTypes.Name = "grpFrameTypes"
        Me.grpFrameTypes.Size = New System.Drawing.Size(570, 61)
        Me.grpFrameTypes.TabIndex = 2
        Me.grpFrameTypes.TabStop = False
        Me.grpFrameTypes.Text = "Frame Types"
        '
        'optTabbedFrame
        '
        Me.optTabbedFrame.AutoSize = True
        Me.optTabbedFrame.Location = New System.Drawing.Point(170, 22)
        Me.optTabbedFrame.Name = "optTabbedFrame"
        Me.optTabbedFrame.Size = New System.Drawing.Size(101, 19)
        Me.optTabbedFrame.TabIndex = 1
        Me.optTabbedFrame.Text = "Tabbed Frame"
        Me.optTabbedFrame.UseVisualStyleBackColor = True
        '
        'optSingleFrame
        '
        Me.optSingleFrame.AutoSize = True
        Me.optSingleFrame.Location = New System.Drawing.Point(24, 22)
        Me.optSingleFrame.Name = "optSingleFrame"
        Me.optSingleFrame.Size = New System.Drawing.Size(93, 19)
        Me.optSingleFrame.TabIndex = 0
        Me.optSingleFrame.Text = "Single Frame"
        Me.optSingleFrame.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(497, 496)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(81, 26)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grpToolbar
        '
        Me.grpToolbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpToolbar.Controls.Add(Me.optToolbar1)
        Me.grpToolbar.Controls.Add(Me.optToolbar0)
        Me.grpToolbar.Location = New System.Drawing.Point(8, 6)
        Me.grpToolbar.Name = "grpToolbar"
        Me.grpToolbar.Size = New System.Drawing.Size(570, 61)
        Me.grpToolbar.TabIndex = 0
        Me.grpToolbar.TabStop = False
        Me.grpToolbar.Text = "Toolbar"
        '
        'optToolbar1
        '
        Me.optToolbar1.AutoSize = True
        Me.optToolbar1.Location = New System.Drawing.Point(170, 22)
        Me.optToolbar1.Name = "optToolbar1"
        Me.optToolbar1.Size = New System.Drawing.Size(58, 19)
        Me.optToolbar1.TabIndex = 1
        Me.optToolbar1.Text = "Image"
        Me.optToolbar1.UseVisualStyleBackColor = True
        '
        'optToolbar0
        '
        Me.optToolbar0.AutoSize = True
        Me.optToolbar0.Checked = True
        Me.optToolbar0.Location = New System.Drawing.Point(24, 22)
        Me.optToolbar0.Name = "optToolbar0"
        Me.optToolbar0.Size = New System.Drawing.Size(106, 19)
        Me.optToolbar0.TabIndex = 0
        Me.optToolbar0.TabStop = True
        Me.optToolbar0.Text = "Image and Text"
        Me.optToolbar0.UseVisualStyleBackColor = True
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 565)
        Me.Controls.Add(Me.tabSettings)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.tabSettings.ResumeLayout(False)
        Me.tabLan.ResumeLayout(False)
        Me.tabPlugins.ResumeLayout(False)
        Me.tabAddins.ResumeLayout(False)
        Me.tabGUI.ResumeLayout(False)
        Me.grpFrameTypes.ResumeLayout(False)
        Me.grpFrameTypes.PerformLayout()
        Me.grpToolbar.ResumeLayout(False)
        Me.grpToolbar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents tabSettings As System.Windows.Forms.TabControl
    Friend WithEvents tabPlugins As System.Windows.Forms.TabPage
    Friend WithEvents tabAddins As System.Windows.Forms.TabPage
    Friend WithEvents tabLan As System.Windows.Forms.TabPage
    Friend WithEvents lvPlugins As System.Windows.Forms.ListView
    Friend WithEvents colPlugins As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCopyright As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDLL As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLan As System.Windows.Forms.ListView
    Friend WithEvents colSpracheEN As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLanguageNA As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuthor As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvAddins As System.Windows.Forms.ListView
    Friend WithEvents colAddIn As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFormat As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents colACopyright As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgFlags As System.Windows.Forms.ImageList
    Friend WithEvents tabGUI As System.Windows.Forms.TabPage
    Friend WithEvents grpToolbar As System.Windows.Forms.GroupBox
    Friend WithEvents optToolbar1 As System.Windows.Forms.RadioButton
    Friend WithEvents optToolbar0 As System.Windows.Forms.RadioButton
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grpFrameTypes As System.Windows.Forms.GroupBox
    Friend WithEvents optTabbedFrame As System.Windows.Forms.RadioButton
    Friend WithEvents optSingleFrame As System.Windows.Forms.RadioButton
End Class
End Namespace
