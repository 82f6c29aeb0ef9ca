''' <summary>
''' Closes this window as soon as LabelX1 is clicked.
''' </summary>
Public Class artDisplay

    Private Sub LabelX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX1.Click
        Me.Close()
    End Sub
End Class
