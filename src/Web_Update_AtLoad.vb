' The update check at start-up: silent; shows "New version available!" (frmSelectionPanel.btn)
' when the update server publishes a newer version.
Public Class Web_Update_AtLoad
    Public Shared Sub Main()
        Try
            If Web_update.Latest() > My.Application.Info.Version Then frmSelectionPanel.btn.Visible = True
        Catch ex As Exception
        End Try
    End Sub
End Class
