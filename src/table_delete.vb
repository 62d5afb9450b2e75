Imports System.Security.Cryptography
Imports System.Text
Imports Npgsql
Public Class table_delete
  Dim adap As NpgsqlDataAdapter
  Dim con As NpgsqlConnection
  Dim ds As DataSet
  Dim cmd As NpgsqlCommand
  ''' <summary>
  ''' Shared by Encrypt and Decrypt; each call sets Key and Mode again before making a transform, so
  ''' neither depends on what the other left behind. The 16-byte MD5 digest is a valid TripleDES key
  ''' length.
  ''' </summary>
  Private DES As New TripleDESCryptoServiceProvider
  Private MD5 As New MD5CryptoServiceProvider

  ''' <summary>
  ''' Any character outside ASCII becomes '?' before hashing, so two keys that differ only in such
  ''' characters give the same digest.
  ''' </summary>
  Public Function MD5Hash(ByVal value As String) As Byte()
    Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
  End Function 'MD5Hash

  ''' <summary>
  ''' ECB needs no IV, and the default PKCS7 padding rounds the input up to whole 8-byte blocks. For
  ''' example, a 5-character input pads to 8 bytes and comes out as 12 Base64 characters.
  ''' </summary>
  Public Function Encrypt(ByVal StringImput As String, ByVal Keys As String) As String
    DES.Key = MD5Hash(Keys)
    DES.Mode = CipherMode.ECB
    Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(StringImput)
    Return Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
  End Function 'Encrypt

  ''' <summary>
  ''' Must get the same Keys string that Encrypt used. Text that is not valid Base64 throws a
  ''' FormatException before any decryption is attempted.
  ''' </summary>
  Public Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
    DES.Key = MD5Hash(Keys)
    DES.Mode = CipherMode.ECB
    Dim Buffer As Byte() = Convert.FromBase64String(EncryptedString)
    Return ASCIIEncoding.ASCII.GetString(DES.CreateDecryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
  End Function 'Decrypt

  ''' <summary>
  ''' Rebuilds the tree so there is one root named after the schema in txthidedatabase, with one
  ''' child per base table in that schema. Any failure is reported in a message box instead of being
  ''' thrown.
  ''' </summary>
  Private Sub load_tree()
    Try
      Dim connection As String = txtcnn.Text
      con = New NpgsqlConnection(connection)
      ' The schema name goes in as a parameter, not spliced into the SQL, and the table_type
      ' filter leaves views out.
      Dim sql As String = "Select table_name from information_schema.tables Where table_schema = @schema AND table_type = 'BASE TABLE'"
      con.Open()
      Dim cmd As New NpgsqlCommand(sql, con)
      cmd.Parameters.AddWithValue("@schema", txthidedatabase.Text)
      Dim reader As NpgsqlDataReader = cmd.ExecuteReader

      TreeView1.ImageList = imglist
      TreeView1.ImageIndex = 4
      TreeView1.SelectedImageIndex = 3
      ' Clearing before the root is added ensures Nodes(0) below is always the new root.
      TreeView1.Nodes.Clear()
      Dim newNode As System.Windows.Forms.TreeNode
      newNode = New System.Windows.Forms.TreeNode(txthidedatabase.Text)
      newNode.ImageIndex = 0
      newNode.SelectedImageIndex = 0
      TreeView1.Nodes.Add(newNode)

      Do While reader.Read
        ' Every child gets the same key "Tables"; the table name is the node text that the search
        ' and the delete use.
        TreeView1.Nodes(0).Nodes.Add("Tables", reader.Item(0))
      Loop
      con.Close()
      TreeView1.Nodes(0).ForeColor = Color.Chocolate
      Dim intLoop As Integer = 0
      ' DarkBlue is the same colour FindInTreeView gives back to nodes that do not match.
      For Each nod As TreeNode In TreeView1.Nodes(0).Nodes
        nod.ForeColor = Color.DarkBlue
        nod.Tag = "Select table"
        intLoop = intLoop + 1
      Next
    Catch ex As Exception
      MsgBox("Error loading tables" & vbCrLf & "Cause : " + ex.Message, MsgBoxStyle.Information, "Delete table info")
    End Try
  End Sub

  Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
    load_tree()
  End Sub

  Private Sub Esc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.Escape Then Me.Close()
  End Sub

  Private Sub load_login_settings()
    ' The stored connection string is kept encrypted, so it only decrypts with the same key it was
    ' encrypted with.
    Dim strconnect As String = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
    txtcnn.Text = strconnect
    txthidetable.Text = My.Settings.Login_Table_Cnn
    txthidedatabase.Text = My.Settings.NoLogin_Schema
    txthidesv.Text = My.Settings.NoLogin_Database
  End Sub
  Private Sub MyForm_HelpButtonClicked(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
 
    hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
    ' Muestra el tema perteneciente a esta propiedad.
 
    Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "6")
  End Sub

  Private Sub table_delete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.BackColor = My.Settings.Frm_Color
    Try
      txthidesv.Visible = False
      txtcnn.Visible = False
      txthidedatabase.Visible = False
      txthidetable.Visible = False
      Me.Size = New System.Drawing.Size(Me.Width, Me.Height)
      ' Settings must be loaded before load_tree, because the tree reads its connection and schema
      ' from these hidden text boxes.
      load_login_settings()
      txtservershow.Text = txthidesv.Text
      txtdbshow.Text = txthidedatabase.Text
      load_tree()
      btnClearSearch.Visible = False
    Catch ex As Exception
      MsgBox("Error loading settings" & vbCrLf & "Cause : " + ex.Message, MsgBoxStyle.Information, "Delete table info")
    End Try
  End Sub

  Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
    Try
      If txttable.Text <> "" Then
        Dim yn As DialogResult = MessageBox.Show("Do you want to delete table '" + txttable.Text + "'?", "Delete table", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If yn = Windows.Forms.DialogResult.Yes Then

          Dim cn As String = txthidesv.Text
          Dim connection As String = txtcnn.Text
          con = New NpgsqlConnection(connection)

          cmd = con.CreateCommand
          Dim sqlquery As String
          ' Both names are wrapped in double quotes with any embedded quotes doubled. For example,
          ' schema public and table my"t give DROP TABLE "public"."my""t".
          sqlquery = "DROP TABLE """ + txthidedatabase.Text.Replace("""", """""") + """.""" + txttable.Text.Replace("""", """""") + """"
          con.Open()
          cmd.CommandText = sqlquery
          cmd.ExecuteNonQuery()
          MsgBox("Table '" + txttable.Text + "' was deleted", MsgBoxStyle.Information, "Delete table info")
          txttable.Clear()
          con.Close()
          ' Reloading drops the deleted table from the tree.
          load_tree()
        End If
      End If
    Catch ex As Exception
      ' If ExecuteNonQuery throws, the Close in the Try block is skipped, so the connection is
      ' closed here.
      If con IsNot Nothing Then con.Close()
      MsgBox("Error droping table" & vbCrLf & _
             "Cause : " + ex.Message, MsgBoxStyle.Information, "Delete table info")
    End Try
  End Sub

  Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
    ' Selecting the root node also copies the schema name into txttable.
    txttable.Text = TreeView1.SelectedNode.Text
  End Sub
#Region " - - -  S E A R C H   T R E E "
  Private Sub txtSearchTree_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchTree.TextChanged
    If txtSearchTree.TextLength > 0 Then
      ' Only the root's descendants are searched, so the root itself is never highlighted.
      If TreeView1.Nodes.Count > 0 Then FindInTreeView(TreeView1.Nodes(0).Nodes, txtSearchTree.Text)
      btnClearSearch.Visible = True
      btnSearchTree.Visible = False

    ElseIf txtSearchTree.TextLength = 0 Then
      btnClearSearch.Visible = False
      btnSearchTree.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' Matching is a case-insensitive prefix test. Each match becomes the selected node, so the last
  ''' match in tree order stays selected, and each selection raises AfterSelect, which fills
  ''' txttable.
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


  Private Sub btnClearSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSearch.Click
    ' Clearing raises TextChanged with a length of zero, which swaps the buttons back but does not
    ' re-run FindInTreeView, so earlier highlighting stays.
    txtSearchTree.Clear()
  End Sub
#End Region

End Class
