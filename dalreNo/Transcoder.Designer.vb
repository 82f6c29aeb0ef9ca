<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Transcoder
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvFiles = New System.Windows.Forms.ListView
        Me.colFile = New System.Windows.Forms.ColumnHeader
        Me.colResult = New System.Windows.Forms.ColumnHeader
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lblFormat = New System.Windows.Forms.Label
        Me.cmbFormat = New System.Windows.Forms.ComboBox
        Me.btnOptions = New System.Windows.Forms.Button
        Me.btnAbout = New System.Windows.Forms.Button
        Me.lblDest = New System.Windows.Forms.Label
        Me.txtDest = New System.Windows.Forms.TextBox
        Me.btnDest = New System.Windows.Forms.Button
        Me.btnStart = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lvFiles
        '
        Me.lvFiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFile, Me.colResult})
        Me.lvFiles.FullRowSelect = True
        Me.lvFiles.Location = New System.Drawing.Point(12, 12)
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.Size = New System.Drawing.Size(600, 250)
        Me.lvFiles.TabIndex = 0
        Me.lvFiles.View = System.Windows.Forms.View.Details
        '
        'colFile
        '
        Me.colFile.Text = "File"
        Me.colFile.Width = 440
        '
        'colResult
        '
        Me.colResult.Text = "Result"
        Me.colResult.Width = 140
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Location = New System.Drawing.Point(12, 270)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 25)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add files..."
        '
        'lblFormat
        '
        Me.lblFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFormat.Location = New System.Drawing.Point(12, 306)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.Size = New System.Drawing.Size(80, 20)
        Me.lblFormat.Text = "Format:"
        '
        'cmbFormat
        '
        Me.cmbFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormat.Location = New System.Drawing.Point(95, 303)
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(337, 21)
        Me.cmbFormat.TabIndex = 2
        '
        'btnOptions
        '
        Me.btnOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOptions.Location = New System.Drawing.Point(440, 301)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(84, 25)
        Me.btnOptions.TabIndex = 3
        Me.btnOptions.Text = "Options"
        '
        'btnAbout
        '
        Me.btnAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAbout.Location = New System.Drawing.Point(528, 301)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(84, 25)
        Me.btnAbout.TabIndex = 4
        Me.btnAbout.Text = "About"
        '
        'lblDest
        '
        Me.lblDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDest.Location = New System.Drawing.Point(12, 339)
        Me.lblDest.Name = "lblDest"
        Me.lblDest.Size = New System.Drawing.Size(80, 20)
        Me.lblDest.Text = "Destination:"
        '
        'txtDest
        '
        Me.txtDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDest.Location = New System.Drawing.Point(95, 336)
        Me.txtDest.Name = "txtDest"
        Me.txtDest.Size = New System.Drawing.Size(337, 20)
        Me.txtDest.TabIndex = 5
        '
        'btnDest
        '
        Me.btnDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDest.Location = New System.Drawing.Point(440, 334)
        Me.btnDest.Name = "btnDest"
        Me.btnDest.Size = New System.Drawing.Size(84, 25)
        Me.btnDest.TabIndex = 6
        Me.btnDest.Text = "Browse..."
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStart.Location = New System.Drawing.Point(528, 334)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(84, 25)
        Me.btnStart.TabIndex = 7
        Me.btnStart.Text = "Start"
        '
        'Transcoder
        '
        Me.ClientSize = New System.Drawing.Size(624, 371)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvFiles, Me.btnAdd, Me.lblFormat, Me.cmbFormat, Me.btnOptions, Me.btnAbout, Me.lblDest, Me.txtDest, Me.btnDest, Me.btnStart})
        Me.Name = "Transcoder"
        Me.Text = "Transcoder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents colFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents colResult As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblFormat As System.Windows.Forms.Label
    Friend WithEvents cmbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents lblDest As System.Windows.Forms.Label
    Friend WithEvents txtDest As System.Windows.Forms.TextBox
    Friend WithEvents btnDest As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
End Class
