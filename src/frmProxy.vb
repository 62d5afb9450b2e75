Public Class frmProxy

    Private Sub frmProxy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        chkUseProxy.Checked = My.Settings.Proxy_Bool_FTP
        txtServerPort.Text = My.Settings.ServerPort_Proxy
    End Sub

    ' The licence server is reached through this proxy ("host:port") while "Use a proxy" is checked.
    ' Proxy_FTP stays unset: a WebProxy cannot be saved through the settings (Save throws), so
    ' Validation builds the proxy from ServerPort_Proxy.
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        My.Settings.Proxy_Bool_FTP = chkUseProxy.Checked
        My.Settings.ServerPort_Proxy = txtServerPort.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmProxy_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
