''' <summary>
''' Calls its own Close whenever WarningBox1 raises its Close event.
''' </summary>
Public Class transInfo

    Private Sub WarningBox1_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WarningBox1.Close
        Me.Close()

    End Sub
End Class
