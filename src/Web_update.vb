' "Check for updates": compares the version published at My.Settings.Update_Server_Url (plain text,
' e.g. "1.2.0.0") with this program's version and tells the user. Callers catch any failure.
Public Class Web_update
    Public Shared Function Latest() As Version
        Using wc As New Net.WebClient
            Return New Version(wc.DownloadString(My.Settings.Update_Server_Url).Trim())
        End Using
    End Function

    Public Shared Sub Main()
        Dim v = Latest()
        If v > My.Application.Info.Version Then
            MessageBox.Show("A new version (" & v.ToString & ") is available." & vbNewLine & "Your version: " & My.Application.Info.Version.ToString, "Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("You have the latest version (" & My.Application.Info.Version.ToString & ").", "Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
