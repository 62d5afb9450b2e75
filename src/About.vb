''' <summary>
''' About dialog that takes its background color from My.Settings.Frm_Color on load and closes on
''' Escape. Its controls run the update check, open frmvalidate modally, or open llWeb's text
''' through the shell.
''' </summary>
Public Class About



    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Dim targetURL As String = "http://www.telvilix.com.ar"

        System.Diagnostics.Process.Start(targetURL)

    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BackColor = My.Settings.Frm_Color
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub Esc_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub btnCheckForUpdates_Click(sender As Object, e As EventArgs) Handles btnCheckForUpdates.Click
        Try
            Me.Cursor = Cursors.AppStarting

            ' Any exception from the update check is caught only to restore the cursor and is not
            ' reported to the user.
            Web_update.Main()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub LinkLabel2_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        Me.Cursor = Cursors.WaitCursor
        Dim frm As New frmvalidate
        frm.ShowDialog(Me)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub LinkLabel1_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llWeb.LinkClicked
        ' Process.Start passes the label text to the shell, which opens it with the default
        ' handler for that kind of address.
        System.Diagnostics.Process.Start(llWeb.Text)
    End Sub

End Class
