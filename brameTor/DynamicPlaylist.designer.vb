<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DynamicPlaylist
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cmbVal5 = New System.Windows.Forms.ComboBox
        Me.cmbCon5 = New System.Windows.Forms.ComboBox
        Me.cmbField5 = New System.Windows.Forms.ComboBox
        Me.cmbVal4 = New System.Windows.Forms.ComboBox
        Me.cmbCon4 = New System.Windows.Forms.ComboBox
        Me.cmbField4 = New System.Windows.Forms.ComboBox
        Me.cmbVal3 = New System.Windows.Forms.ComboBox
        Me.cmbCon3 = New System.Windows.Forms.ComboBox
        Me.cmbField3 = New System.Windows.Forms.ComboBox
        Me.cmbVal2 = New System.Windows.Forms.ComboBox
        Me.cmbCon2 = New System.Windows.Forms.ComboBox
        Me.cmbField2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbVal1 = New System.Windows.Forms.ComboBox
        Me.cmbCon1 = New System.Windows.Forms.ComboBox
        Me.cmbField1 = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtSQL = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPLSName = New System.Windows.Forms.TextBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnTest = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbExistingPLS = New System.Windows.Forms.ComboBox
        Me.btnLoadPLS = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 79)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(679, 197)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmbVal5)
        Me.TabPage1.Controls.Add(Me.cmbCon5)
        Me.TabPage1.Controls.Add(Me.cmbField5)
        Me.TabPage1.Controls.Add(Me.cmbVal4)
        Me.TabPage1.Controls.Add(Me.cmbCon4)
        Me.TabPage1.Controls.Add(Me.cmbField4)
        Me.TabPage1.Controls.Add(Me.cmbVal3)
        Me.TabPage1.Controls.Add(Me.cmbCon3)
        Me.TabPage1.Controls.Add(Me.cmbField3)
        Me.TabPage1.Controls.Add(Me.cmbVal2)
        Me.TabPage1.Controls.Add(Me.cmbCon2)
        Me.TabPage1.Controls.Add(Me.cmbField2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cmbVal1)
        Me.TabPage1.Controls.Add(Me.cmbCon1)
        Me.TabPage1.Controls.Add(Me.cmbField1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(671, 171)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Assistent (Simple Mode)"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmbVal5
        '
        Me.cmbVal5.FormattingEnabled = True
        Me.cmbVal5.Location = New System.Drawing.Point(458, 140)
        Me.cmbVal5.Name = "cmbVal5"
        Me.cmbVal5.Size = New System.Drawing.Size(194, 21)
        Me.cmbVal5.TabIndex = 17
        '
        'cmbCon5
        '
        Me.cmbCon5.FormattingEnabled = True
        Me.cmbCon5.Items.AddRange(New Object() {"=", "<>", "<", ">"})
        Me.cmbCon5.Location = New System.Drawing.Point(236, 140)
        Me.cmbCon5.Name = "cmbCon5"
        Me.cmbCon5.Size = New System.Drawing.Size(194, 21)
        Me.cmbCon5.TabIndex = 16
        '
        'cmbField5
        '
        Me.cmbField5.FormattingEnabled = True
        Me.cmbField5.Items.AddRange(New Object() {"Album", "Artist", "Title", "Rating", "Genre", "Add to Database", "Last Played", "Year"})
        Me.cmbField5.Location = New System.Drawing.Point(7, 140)
        Me.cmbField5.Name = "cmbField5"
        Me.cmbField5.Size = New System.Drawing.Size(194, 21)
        Me.cmbField5.TabIndex = 15
        '
        'cmbVal4
        '
        Me.cmbVal4.FormattingEnabled = True
        Me.cmbVal4.Location = New System.Drawing.Point(458, 113)
        Me.cmbVal4.Name = "cmbVal4"
        Me.cmbVal4.Size = New System.Drawing.Size(194, 21)
        Me.cmbVal4.TabIndex = 14
        '
        'cmbCon4
        '
        Me.cmbCon4.FormattingEnabled = True
        Me.cmbCon4.Items.AddRange(New Object() {"=", "<>", "<", ">"})
        Me.cmbCon4.Location = New System.Drawing.Point(236, 113)
        Me.cmbCon4.Name = "cmbCon4"
        Me.cmbCon4.Size = New System.Drawing.Size(194, 21)
        Me.cmbCon4.TabIndex = 13
        '
        'cmbField4
        '
        Me.cmbField4.FormattingEnabled = True
        Me.cmbField4.Items.AddRange(New Object() {"Album", "Artist", "Title", "Rating", "Genre", "Add to Database", "Last Played", "Year"})
        Me.cmbField4.Location = New System.Drawing.Point(7, 113)
        Me.cmbField4.Name = "cmbField4"
        Me.cmbField4.Size = New System.Drawing.Size(194, 21)
        Me.cmbField4.TabIndex = 12
        '
        'cmbVal3
        '
        Me.cmbVal3.FormattingEnabled = True
        Me.cmbVal3.Location = New System.Drawing.Point(458, 86)
        Me.cmbVal3.Name = "cmbVal3"
        Me.cmbVal3.Size = New System.Drawing.Size(194, 21)
        Me.cmbVal3.TabIndex = 11
        '
        'cmbCon3
        '
        Me.cmbCon3.FormattingEnabled = True
        Me.cmbCon3.Items.AddRange(New Object() {"=", "<>", "<", ">"})
        Me.cmbCon3.Location = New System.Drawing.Point(236, 86)
        Me.cmbCon3.Name = "cmbCon3"
        Me.cmbCon3.Size = New System.Drawing.Size(194, 21)
        Me.cmbCon3.TabIndex = 10
        '
        'cmbField3
        '
        Me.cmbField3.FormattingEnabled = True
        Me.cmbField3.Items.AddRange(New Object() {"Album", "Artist", "Title", "Rating", "Genre", "Add to Database", "Last Played", "Year"})
        Me.cmbField3.Location = New System.Drawing.Point(7, 86)
        Me.cmbField3.Name = "cmbField3"
        Me.cmbField3.Size = New System.Drawing.Size(194, 21)
        Me.cmbField3.TabIndex = 9
        '
        'cmbVal2
        '
        Me.cmbVal2.FormattingEnabled = True
        Me.cmbVal2.Location = New System.Drawing.Point(458, 59)
        Me.cmbVal2.Name = "cmbVal2"
        Me.cmbVal2.Size = New System.Drawing.Size(194, 21)
        Me.cmbVal2.TabIndex = 8
        '
        'cmbCon2
        '
        Me.cmbCon2.FormattingEnabled = True
        Me.cmbCon2.Items.AddRange(New Object() {"=", "<>", "<", ">"})
        Me.cmbCon2.Location = New System.Drawing.Point(236, 59)
        Me.cmbCon2.Name = "cmbCon2"
        Me.cmbCon2.Size = New System.Drawing.Size(194, 21)
        Me.cmbCon2.TabIndex = 7
        '
        'cmbField2
        '
        Me.cmbField2.FormattingEnabled = True
        Me.cmbField2.Items.AddRange(New Object() {"Album", "Artist", "Title", "Rating", "Genre", "Add to Database", "Last Played", "Year"})
        Me.cmbField2.Location = New System.Drawing.Point(7, 59)
        Me.cmbField2.Name = "cmbField2"
        Me.cmbField2.Size = New System.Drawing.Size(194, 21)
        Me.cmbField2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(455, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Value:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(233, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Condition:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Field:"
        '
        'cmbVal1
        '
        Me.cmbVal1.FormattingEnabled = True
        Me.cmbVal1.Location = New System.Drawing.Point(458, 32)
        Me.cmbVal1.Name = "cmbVal1"
        Me.cmbVal1.Size = New System.Drawing.Size(194, 21)
        Me.cmbVal1.TabIndex = 2
        '
        'cmbCon1
        '
        Me.cmbCon1.FormattingEnabled = True
        Me.cmbCon1.Items.AddRange(New Object() {"=", "<>", "<", ">"})
        Me.cmbCon1.Location = New System.Drawing.Point(236, 32)
        Me.cmbCon1.Name = "cmbCon1"
        Me.cmbCon1.Size = New System.Drawing.Size(194, 21)
        Me.cmbCon1.TabIndex = 1
        '
        'cmbField1
        '
        Me.cmbField1.FormattingEnabled = True
        Me.cmbField1.Items.AddRange(New Object() {"Album", "Artist", "Title", "Rating", "Genre", "Add to Database", "Last Played", "Year"})
        Me.cmbField1.Location = New System.Drawing.Point(7, 32)
        Me.cmbField1.Name = "cmbField1"
        Me.cmbField1.Size = New System.Drawing.Size(194, 21)
        Me.cmbField1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtSQL)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(671, 171)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "User SQL (Profi Mode)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtSQL
        '
        Me.txtSQL.Location = New System.Drawing.Point(7, 6)
        Me.txtSQL.Multiline = True
        Me.txtSQL.Name = "txtSQL"
        Me.txtSQL.Size = New System.Drawing.Size(649, 159)
        Me.txtSQL.TabIndex = 0
        Me.txtSQL.Text = "Select * from files where Rating > 0"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(557, 278)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 27)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(452, 278)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(99, 27)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Unique Name:"
        '
        'txtPLSName
        '
        Me.txtPLSName.Location = New System.Drawing.Point(115, 46)
        Me.txtPLSName.Name = "txtPLSName"
        Me.txtPLSName.Size = New System.Drawing.Size(551, 22)
        Me.txtPLSName.TabIndex = 5
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(11, 278)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(99, 27)
        Me.btnHelp.TabIndex = 6
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnTest
        '
        Me.btnTest.Location = New System.Drawing.Point(116, 278)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(99, 27)
        Me.btnTest.TabIndex = 7
        Me.btnTest.Text = "Test"
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Existing Playlist :"
        '
        'cmbExistingPLS
        '
        Me.cmbExistingPLS.FormattingEnabled = True
        Me.cmbExistingPLS.Location = New System.Drawing.Point(116, 18)
        Me.cmbExistingPLS.Name = "cmbExistingPLS"
        Me.cmbExistingPLS.Size = New System.Drawing.Size(474, 21)
        Me.cmbExistingPLS.TabIndex = 9
        '
        'btnLoadPLS
        '
        Me.btnLoadPLS.Location = New System.Drawing.Point(596, 18)
        Me.btnLoadPLS.Name = "btnLoadPLS"
        Me.btnLoadPLS.Size = New System.Drawing.Size(70, 21)
        Me.btnLoadPLS.TabIndex = 10
        Me.btnLoadPLS.Text = "Load"
        Me.btnLoadPLS.UseVisualStyleBackColor = True
        '
        'DynamicPlaylist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 313)
        Me.Controls.Add(Me.btnLoadPLS)
        Me.Controls.Add(Me.cmbExistingPLS)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.txtPLSName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "DynamicPlaylist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DynamicPlaylist"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbVal1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCon1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbField1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSQL As System.Windows.Forms.TextBox
    Friend WithEvents cmbVal2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCon2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbField2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbVal5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCon5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbField5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVal4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCon4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbField4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVal3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCon3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbField3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPLSName As System.Windows.Forms.TextBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbExistingPLS As System.Windows.Forms.ComboBox
    Friend WithEvents btnLoadPLS As System.Windows.Forms.Button
End Class
