Namespace My
    ' The following events are available for MyApplication:
    ' Startup, Shutdown, UnhandledException, StartupNextInstance, NetworkAvailabilityChanged.
    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MessageBox.Show(String.Format(My.Resources.FatalErrorMessage, e.Exception.Message), My.Resources.FatalErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
    End Class
End Namespace
