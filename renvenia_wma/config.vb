' Lets the user pick WMA encoding options (sample rate, constant or variable bitrate, stereo or
' mono, and a bitrate) and keeps them in the application settings. Loading copies the stored
' settings into the controls, and OK writes them back and saves them, while Cancel closes without
' touching them. Each change to the mode, channel or frequency controls rebuilds the bitrate list
' for the current choice, with CBR rates fetched from the BASS WMA add-on.
Imports Un4seen.Bass.AddOn.Wma

Public Class config

    Private Sub config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbWMAFrequency.Text = My.Settings.WMA_Frequency
        optWMACBR.Checked = My.Settings.WMA_CBR
        optWMAVBR.Checked = My.Settings.WMA_VBR
        optStereo.Checked = My.Settings.WMA_Stereo
        optMono.Checked = My.Settings.WMA_Mono
        ' The bitrate texts are assigned after the option buttons, whose change handlers may
        ' already have rebuilt the CBR list.
        cmbCBR_Bitrates.Text = My.Settings.WMA_CBRBitrates
        cmbVBR_Bitrates.Text = My.Settings.WMA_VBRBitrates
    End Sub

    Public Sub GetRatesWMACBR()
        Try
            Dim bitrates As Long()
            bitrates = New Long(1) {}
            Dim r As Integer
            cmbCBR_Bitrates.Items.Clear()
            ' Stereo asks for rates with 2 channels and mono with 1; the frequency text is
            ' converted to a number, so a non-numeric value throws and leaves the list cleared.
            If optStereo.Checked Then
                For Each r In BassWma.BASS_WMA_EncodeGetRates(cmbWMAFrequency.Text, 2, BASSWMAEncode.BASS_WMA_ENCODE_DEFAULT)
                    cmbCBR_Bitrates.Items.Add(r)
                Next
            Else
                For Each r In BassWma.BASS_WMA_EncodeGetRates(cmbWMAFrequency.Text, 1, BASSWMAEncode.BASS_WMA_ENCODE_DEFAULT)
                    cmbCBR_Bitrates.Items.Add(r)
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only this handler is wired for the mode pair, so CBR being unchecked is taken to mean VBR is
    ''' selected.
    ''' </summary>
    Private Sub optWMACBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWMACBR.CheckedChanged
        If optWMACBR.Checked Then
            cmbVBR_Bitrates.Enabled = False
            cmbCBR_Bitrates.Enabled = True
            GetRatesWMACBR()
        Else
            cmbVBR_Bitrates.Enabled = True
            cmbCBR_Bitrates.Enabled = False
            GetRatesWMAVBR()

        End If
    End Sub

    ''' <summary>
    ''' Switching between stereo and mono fires both this handler and the mono one, so the list is
    ''' rebuilt twice.
    ''' </summary>
    Private Sub optStereo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStereo.CheckedChanged
        If optWMACBR.Checked Then
            GetRatesWMACBR()
        Else
            GetRatesWMAVBR()
        End If
    End Sub

    Private Sub optMono_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMono.CheckedChanged
        If optWMACBR.Checked Then
            GetRatesWMACBR()
        Else
            GetRatesWMAVBR()
        End If
    End Sub

    Private Sub cmbWMAFrequency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWMAFrequency.SelectedIndexChanged
        If optWMACBR.Checked Then
            GetRatesWMACBR()
        Else
            GetRatesWMAVBR()
        End If
    End Sub

    Public Sub GetRatesWMAVBR()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Settings change only here; closing through Cancel leaves them as they were.
        My.Settings.WMA_Frequency = cmbWMAFrequency.Text
        My.Settings.WMA_CBR = optWMACBR.Checked
        My.Settings.WMA_VBR = optWMAVBR.Checked
        My.Settings.WMA_Stereo = optStereo.Checked
        My.Settings.WMA_Mono = optMono.Checked
        My.Settings.WMA_CBRBitrates = cmbCBR_Bitrates.Text
        My.Settings.WMA_VBRBitrates = cmbVBR_Bitrates.Text

        My.Settings.Save()
        Me.Close()
    End Sub
End Class
