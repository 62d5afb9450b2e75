Imports Npgsql
Public Class db_new
    ''' <summary>
    ''' con and cmd are replaced by each action. Each action opens its connection and closes it
    ''' again before returning.
    ''' </summary>
    Dim con As NpgsqlConnection
    Dim cmd As NpgsqlCommand
    ' The saved connection is decrypted by the main window's Decrypt (frmSelectionPanel.InitialFill.vb).
    Private Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
        Return frmSelectionPanel.Decrypt(EncryptedString, Keys)
    End Function
    ''' <summary>
    ''' Rebuilds TreeView1 with one root, named after the server in txthidesv, and one child per
    ''' schema of the catalog in txthidecatalog. A failure shows a message, and the tree keeps
    ''' whatever nodes were added before it.
    ''' </summary>
    Private Sub load_tree()
        Try
            con = New NpgsqlConnection(txtcnn.Text)
            Dim cn1 As New NpgsqlCommand("Select distinct schema_name from information_schema.schemata Where catalog_name = @catalog", con)
            ' The catalog name is passed as a parameter, so it needs no quoting in the SQL text.
            cn1.Parameters.AddWithValue("@catalog", txthidecatalog.Text)
            con.Open()
            Dim reader1 As NpgsqlDataReader = cn1.ExecuteReader

            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add(txthidesv.Text)
            Do While reader1.Read
                ' Every child gets the key "Database" and shows the schema name, so a lookup by
                ' that key finds only the first schema.
                TreeView1.Nodes(0).Nodes.Add("Database", reader1(0)).ForeColor = Color.DarkBlue
            Loop
            con.Close()
            TreeView1.ExpandAll()
        Catch ex As Exception
            MsgBox("Error loading schemas" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Create schema info")
        End Try
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        load_tree()
    End Sub
    Private Sub btnCreate_Click(sender As Object, e As EventArgs) Handles btnCreate.Click
        Try
            ' An empty name does nothing and shows no message.
            If txtSchema.Text <> "" Then
                con = New NpgsqlConnection(txtcnn.Text)
                cmd = con.CreateCommand
                ' Doubling embedded quotes keeps the name a single quoted identifier with its case
                ' as typed. For example, my"s becomes CREATE SCHEMA "my""s".
                cmd.CommandText = "CREATE SCHEMA """ & txtSchema.Text.Replace("""", """""") & """"
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Schema '" & txtSchema.Text & "' was created", MsgBoxStyle.Information, "Create schema info")
                txtSchema.Clear()
                ' Reloads the tree so the new schema appears under the server node.
                load_tree()
            End If
        Catch ex As Exception
            If con IsNot Nothing Then con.Close()
            MsgBox("Error creating a schema" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Create schema info")
        End Try
    End Sub
    Private Sub load_login_settings()
        ' The connection string is saved encrypted. A failure to decrypt it lands in the Load
        ' handler's catch.
        txtcnn.Text = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
        txthidesv.Text = My.Settings.NoLogin_Server
        txthidecatalog.Text = My.Settings.NoLogin_Database
    End Sub
    Private Sub db_new_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = My.Settings.Frm_Color
        Try
            ' The hidden boxes carry the connection data. txtsvshow displays the server name.
            txthidesv.Visible = False
            txtcnn.Visible = False
            txthidecatalog.Visible = False
            load_login_settings()
            txtsvshow.Text = txthidesv.Text
            load_tree()
        Catch ex As Exception
            MsgBox("Error loading settings" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Create schema info")
        End Try
    End Sub
    Private Sub Esc_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
