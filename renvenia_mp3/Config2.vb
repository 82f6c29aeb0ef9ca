''' <summary>
''' The MP3 settings that Config leaves out, opened from its "More ..." button.
''' </summary>
Public Class Config2

    ''' <summary>
    ''' Each saved value is copied into its control when the form opens, so the dialog starts from
    ''' the current settings; Priority is used as a list index, so it must fall within cmbPriority's
    ''' items or setting SelectedIndex throws.
    ''' </summary>
    Private Sub Config2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkNonOriginal.Checked = My.Settings.NonOriginal
        chkISO.Checked = My.Settings.ISO
        chkCopyright.Checked = My.Settings.Copyright
        chkBitReservoir.Checked = My.Settings.BitReservoir
        chkEmphasis.Checked = My.Settings.Emphasis
        chkErrorProtection.Checked = My.Settings.ErrorProtection
        chkReplayGain.Checked = My.Settings.ReplayGain
        cmbPriority.SelectedIndex = My.Settings.Priority
    End Sub

    ''' <summary>
    ''' Closing without saving discards every change made in the dialog.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Settings.NonOriginal = chkNonOriginal.Checked
        My.Settings.ISO = chkISO.Checked
        My.Settings.Copyright = chkCopyright.Checked
        My.Settings.BitReservoir = chkBitReservoir.Checked
        My.Settings.Emphasis = chkEmphasis.Checked
        My.Settings.ErrorProtection = chkErrorProtection.Checked
        My.Settings.ReplayGain = chkReplayGain.Checked
        My.Settings.Priority = cmbPriority.SelectedIndex
        ' Save writes the user settings out, so the MP3 add-in's processFile and MoreOptions read
        ' these values on their next call.
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
