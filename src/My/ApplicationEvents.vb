Namespace My

    Partial Friend Class MyApplication

        ' An error nothing else caught: keep it in ErrorEvent_Log and show it in frmExceptionMsg,
        ' whose buttons restart, close or ignore.
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = False
            My.Settings.ErrorEvent_Log = e.Exception.ToString()
            Dim frm As New frmExceptionMsg
            frm.ShowDialog()
        End Sub
    End Class
End Namespace
