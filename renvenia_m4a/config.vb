''' <summary>
''' Lets the user edit the FAAC encoder options kept in My.Settings. On load, each control is filled
''' from its stored setting, and the change handlers keep the VBR slider and the ABR box enabled one
''' at a time. Values are written back and saved only when OK is clicked; Cancel just closes the
''' form and drops any edits.
''' </summary>
Public Class config
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting Checked here raises the CheckedChanged handlers, so the slider and box enable
        ' states follow the stored mode before the form shows.
        optFAAC_VBR.Checked = My.Settings.FAAC_VBR
        optFAAC_ABR.Checked = My.Settings.FAAC_ABR
        ' The bitrate is stored as text, so CInt throws if it is not numeric, and the slider
        ' throws if the value is outside its range.
        sldrFAAC_VBRBitrate.Value = CInt(My.Settings.FAAC_VBRBitrate)
        cmbFAAC_ABRBitrate.Text = My.Settings.FAAC_ABRBitrate
        lblFAAC_VBRBitrate.Text = My.Settings.FAAC_VBRBitrate
        ' These only ever check an option and never clear one, so if no flag is True the control's
        ' default state stays.
        If My.Settings.FAAC_LC = True Then
            optFAAC_LC.Checked = True
        End If
        If My.Settings.FAAC_LTP = True Then
            optFAAC_LTP.Checked = True
        End If
        If My.Settings.FAAC_Main = True Then
            optFAAC_Main.Checked = True
        End If
        chkFAAC_MidSide.Checked = My.Settings.FAAC_NoMidCoding
        chkFAAC_TNS.Checked = My.Settings.FAAC_TNS
    End Sub

    Private Sub optFAAC_VBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFAAC_VBR.CheckedChanged
        If optFAAC_VBR.Checked = True Then
            sldrFAAC_VBRBitrate.Enabled = True
            cmbFAAC_ABRBitrate.Enabled = False
        Else
            sldrFAAC_VBRBitrate.Enabled = False
            cmbFAAC_ABRBitrate.Enabled = True
        End If
    End Sub

    Private Sub optFAAC_ABR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFAAC_ABR.CheckedChanged
        ' This tests the VBR option rather than ABR, so both handlers reach the same enable state.
        If optFAAC_VBR.Checked = True Then
            sldrFAAC_VBRBitrate.Enabled = True
            cmbFAAC_ABRBitrate.Enabled = False
        Else
            sldrFAAC_VBRBitrate.Enabled = False
            cmbFAAC_ABRBitrate.Enabled = True
        End If
    End Sub

    Private Sub sldrFAAC_VBRBitrate_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldrFAAC_VBRBitrate.Scroll
        lblFAAC_VBRBitrate.Text = CStr(sldrFAAC_VBRBitrate.Value)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Settings.FAAC_VBR = optFAAC_VBR.Checked
        My.Settings.FAAC_ABR = optFAAC_ABR.Checked
        My.Settings.FAAC_VBRBitrate = CStr(sldrFAAC_VBRBitrate.Value)
        My.Settings.FAAC_ABRBitrate = cmbFAAC_ABRBitrate.Text
        My.Settings.FAAC_LC = optFAAC_LC.Checked
        My.Settings.FAAC_LTP = optFAAC_LTP.Checked
        My.Settings.FAAC_Main = optFAAC_Main.Checked
        My.Settings.FAAC_NoMidCoding = chkFAAC_MidSide.Checked
        My.Settings.FAAC_TNS = chkFAAC_TNS.Checked
        ' Save persists the values; without it they would last only for this run.
        My.Settings.Save()
        Me.Close()
    End Sub

End Class
