''' <summary>
''' Edits the MP3 encoding settings: on load it copies the saved mode, bitrates, quality indexes,
''' ABR slider value and channel index from My.Settings into the controls, and on OK it writes them
''' back and saves. OK saves only when both bitrate boxes hold whole numbers. Each mode option
''' button enables only its own group box. Cancel closes without writing anything, and More opens a
''' Config2 form owned by this dialog.
''' </summary>
Public Class Config

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When an assignment changes Checked, the CheckedChanged handlers below run and enable the
        ' matching group box.
        optVBR.Checked = My.Settings.MP3_VBR
        optCBR.Checked = My.Settings.MP3_CBR
        optABR.Checked = My.Settings.MP3_ABR

        cmbCBRBitrate.Text = My.Settings.MP3_CBRBitrate
        cmbVBRBitrate.Text = My.Settings.MP3_VBRBitrate
        ' Quality and channels are stored as list positions, so they depend on the combo item
        ' order; a saved index outside the list throws.
        cmbVBRQuality.SelectedIndex = My.Settings.MP3_VBRQuality
        cmbCBRQuality.SelectedIndex = My.Settings.MP3_CBRQuality

        ' A value outside the slider's Minimum to Maximum range throws. A change raises
        ' ValueChanged, which fills the label.
        sldrABRBitrate.Value = My.Settings.MP3_ABRBitrate
        cmbChannels.SelectedIndex = My.Settings.MP3_Channels
    End Sub

    Private Sub optVBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optVBR.CheckedChanged
        ' Radio buttons raise this event when unchecked too; only the checked one acts.
        If optVBR.Checked = True Then
            groupVBR.Enabled = True
            groupCBR.Enabled = False
            groupABR.Enabled = False
        End If
    End Sub

    Private Sub optCBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCBR.CheckedChanged
        If optCBR.Checked = True Then
            groupVBR.Enabled = False
            groupCBR.Enabled = True
            groupABR.Enabled = False
        End If
    End Sub

    Private Sub optABR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optABR.CheckedChanged
        If optABR.Checked = True Then
            groupVBR.Enabled = False
            groupCBR.Enabled = False
            groupABR.Enabled = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim cbrRate, vbrRate As Integer
        ' Both boxes must parse even when their mode is not selected; "128" passes, while "128k"
        ' shows the message and saves nothing.
        If Not Integer.TryParse(cmbCBRBitrate.Text, cbrRate) OrElse Not Integer.TryParse(cmbVBRBitrate.Text, vbrRate) Then
            MessageBox.Show("Bitrates must be whole numbers.")
            Return
        End If
        My.Settings.MP3_VBR = optVBR.Checked
        My.Settings.MP3_CBR = optCBR.Checked
        My.Settings.MP3_ABR = optABR.Checked

        ' The boxes accept typed text; non-numeric text keeps the dialog open above.
        My.Settings.MP3_CBRBitrate = cbrRate
        My.Settings.MP3_VBRBitrate = vbrRate
        My.Settings.MP3_VBRQuality = cmbVBRQuality.SelectedIndex
        My.Settings.MP3_CBRQuality = cmbCBRQuality.SelectedIndex
        My.Settings.MP3_ABRBitrate = sldrABRBitrate.Value

        My.Settings.MP3_Channels = cmbChannels.SelectedIndex

        ' Without Save the new values would last only for this run.
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub sldrABRBitrate_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldrABRBitrate.Scroll
        lblABRBitrate.Text = sldrABRBitrate.Value
    End Sub

    Private Sub sldrABRBitrate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldrABRBitrate.ValueChanged
        ' Scroll fires only for user drags; ValueChanged also covers changes made in code, such as
        ' in load.
        lblABRBitrate.Text = sldrABRBitrate.Value
    End Sub

    Private Sub btnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMore.Click
        Dim moreForm As New Config2()
        ' Show(Me) is modeless, so this dialog stays usable while the owned form is open.
        moreForm.Show(Me)
    End Sub
End Class
