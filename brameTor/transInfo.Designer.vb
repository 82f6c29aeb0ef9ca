<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class transInfo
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
        Me.WarningBox1 = New RattleSoft.UI.WarningBox
        Me.SuspendLayout()
        '
        'WarningBox1
        '
        Me.WarningBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.WarningBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WarningBox1.Location = New System.Drawing.Point(0, 0)
        Me.WarningBox1.Name = "WarningBox1"
        Me.WarningBox1.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        Me.WarningBox1.Size = New System.Drawing.Size(657, 76)
        Me.WarningBox1.TabIndex = 0
        Me.WarningBox1.WarningImage = Global.brameTor.My.Resources.Resources.loudspeaker2
        Me.WarningBox1.WarningText = Nothing
        '
        'transInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 100)
        Me.ControlBox = False
        Me.Controls.Add(Me.WarningBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "transInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add file info"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WarningBox1 As RattleSoft.UI.WarningBox
End Class
