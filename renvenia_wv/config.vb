''' <summary>
''' Lets the user edit the stored WV encoder options. On load, each saved value in My.Settings is
''' copied into its checkbox or slider. OK copies every control back and saves before closing.
''' Cancel closes without writing anything, so any edits are discarded.
''' </summary>
Public Class config
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is written to My.Settings here, so the stored values stay as they were when the
        ' form opened.
        Me.Close()
    End Sub

    Private Sub config_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Settings
            chkWVEnableHybridCompression.Checked = .WVEnablehybridCompression
            sldrWVHybridCompression.Value = .WVKbps
            chkWVNoiseShapingOverride.Checked = .WVNoiseShapingOverride
            chkWVCalculateAveragePeak.Checked = .WVCalculatePeak
            chkWVCreateCorrectionFile.Checked = .WVCreateCorrectionFile
            chkWVMaximumHybridCompression.Checked = .WVMaximumHybridCompression
            chkWVFastMode.Checked = .WVFastMode
            chkWVRinInLowPriority.Checked = .WVRunAtLowPriority
        End With

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With My.Settings
            .WVEnablehybridCompression = chkWVEnableHybridCompression.Checked
            ' The slider's current position becomes the stored WVKbps value.
            .WVKbps = sldrWVHybridCompression.Value
            .WVNoiseShapingOverride = chkWVNoiseShapingOverride.Checked
            .WVCalculatePeak = chkWVCalculateAveragePeak.Checked
            .WVCreateCorrectionFile = chkWVCreateCorrectionFile.Checked
            .WVMaximumHybridCompression = chkWVMaximumHybridCompression.Checked
            .WVFastMode = chkWVFastMode.Checked
            .WVRunAtLowPriority = chkWVRinInLowPriority.Checked
            ' Save writes the updated values to the user settings store before the form closes.
            .Save()
        End With
        Me.Close()
    End Sub
End Class
