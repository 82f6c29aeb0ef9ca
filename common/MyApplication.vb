Namespace My

    ' Compiled into each host. As on .NET Framework, an error that no handler catches shows the
    ' ThreadExceptionDialog, and the program goes on or quits as the user chooses there; without a
    ' ThreadException handler Mono prints the error and ends the program.
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf ShowThreadException
        End Sub

        Private Sub ShowThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
            Using dialog As New ThreadExceptionDialog(e.Exception)
                If dialog.ShowDialog() = DialogResult.Abort Then System.Windows.Forms.Application.Exit()
            End Using
        End Sub

    End Class

End Namespace
