Imports Npgsql
Imports System.Data
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.Globalization
Public Class frm_adduser
    ''' <summary>
    ''' The adapter, connection, dataset and command fields are shared and overwritten by each
    ''' action, so only the most recent connection is closed in each Finally block.
    ''' </summary>
    Dim adap As NpgsqlDataAdapter
    Dim con As NpgsqlConnection
    Dim ds As DataSet
    Dim cmd As NpgsqlCommand
    ''' <summary>
    ''' Encrypt and Decrypt share one provider and reset its Key and Mode on every call, so neither
    ''' depends on earlier state.
    ''' </summary>
    Private DES As New TripleDESCryptoServiceProvider
    Private MD5 As New MD5CryptoServiceProvider
    ''' <summary>
    ''' Returns the 16-byte MD5 digest of the ASCII text, which is a valid two-key TripleDES key
    ''' length. Non-ASCII characters become '?' before hashing.
    ''' </summary>
    Public Function MD5Hash(ByVal value As String) As Byte()
        Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
    End Function
    ''' <summary>
    ''' Converts text to ASCII bytes and encrypts them with the default padding. The result is
    ''' Base64, so it can be stored as a plain string setting.
    ''' </summary>
    Public Function Encrypt(ByVal StringImput As String, ByVal Keys As String) As String
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(StringImput)
        Return Convert.ToBase64String(DES.CreateEncryptor.TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function
    ''' <summary>
    ''' Reverses Encrypt: decodes Base64, then decrypts with the same derived key. A wrong key or
    ''' altered text throws, and frm_adduser_Load catches that.
    ''' </summary>
    Public Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = Convert.FromBase64String(EncryptedString)
        Return ASCIIEncoding.ASCII.GetString(DES.CreateDecryptor.TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function
    ''' <summary>
    ''' Plain identifiers are returned unquoted, so PostgreSQL folds them to lower case: Bob becomes
    ''' the role bob. Anything else is double-quoted with embedded quotes doubled, for example
    ''' my"user becomes "my""user", which keeps its exact spelling and case.
    ''' </summary>
    Private Function QuoteIdent(ByVal name As String) As String
        If Regex.IsMatch(name, "^[A-Za-z_][A-Za-z0-9_$]*$") Then
            Return name
        End If
        Return """" & name.Replace("""", """""") & """"
    End Function
    ''' <summary>
    ''' Builds an escape-string literal by doubling backslashes and single quotes, for example
    ''' it's\x becomes E'it''s\\x'. Empty input gives E''.
    ''' </summary>
    Private Function QuoteLiteral(ByVal value As String) As String
        Return "E'" & value.Replace("\", "\\").Replace("'", "''") & "'"
    End Function
    ''' <summary>
    ''' Fills the three hidden textboxes that act as the form's shared connection state for every
    ''' later query.
    ''' </summary>
    Private Sub load_login_settings()
        'Decrypting string to get connection string
        Dim str As String
        str = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")

        'Writing string to my hidden label
        txthidecnn.Text = str
        'Populating database hidden label
        txthidedb.Text = My.Settings.NoLogin_Database
        'server name
        txthidesv.Text = My.Settings.NoLogin_Server
    End Sub
    ''' <summary>
    ''' An empty username stops here. If neither validity radio button is checked, nothing runs. An
    ''' empty password is still sent, as E''.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtusername.Text = "" Then
            MsgBox("Please choose a username or password", MsgBoxStyle.Exclamation, "Create user info")
        Else
            If rbInfinity.Checked = True Then
                ' With infinity function runs if proper checking for textbox
                Infinity()
            ElseIf rbValidUntil.Checked = True Then
                ' With valid until function runs if proper checking for textbox
                Valid_Until()
            End If

        End If
    End Sub
    Private Sub MyForm_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        hp1.HelpNamespace = Application.StartupPath() & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "7")
    End Sub
    ''' <summary>
    ''' Sets default checkbox and radio states before loading data.
    ''' </summary>
    Private Sub frm_adduser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        cbCreateUser1.Checked = True
        cbCreateDB1.Checked = True
        txthidecnn.Visible = False
        txthidedb.Visible = False
        txthidesv.Visible = False

        ' Checking rbChangePwd here raises RB2_CheckedChanged if it was unchecked, which enables
        ' the password fields.
        rbChangePwd.Checked = True
        rbInfinity.Checked = True

        ' The picker shows slashes, but Valid_Until formats the value separately with dashes, so
        ' the display format does not affect the SQL.
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.CustomFormat = "yyyy/MM/dd"
        DateTimePicker1.Value = Date.Today

        ' Settings are loaded before users because load_users reads the connection string from
        ' txthidecnn.
        Try
            'load login settings
            load_login_settings()
            'populating users in treeview 
            load_users()
        Catch ex As Exception
            MsgBox("Error loading login settings" + vbCrLf + "Cause: " + ex.Message, MsgBoxStyle.Exclamation, "Create user info")
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch: one root node named after the configured database, with one
    ''' child per row of pg_user.
    ''' </summary>
    Private Sub load_users()
        Try
            con = New NpgsqlConnection(txthidecnn.Text)

            Dim query As String
            'Getting user data 
            query = "SELECT * FROM PG_USER"
            con.Open()
            cmd = New NpgsqlCommand(query, con)
            Dim reader As NpgsqlDataReader
            reader = cmd.ExecuteReader
            TreeView1.ImageList = imglist
            TreeView1.ImageIndex = 1
            TreeView1.SelectedImageIndex = 1
            ' Existing nodes are cleared first so repeated refreshes do not duplicate entries.
            TreeView1.Nodes.Clear()
            Dim node As New TreeNode(txthidedb.Text)
            node.ImageIndex = 0            'Image index for normal mode 
            node.SelectedImageIndex = 0    'Image index for focus
            TreeView1.Nodes.Add(node)
            While reader.Read
                ' reader(0) is the first column of pg_user, the role name. Every child uses the
                ' key "User", and the collection accepts these duplicate keys.
                TreeView1.Nodes(0).Nodes.Add("User", reader(0))
            End While
            'End reading data
            con.Close()
            Dim Counter As Integer
            'Assigning some properties to the child nodes
            Counter = 0
            ' Styles every child node and sets its Tag to the same fixed text.
            For Each childnode As TreeNode In TreeView1.Nodes(0).Nodes
                childnode.ForeColor = Color.Sienna
                childnode.Tag = "Select databse"
                Counter = Counter + 1
            Next
        Catch ex As Exception
            MsgBox("Error loading users" + vbCrLf + "Cause: " + ex.Message, MsgBoxStyle.Exclamation, "Create user info")
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshUser.Click
        load_users()
    End Sub
    ''' <summary>
    ''' Creates a user without an expiry. When exactly one checkbox is set, the other privilege is
    ''' left out, so the server default for CREATE USER applies.
    ''' </summary>
    Private Sub Infinity()
        Try
            Dim clases As String
            clases = ""
            ' Both checked gives, for example, CREATE USER bob WITH PASSWORD E'pw' CREATEDB
            ' CREATEROLE.
            If cbCreateDB1.Checked = True And cbCreateUser1.Checked = True Then
                clases += "CREATEDB CREATEROLE"
            ElseIf cbCreateDB1.Checked = True Then
                clases += "CREATEDB"
            ElseIf cbCreateUser1.Checked = True Then
                clases += "CREATEROLE"
            Else
                clases += "NOCREATEROLE NOCREATEDB"
            End If

            Dim validity_A_add As String

            con = New NpgsqlConnection(txthidecnn.Text)
            validity_A_add = "CREATE USER " + QuoteIdent(txtusername.Text) + " WITH PASSWORD " + QuoteLiteral(txtpassword.Text) + " " + clases.ToString
            adap = New NpgsqlDataAdapter(validity_A_add, con)
            ds = New DataSet
            con.Open()
            ' Fill is used only to execute the statement, and the DataSet stays empty. On failure,
            ' the Catch keeps the typed values so the user can retry.
            adap.Fill(ds)
            con.Close()
            MsgBox("'" + txtusername.Text + "' was created", MsgBoxStyle.Information, "Create user info")
            txtusername.Clear()
            txtpassword.Clear()
            load_users()
        Catch ex As Exception

            MsgBox("Error creating user " + vbCrLf + "Cause: " + ex.Message, MsgBoxStyle.Information, "Create user info")
        Finally
            If con IsNot Nothing Then con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Same as Infinity, but adds VALID UNTIL with only the picker's date. For example, a picked
    ''' value of 5 March in some year gives 'yyyy-03-05' with the time dropped.
    ''' </summary>
    Private Sub Valid_Until()
        Try
            Dim clases As String
            clases = ""
            If cbCreateDB1.Checked = True And cbCreateUser1.Checked = True Then
                clases += "CREATEDB CREATEROLE"
            ElseIf cbCreateDB1.Checked = True Then
                clases += "CREATEDB"
            ElseIf cbCreateUser1.Checked = True Then
                clases += "CREATEROLE"
            Else
                clases += "NOCREATEROLE NOCREATEDB"
            End If

            Dim validity_Val_add As String

            con = New NpgsqlConnection(txthidecnn.Text)
            ' The invariant culture keeps the yyyy-MM-dd digits independent of the machine's
            ' regional settings.
            validity_Val_add = "CREATE USER " + QuoteIdent(txtusername.Text) + " WITH PASSWORD " + QuoteLiteral(txtpassword.Text) + " VALID UNTIL " + "'" + DateTimePicker1.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) + "' " + clases.ToString
            adap = New NpgsqlDataAdapter(validity_Val_add, con)
            ds = New DataSet
            con.Open()
            adap.Fill(ds)
            con.Close()
            MsgBox("'" + txtusername.Text + "' was created", MsgBoxStyle.Information, "Create user info")
            txtusername.Clear()
            txtpassword.Clear()
            load_users()
        Catch ex As Exception

            MsgBox("Error creating user " + vbCrLf + "Cause: " + ex.Message, MsgBoxStyle.Information, "Create user info")
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The privilege mode takes precedence. Each branch runs only when its own name box is
    ''' non-empty, and the new password may be empty.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        If ebAddRemove.Checked = True AndAlso txtUserRevoke.Text <> "" Then
            AddRem_p()
        ElseIf rbChangePwd.Checked = True AndAlso txtname.Text <> "" Then
            ChangeUser()
        End If
    End Sub
    ''' <summary>
    ''' Only the password changes. Other role attributes and any expiry are left as they are.
    ''' </summary>
    Private Sub ChangeUser()
        Try
            con = New NpgsqlConnection(txthidecnn.Text)
            Dim str As String
            str = "ALTER USER " + QuoteIdent(txtname.Text) + " WITH PASSWORD " + QuoteLiteral(txtnewpw.Text)
            adap = New NpgsqlDataAdapter(str, con)
            ds = New DataSet
            con.Open()
            adap.Fill(ds)
            con.Close()
            MsgBox("The password for user '" + txtname.Text + "' has been successfully changed", MsgBoxStyle.Information, "Create user info")
            txtname.Clear()
            txtnewpw.Clear()
        Catch ex As Exception
            MsgBox("Error updating user " + vbCrLf + "Cause: " + ex.Message, MsgBoxStyle.Information, "Create user info")
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the second pair of checkboxes, not the create-tab pair. ALTER USER leaves any
    ''' unmentioned attribute unchanged, so checking only CREATEDB does not remove an existing
    ''' CREATEROLE.
    ''' </summary>
    Private Sub AddRem_p()
        Try
            Dim clases As String
            clases = ""
            If cbCreateDB.Checked = True And cbCreateUser.Checked = True Then
                clases += "CREATEDB CREATEROLE"
            ElseIf cbCreateDB.Checked = True Then
                clases += "CREATEDB"
            ElseIf cbCreateUser.Checked = True Then
                clases += "CREATEROLE"
            Else
                clases += "NOCREATEROLE NOCREATEDB"
            End If

            Dim str As String

            con = New NpgsqlConnection(txthidecnn.Text)
            str = "ALTER USER " + QuoteIdent(txtUserRevoke.Text) + " " + clases.ToString
            adap = New NpgsqlDataAdapter(str, con)
            ds = New DataSet
            con.Open()
            adap.Fill(ds)
            con.Close()
            MsgBox("The privilges from user '" + txtUserRevoke.Text + "' has been successfully updated", MsgBoxStyle.Information, "Create user info")
            txtUserRevoke.Clear()
        Catch ex As Exception

            MsgBox("Error updating user " + vbCrLf + "Cause: " + ex.Message, MsgBoxStyle.Information, "Create user info")
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Drops the named role only after a Yes confirmation. Answering No just clears the box. On
    ''' success, the tree is reloaded so the dropped user disappears.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteUser.Click
        Try
            Dim Iresult As DialogResult
            If txtuserdelete.Text <> "" Then
                Iresult = MessageBox.Show("Do you want to delete user '" + txtuserdelete.Text + "'?", "Delete user", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                'checking if yes button was clicked
                If Iresult = Windows.Forms.DialogResult.Yes Then
                    Dim query As String
                    con = New NpgsqlConnection(txthidecnn.Text)
                    'Query for deleting the user
                    query = "DROP USER " + QuoteIdent(txtuserdelete.Text)

                    con.Open()
                    adap = New NpgsqlDataAdapter(query, con)
                    ds = New DataSet
                    adap.Fill(ds)
                    con.Close()
                    MsgBox("Username '" + txtuserdelete.Text + "' was deleted", MsgBoxStyle.Information, "Delete user info")
                    txtuserdelete.Clear()
                    'Getting data from the server
                    load_users()
                Else
                    txtuserdelete.Clear()
                End If
            Else
                MsgBox("Please select a valid username", MsgBoxStyle.Exclamation, "Delete user info")
            End If

        Catch ex As Exception
            MsgBox("Error deleting user" + vbCrLf + "Cause : " + ex.Message, MsgBoxStyle.Information, "Delete user info")
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub
    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        txtname.Clear()
    End Sub
    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        txtuserdelete.Clear()
    End Sub
    ''' <summary>
    ''' Escape closes the form from any focused control that passes the key to the form.
    ''' </summary>
    Private Sub Esc_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Switching to privilege mode disables and clears the password inputs, so Button2_Click cannot
    ''' act on stale password fields.
    ''' </summary>
    Private Sub RB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ebAddRemove.CheckedChanged
        If ebAddRemove.Checked = True Then
            txtname.Enabled = False
            txtnewpw.Enabled = False
            txtname.Text = ""
            txtnewpw.Text = ""
            txtUserRevoke.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The reverse of RB1_CheckedChanged: it clears the privilege target and re-enables the
    ''' password inputs.
    ''' </summary>
    Private Sub RB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbChangePwd.CheckedChanged
        If rbChangePwd.Checked = True Then
            txtUserRevoke.Enabled = False
            txtUserRevoke.Text = ""
            txtname.Enabled = True
            txtnewpw.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected node's text into all three target boxes. Selecting the root copies the
    ''' database name, not a user.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        txtname.Text = TreeView1.SelectedNode.Text
        txtUserRevoke.Text = TreeView1.SelectedNode.Text
        txtuserdelete.Text = TreeView1.SelectedNode.Text
    End Sub
End Class
