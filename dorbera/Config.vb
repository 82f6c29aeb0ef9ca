''' <summary>
''' Dialog that edits the three saved TAK encoder settings. Load copies My.Settings into the preset
''' list and two check boxes. OK writes them back, storing the preset as its list index, and
''' persists them with My.Settings.Save. Cancel closes without saving.
''' </summary>
Public Class config

    Private Sub config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbTAK_Preset.SelectedIndex = My.Settings.TAK_Preset
        chkTAK_Verify.Checked = My.Settings.TAK_Verify
        chkTAK_Save.Checked = My.Settings.TAK_Save
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Settings.TAK_Preset = cmbTAK_Preset.SelectedIndex
        My.Settings.TAK_Save = chkTAK_Save.Checked
        My.Settings.TAK_Verify = chkTAK_Verify.Checked
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
