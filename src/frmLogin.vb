Imports Npgsql
Imports System.IO
Imports System.Xml

Public Class frmLogin

    Private Sub frmLogin_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
    End Sub

    Private Sub frmLogin_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Tests the typed credentials with a connection that is opened and closed at once. Only on
    ''' success are they stored in the settings and in the session XML; on failure a message shows
    ''' and every stored value stays as it was.
    ''' </summary>
    Private Sub btnConnect_Click(sender As System.Object, e As System.EventArgs) Handles btnConnect.Click
        ' Each part carries its own delimiters: cboSelectdb_SelectedIndexChanged joins them as stored.
        Dim server As String = "Server=" & txtServer.Text & ";Port=" & txtPort.Text
        Dim database As String = ";Database=" & txtDatabase.Text
        Dim user As String = "; UiD= " & txtUser.Text
        Dim pw As String = "; Pwd= " & txtPassword.Text
        ' For example, server db1, port 5432, database sales, user bob and password x give
        ' "Server=db1;Port=5432;Database=sales; UiD= bob; Pwd= x".
        Dim cnn As String = server & database & user & pw
        Try
            Using c As New NpgsqlConnection(cnn)
                c.Open()
            End Using
        Catch ex As Exception
            MessageBox.Show("Connection failed: " & ex.Message, "Login", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End Try

        ' Server and database are stored as plain text with their prefixes. User, password and the
        ' full string are encrypted, each with its own key literal, so reading a value back needs
        ' that same key.
        My.Settings.Login_Server_Cnn = server
        My.Settings.Login_Database_Cnn = database
        My.Settings.Login_User_Cnn = frmSelectionPanel.Encrypt(user, "ntcpx8502")
        My.Settings.Login_Password_Cnn = frmSelectionPanel.Encrypt(pw, "ujmx6072")
        My.Settings.Login_Main_Cnn = frmSelectionPanel.Encrypt(cnn, "wcmx7432")
        My.Settings.NoLogin_Server = txtServer.Text
        My.Settings.NoLogin_Database = txtDatabase.Text
        ' A new login starts at the public schema and clears the table remembered from the
        ' previous connection.
        My.Settings.NoLogin_Schema = "public"
        My.Settings.Login_Table_Cnn = ""
        My.Settings.Save()

        ' The session list of frmUserSessions: one item per user name, the newest first.
        Dim fileName As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\DataUsers\UsersSessionsPostgreSQL.xml"
        Dim doc As New XmlDocument
        If File.Exists(fileName) Then
            doc.Load(fileName)
        Else
            Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\DataUsers")
            doc.AppendChild(doc.CreateElement("UsersSessions"))
        End If
        ' ToList copies the children first, because removing nodes while looping over the live
        ' ChildNodes list would skip some. This drops older entries of the same user, so each user
        ' name appears at most once.
        For Each xe As XmlElement In doc.DocumentElement.ChildNodes.Cast(Of XmlElement)().ToList()
            If xe.GetAttribute("UserName") = txtUser.Text Then doc.DocumentElement.RemoveChild(xe)
        Next
        Dim item As XmlElement = doc.CreateElement("item")
        item.SetAttribute("UserName", txtUser.Text)
        item.SetAttribute("Pw", My.Settings.Login_Password_Cnn)
        ' Date.Now is turned into a string in the current culture's format.
        item.SetAttribute("LastConnection", Date.Now)
        item.SetAttribute("ServerName", txtServer.Text)
        item.SetAttribute("MyComment", "")
        item.SetAttribute("CnnString", My.Settings.Login_Main_Cnn)
        ' Inserting before FirstChild puts the newest entry first. On an empty root FirstChild is
        ' Nothing, and InsertBefore then appends.
        doc.DocumentElement.InsertBefore(item, doc.DocumentElement.FirstChild)
        doc.Save(fileName)

        ' Shown modeless (Ctrl+Alt+1/2) the main window is hidden and nothing reloads it afterwards.
        If Not Me.Modal Then
            frmSelectionPanel.Show()
            ' The button is made visible only for the click, because PerformClick does nothing on
            ' a hidden button.
            frmSelectionPanel.btnReconnection.Visible = True
            frmSelectionPanel.btnReconnection.PerformClick()
            frmSelectionPanel.btnReconnection.Visible = False
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the form is not modal, closing it by any path (Cancel, Escape or after connecting)
    ''' shows the main window again.
    ''' </summary>
    Private Sub frmLogin_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not Me.Modal Then
            frmSelectionPanel.Show()
        End If
    End Sub
End Class
