''' <summary>
''' Settings dialog that loads the bitrate choices and stereo and format options from My.Settings
''' when it opens, and writes them back when OK is pressed. Only the combo box for the selected
''' variant is enabled, and both radio buttons send their change events to ChangedBitrate so this
''' stays in step. OK refuses to save unless both combo boxes hold text, then saves and closes.
''' Cancel closes without touching the settings.
''' </summary>
Public Class Config

    Private Sub Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Init controls
        cmbAACPlus.Text = My.Settings.LowBitrate
        cmbAACHigh.Text = My.Settings.HighBitrate

        ' Enabled is set directly because setting Checked raises CheckedChanged only when the
        ' value actually changes, so ChangedBitrate may never run during load.
        If My.Settings.UseAACPlus = True Then
            cmbAACHigh.Enabled = False
            optUseAACPlus.Checked = True
        Else
            cmbAACPlus.Enabled = False
            optUseAACHigh.Checked = True
        End If

        chkDisableParametricStereo.Checked = My.Settings.DisableParametricStereo
        chkPreferDualChannels.Checked = My.Settings.PreferDualChannels
        chkPreferIndependedStereo.Checked = My.Settings.PreferIndependedStereo
        chkProduceMPEG2AACisnteadofMPEG4AAC.Checked = My.Settings.ProduceMPEG2AACisnteadofMPEG4AAC

    End Sub

    ''' <summary>
    ''' Checks only optUseAACHigh, so any other state enables the AACPlus box.
    ''' </summary>
    Sub ChangedBitrate()
        If optUseAACHigh.Checked = True Then
            cmbAACPlus.Enabled = False
            cmbAACHigh.Enabled = True
        Else
            cmbAACPlus.Enabled = True
            cmbAACHigh.Enabled = False
        End If
    End Sub

    Private Sub optUseAACPlus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUseAACPlus.CheckedChanged
        ChangedBitrate()
    End Sub

    Private Sub optUseAACHigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUseAACHigh.CheckedChanged
        ChangedBitrate()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Both boxes must hold text, even the disabled one, because both bitrates are saved.
        If cmbAACHigh.Text = "" Or cmbAACPlus.Text = "" Then
            MsgBox("Select first a valid bitrate for both variants.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        My.Settings.UseAACPlus = optUseAACPlus.Checked
        ' Both flags are stored, but Load reads only UseAACPlus.
        My.Settings.UseAACHigh = optUseAACHigh.Checked
        My.Settings.HighBitrate = cmbAACHigh.Text
        My.Settings.LowBitrate = cmbAACPlus.Text
        My.Settings.DisableParametricStereo = chkDisableParametricStereo.Checked
        My.Settings.PreferDualChannels = chkPreferDualChannels.Checked
        My.Settings.PreferIndependedStereo = chkPreferIndependedStereo.Checked
        My.Settings.ProduceMPEG2AACisnteadofMPEG4AAC = chkProduceMPEG2AACisnteadofMPEG4AAC.Checked
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The link target comes from the label's Tag, not from its text.
        Process.Start(LinkLabel1.Tag)
    End Sub
End Class
