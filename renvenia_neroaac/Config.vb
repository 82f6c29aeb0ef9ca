''' <summary>
''' Edits the encoder settings kept in My.Settings. Load copies the stored values into the controls,
''' the scroll handlers mirror each slider in its label, and Save writes every control back,
''' persists and closes, while Cancel closes without writing.
''' </summary>
Public Class Config

    Private Sub sldrQuality_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldrQuality.Scroll
        ' The slider holds ten times the quality as a whole number, so position 35 shows as 3.5.
        lblQuality.Text = sldrQuality.Value / 10
    End Sub

    Private Sub sldrBitrate_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldrBitrate.Scroll
        lblBitrate.Text = sldrBitrate.Value
    End Sub

    Private Sub Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Lade Einstellungen
        If My.Settings.CBR Then
            frameCBR.Enabled = True
            frameVBR.Enabled = False
            optCBR.Checked = True
        Else
            frameCBR.Enabled = False
            frameVBR.Enabled = True
            optQuality.Checked = True
        End If
        sldrBitrate.Value = My.Settings.CBRBitrate
        ' Scaled by ten to fit the integer slider; the stored quality times ten must lie within
        ' the slider's range.
        sldrQuality.Value = My.Settings.VBRQuality * 10
        If My.Settings.HE Then
            optHEAAC.Checked = True
        End If
        If My.Settings.HEv2 Then
            optHEv2AAC.Checked = True

        End If
        If My.Settings.LC Then
            optLCAAC.Checked = True
        End If
        If My.Settings.TwoPass Then
            chk2Pass.Checked = True
        Else
            chk2Pass.Checked = False
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Einstellungen speichern
        My.Settings.CBR = optCBR.Checked
        ' VBR is stored separately, but Load reads only CBR to choose the mode.
        My.Settings.VBR = optQuality.Checked
        My.Settings.HE = optHEAAC.Checked
        My.Settings.HEv2 = optHEv2AAC.Checked
        My.Settings.LC = optLCAAC.Checked
        ' Reverses the load scaling, so position 35 is saved as 3.5.
        My.Settings.VBRQuality = sldrQuality.Value / 10
        My.Settings.CBRBitrate = sldrBitrate.Value
        My.Settings.TwoPass = chk2Pass.Checked
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
