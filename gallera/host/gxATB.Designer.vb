Namespace host
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gxATB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(gxATB))
        Me.mToolbar = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.winFrame = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lstAddIns = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lstPlugins = New System.Windows.Forms.ListBox()
        Me.tabFrame = New System.Windows.Forms.TabControl()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFunction = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtra = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOnlineHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.winFrame.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mToolbar
        '
        Me.mToolbar.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.mToolbar.Location = New System.Drawing.Point(0, 24)
        Me.mToolbar.Name = "mToolbar"
        Me.mToolbar.Size = New System.Drawing.Size(984, 25)
        Me.mToolbar.TabIndex = 0
        Me.mToolbar.Text = "ToolStrip1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 642)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(984, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = False
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(211, 17)
        '
        'winFrame
        '
        Me.winFrame.Controls.Add(Me.Button2)
        Me.winFrame.Controls.Add(Me.lstAddIns)
        Me.winFrame.Controls.Add(Me.Button1)
        Me.winFrame.Controls.Add(Me.lstPlugins)
        Me.winFrame.Controls.Add(Me.tabFrame)
        Me.winFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.winFrame.Location = New System.Drawing.Point(0, 49)
        Me.winFrame.Name = "winFrame"
        Me.winFrame.Size = New System.Drawing.Size(984, 593)
        Me.winFrame.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(322, 405)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 32)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Call Addin"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'lstAddIns
        '
        Me.lstAddIns.FormattingEnabled = True
        Me.lstAddIns.ItemHeight = 15
        Me.lstAddIns.Location = New System.Drawing.Point(322, 185)
        Me.lstAddIns.Name = "lstAddIns"
        Me.lstAddIns.Size = New System.Drawing.Size(233, 214)
        Me.lstAddIns.TabIndex = 3
        Me.lstAddIns.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(572, 405)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Call Plugin"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'lstPlugins
        '
        Me.lstPlugins.FormattingEnabled = True
        Me.lstPlugins.ItemHeight = 15
        Me.lstPlugins.Location = New System.Drawing.Point(572, 185)
        Me.lstPlugins.Name = "lstPlugins"
        Me.lstPlugins.Size = New System.Drawing.Size(233, 214)
        Me.lstPlugins.TabIndex = 0
        Me.lstPlugins.Visible = False
        '
        'tabFrame
        '
        Me.tabFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabFrame.Location = New System.Drawing.Point(0, 0)
        Me.tabFrame.Name = "tabFrame"
        Me.tabFrame.SelectedIndex = 0
        Me.tabFrame.Size = New System.Drawing.Size(984, 593)
        Me.tabFrame.TabIndex = 5
        Me.tabFrame.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuFunction, Me.mnuExtra, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuExit
        '
        Me.mnuExit.Image = My.Resources.Resources.exit1
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(92, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuFunction
        '
        Me.mnuFunction.Name = "mnuFunction"
        Me.mnuFunction.Size = New System.Drawing.Size(66, 20)
        Me.mnuFunction.Text = "Function"
        '
        'mnuExtra
        '
        Me.mnuExtra.Name = "mnuExtra"
        Me.mnuExtra.Size = New System.Drawing.Size(44, 20)
        Me.mnuExtra.Text = "Extra"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOnlineHelp})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuOnlineHelp
        '
        Me.mnuOnlineHelp.Image = My.Resources.Resources.help
        Me.mnuOnlineHelp.Name = "mnuOnlineHelp"
        Me.mnuOnlineHelp.Size = New System.Drawing.Size(152, 22)
        Me.mnuOnlineHelp.Text = "Help"
        '
        'gxATB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(984, 664)
        Me.Controls.Add(Me.winFrame)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.mToolbar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "gxATB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GX::Transcoder v5"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.winFrame.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mToolbar As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents winFrame As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lstPlugins As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFunction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOnlineHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lstAddIns As System.Windows.Forms.ListBox
    Friend WithEvents tabFrame As System.Windows.Forms.TabControl
End Class
End Namespace
