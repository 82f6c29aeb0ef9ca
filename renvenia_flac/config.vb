''' <summary>
''' A dialog for FLAC encoding options that loads the stored My.Settings values into a compression
''' combo box and six check boxes, writes them back and saves them on OK, and closes on Cancel
''' without writing, so any edits are dropped.
''' </summary>
Public Class Config

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbFlacCompression.Text = My.Settings.FLACCompression
        chkFLAC_Adaptiv.Checked = My.Settings.FLAC_Adaptive
        chkFLAC_Exhaustive.Checked = My.Settings.FLAC_Exhaustive
        chkFLAC_NonSubsetFiles.Checked = My.Settings.FLAC_NonSubSetFiles
        chkFLAC_ReplayGain.Checked = My.Settings.FLAC_ReplayGain
        chkFLAC_TryModSide.Checked = My.Settings.FLAC_TryModSide
        chkFLAC_Verify.Checked = My.Settings.FLAC_Verify
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Settings.FLACCompression = cmbFlacCompression.Text
        My.Settings.FLAC_Adaptive = chkFLAC_Adaptiv.Checked
        My.Settings.FLAC_Exhaustive = chkFLAC_Exhaustive.Checked
        My.Settings.FLAC_NonSubSetFiles = chkFLAC_NonSubsetFiles.Checked
        My.Settings.FLAC_ReplayGain = chkFLAC_ReplayGain.Checked
        My.Settings.FLAC_TryModSide = chkFLAC_TryModSide.Checked
        My.Settings.FLAC_Verify = chkFLAC_Verify.Checked
        ' Without Save the assignments above only change the in-memory settings for this run of
        ' the program and are not persisted for the next start.
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
