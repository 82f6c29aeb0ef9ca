Namespace My

    ' The start of quavonor: the main form is the default instance of frmMain, which the settings
    ' dialog reads.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.quavonor.frmMain
        End Sub

    End Class

End Namespace
