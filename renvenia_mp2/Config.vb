''' <summary>
''' Dialog for encoder settings: loading copies the saved VBR/CBR choice, channel mode, CBR bitrate
''' and VBR quality from My.Settings into the controls. OK writes them back and saves; Cancel closes
''' without saving.
''' </summary>
Public Class Config

    Private Sub Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'init stuff

        If My.Settings.UseVBR Then
            optVBR.Checked = True
        Else
            optCBR.Checked = True
        End If
        cmbChannels.Text = My.Settings.Mode
        cmbCBRBitrate.Text = My.Settings.Bitrate
        sldrQuality.Value = My.Settings.VBRLevel
        ' The label is only set here and in the slider's Scroll handler.
        lblQuality.Text = My.Settings.VBRLevel

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If optVBR.Checked = True Then
            My.Settings.UseVBR = True
        Else
            My.Settings.UseVBR = False
        End If
        My.Settings.Mode = cmbChannels.Text
        My.Settings.Bitrate = cmbCBRBitrate.Text
        My.Settings.VBRLevel = sldrQuality.Value
        ' Without Save, the changed values would not be written to the settings store.
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub sldrQuality_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldrQuality.Scroll
        lblQuality.Text = sldrQuality.Value
    End Sub
End Class
