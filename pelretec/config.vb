''' <summary>
''' A settings dialog for encoding bitrate mode, backed by My.Settings. On load it copies the saved
''' mode flags, three bitrate values and a quality level into radio buttons, combo boxes and a
''' slider. Each radio handler enables only the frame for its mode. OK parses the combo text as
''' integers, writes every control back, saves and closes. Cancel closes without writing anything.
''' </summary>
Public Class config

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting Checked here fires the CheckedChanged handlers below, so the frames match the
        ' loaded mode before the form is shown.
        optV.Checked = My.Settings.VBR
        optQ.Checked = My.Settings.Quality
        optC.Checked = My.Settings.CBR

        cmbMinBitrate.Text = My.Settings.MinBitrate
        cmbMaxBitrate.Text = My.Settings.MaxBitrate
        cmbBitrate.Text = My.Settings.Bitrate
        ' A stored level above 10 is replaced with 4 before it reaches the slider. That change
        ' stays in memory unless OK later saves.
        If My.Settings.QualityBitrate > 10 Then
            My.Settings.QualityBitrate = 4
        End If
        sldrQuality.Value = My.Settings.QualityBitrate
    End Sub

    Private Sub optQ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optQ.CheckedChanged
        ' This handler also runs when the option is unchecked and then does nothing. The newly
        ' checked option's handler sets the frames.
        If optQ.Checked = True Then
            frameVBR.Enabled = False
            frameCBR.Enabled = False
            frameQuality.Enabled = True
        End If
    End Sub

    Private Sub optV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optV.CheckedChanged
        If optV.Checked = True Then
            frameVBR.Enabled = True
            frameCBR.Enabled = False
            frameQuality.Enabled = False
        End If
    End Sub

    Private Sub optC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optC.CheckedChanged
        If optC.Checked = True Then
            frameVBR.Enabled = False
            frameCBR.Enabled = True
            frameQuality.Enabled = False
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim minRate, maxRate, rate As Integer
        ' Text such as "128k" or an empty box fails TryParse. OrElse stops at the first failure,
        ' so the message appears and no setting is written.
        If Not Integer.TryParse(cmbMinBitrate.Text, minRate) OrElse Not Integer.TryParse(cmbMaxBitrate.Text, maxRate) OrElse Not Integer.TryParse(cmbBitrate.Text, rate) Then
            MessageBox.Show("Bitrates must be whole numbers.")
            Return
        End If
        My.Settings.VBR = optV.Checked
        My.Settings.Quality = optQ.Checked
        My.Settings.CBR = optC.Checked
        ' Non-numeric combo text keeps the dialog open above, so nothing is saved until it is corrected.
        My.Settings.MinBitrate = minRate
        My.Settings.MaxBitrate = maxRate
        My.Settings.Bitrate = rate
        My.Settings.QualityBitrate = sldrQuality.Value
        ' Without Save, the new values would last only for the current run.
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub sldrQuality_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldrQuality.ValueChanged
        ' The slider's Integer value is implicitly converted to String for the label.
        lblQuality.Text = sldrQuality.Value
    End Sub
End Class
