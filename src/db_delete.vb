Imports Npgsql
Imports System.Security.Cryptography
Imports System.Text
Public Class db_delete
    ''' <summary>
    ''' Connection and command are shared by load_tree and the delete handler, and each of them
    ''' replaces con with a new connection before using it.
    ''' </summary>
    Dim adap As NpgsqlDataAdapter
    Dim con As NpgsqlConnection
    Dim ds As DataSet
    Dim cmd As NpgsqlCommand
    ''' <summary>
    ''' A single TripleDES instance is shared by Encrypt and Decrypt, and each call sets its Key and
    ''' Mode again before building a transform.
    ''' </summary>
    Private DES As New TripleDESCryptoServiceProvider
    Private MD5 As New MD5CryptoServiceProvider
#Region "Coding"
    ''' <summary>
    ''' Returns the 16-byte MD5 digest of the ASCII bytes of value, which Encrypt and Decrypt use
    ''' directly as the TripleDES key. Characters outside ASCII are encoded as '?' before hashing.
    ''' </summary>
    Function MD5Hash(ByVal value As String) As Byte()
        Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
    End Function
    ''' <summary>
    ''' Encodes the input as ASCII, encrypts it in one block-padded pass and returns Base64 text.
    ''' The same Keys string passed to Decrypt restores the input.
    ''' </summary>
    Function Encrypt(ByVal StringImput As String, ByVal Keys As String) As String
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(StringImput)
        Return Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function
    ''' <summary>
    ''' Reverses Encrypt. Input that is not Base64 throws while decoding, and a different Keys
    ''' string normally fails at the padding check in TransformFinalBlock.
    ''' </summary>
    Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = Convert.FromBase64String(EncryptedString)
        Return ASCIIEncoding.ASCII.GetString(DES.CreateDecryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function
#End Region
    ''' <summary>
    ''' Rebuilds the tree as one root node, labelled with the hidden server text, with one child for
    ''' each distinct schema name in the catalog held in the hidden catalog box. Errors are shown in
    ''' a message box.
    ''' </summary>
    Private Sub load_tree()
        Dim cn1 As NpgsqlCommand
        Dim i As Integer
        Dim reader1 As NpgsqlDataReader
        Dim cb1 As String
        Dim myNode As TreeNode, mainNode As TreeNode

        Try
            con = New NpgsqlConnection(txtcnn.Text)
            ' The catalog is bound as a parameter rather than joined into the SQL text.
            cb1 = ("Select distinct schema_name from information_schema.schemata Where catalog_name = @catalog")
            con.Open()
            cn1 = New NpgsqlCommand(cb1, con)
            cn1.Parameters.AddWithValue("@catalog", txthidecatalog.Text)
            reader1 = cn1.ExecuteReader
            Me.TreeView1.ImageList = Me.imglist
            Me.TreeView1.ImageIndex = 2
            Me.TreeView1.SelectedImageIndex = 3

            ' Clearing first lets a refresh replace the nodes instead of adding them a second
            ' time.
            TreeView1.Nodes.Clear()
            mainNode = New TreeNode(txthidesv.Text)
            mainNode.ImageIndex = 1
            mainNode.SelectedImageIndex = 1
            TreeView1.Nodes.Add(mainNode)

            Do While reader1.Read
                ' Every child gets the same key, "Database". TreeNodeCollection allows duplicate
                ' keys, so only the text tells the nodes apart.
                TreeView1.Nodes(0).Nodes.Add("Database", reader1(0))
            Loop

            con.Close()
            i = 0
            ' Dark blue is the same colour FindInTreeView restores for nodes that do not match.
            For Each myNode In TreeView1.Nodes(0).Nodes
                myNode.ForeColor = Color.DarkBlue
                myNode.Tag = "Select databse"
                i = i + 1
            Next

        Catch ex As Exception
            MsgBox("Error loading schemas" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Delete schema info")
        End Try
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        load_tree()
    End Sub
    ''' <summary>
    ''' Drops the schema named in txtdatabase after a Yes/No confirmation and does nothing if the
    ''' box is empty. With cb1 unchecked it uses RESTRICT, and with cb1 checked it uses CASCADE,
    ''' which also drops the objects inside the schema.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            If txtdatabase.Text <> "" Then
                Dim a As DialogResult = MessageBox.Show("Do you want to delete schema '" & txtdatabase.Text & "'?", "Delete table", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If a = DialogResult.Yes Then

                    If cb1.Checked = False Then
                        Dim t2 As String = txthidesv.Text
                        Dim cnn2 As String = txtcnn.Text

                        con = New NpgsqlConnection(cnn2)
                        cmd = con.CreateCommand
                        ' The name is wrapped in double quotes, with embedded quotes doubled, so
                        ' that my"s is sent as "my""s" and stays one identifier.
                        Dim querry2 = "DROP SCHEMA """ & txtdatabase.Text.Replace("""", """""") & """ " & "RESTRICT"
                        con.Open()
                        cmd.CommandText = querry2
                        cmd.ExecuteNonQuery()
                        MsgBox("Schema '" & txtdatabase.Text & "' was deleted", MsgBoxStyle.Information, "Delete schema info")
                        txtdatabase.Clear()
                        con.Close()
                        ' The tree is reloaded so the dropped schema disappears from the list.
                        load_tree()
                    Else
                        Dim t2 As String = txthidesv.Text
                        Dim cnn2 As String = txtcnn.Text

                        con = New NpgsqlConnection(cnn2)
                        cmd = con.CreateCommand
                        Dim querry2 = "DROP SCHEMA """ & txtdatabase.Text.Replace("""", """""") & """ " & "CASCADE"
                        con.Open()
                        cmd.CommandText = querry2
                        cmd.ExecuteNonQuery()
                        MsgBox("Schema '" & txtdatabase.Text & "' was deleted and all objects on it", MsgBoxStyle.Information, "Delete schema info")
                        txtdatabase.Clear()
                        con.Close()
                        load_tree()
                    End If

                End If
            End If
        Catch ex As Exception
            ' On failure the connection is closed and the name is cleared, so the user has to pick
            ' a node again.
            If con IsNot Nothing Then con.Close()
            MsgBox("Error deleting a database" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Delete schema info")
            txtdatabase.Clear()
        End Try
    End Sub
    Private Sub load_login_settings()
        Dim cs As String
        ' The main connection string is kept encrypted in the settings and decrypted here with the
        ' key string passed to Decrypt. A malformed setting throws, and the exception is caught by
        ' the Load handler.
        cs = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
        txtcnn.Text = cs
        txthidesv.Text = My.Settings.NoLogin_Server
        txthidecatalog.Text = My.Settings.NoLogin_Database

    End Sub
    Private Sub MyForm_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help file is looked up in the application's startup folder and opened at topic id
        ' "5".
        hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "5")
    End Sub
    Private Sub db_delete_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = My.Settings.Frm_Color
        Try
            txthidesv.Visible = False
            txtcnn.Visible = False
            txthidecatalog.Visible = False
            ' The form starts with cb1 checked, so by default a deletion cascades.
            cb1.Checked = True
            Me.Size = New Size(Me.Width, Me.Height)
            ' Settings must be loaded before load_tree, which reads the connection string and
            ' catalog from the hidden boxes filled here.
            load_login_settings()
            txtsvshow.Text = txthidesv.Text
            load_tree()
            btnClearSearch.Visible = False
        Catch ex As Exception
            MsgBox("Error loading settings" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Delete schema info")
        End Try
    End Sub
    Private Sub Esc_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Every selection copies the node text into the delete box, including a selection of the
        ' root node, whose text is the server name.
        txtdatabase.Text = TreeView1.SelectedNode.Text

    End Sub
    ''' <summary>
    ''' Any non-empty text runs the search over the schema nodes and swaps the search button for the
    ''' clear button. Empty text swaps them back.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles txtSearchTree.TextChanged
        If txtSearchTree.TextLength > 0 Then
            If TreeView1.Nodes.Count > 0 Then FindInTreeView(TreeView1.Nodes(0).Nodes, txtSearchTree.Text)
            btnClearSearch.Visible = True
            btnSearchTree.Visible = False
        ElseIf txtSearchTree.TextLength = 0 Then
            btnClearSearch.Visible = False
            btnSearchTree.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Walks the nodes depth-first with a case-insensitive prefix match. For example, "PU"
    ''' highlights "public" in yellow and resets "pg_catalog" to white with dark-blue text. Each
    ''' match is selected in turn, so the last match ends up selected, and AfterSelect copies it
    ''' into txtdatabase.
    ''' </summary>
    Private Sub FindInTreeView(ByVal tncoll As TreeNodeCollection, ByVal strNode As String)
        Try
            Dim tn As TreeNode
            For Each tn In tncoll
                If tn.Text.ToLower.StartsWith(strNode.ToLower) Then
                    tn.ForeColor = Color.Black
                    tn.BackColor = Color.Yellow
                    tn.TreeView.SelectedNode = tn
                Else
                    tn.ForeColor = Color.DarkBlue
                    tn.BackColor = Color.White
                End If
                FindInTreeView(tn.Nodes, strNode)
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnClearSearch_Click(sender As Object, e As EventArgs) Handles btnClearSearch.Click
        ' Clearing the text raises TextChanged with length 0, which restores the search button.
        txtSearchTree.Clear()
    End Sub
End Class
