Imports Npgsql
Imports System.Security.Cryptography
Imports System.Text
Public Class table_update
    Private adap As NpgsqlDataAdapter
    Private con As NpgsqlConnection
    Private ds As DataSet
    Private cmd As NpgsqlCommand
    ''' <summary>
    ''' Encrypt and Decrypt share these providers. Each call sets Key and Mode again before it
    ''' creates a transform, so the two methods can be called in any order.
    ''' </summary>
    Dim DES As New TripleDESCryptoServiceProvider
    Dim MD5 As New MD5CryptoServiceProvider
    ''' <summary>
    ''' Returns the 16-byte MD5 digest of the ASCII bytes of value. Sixteen bytes is a valid
    ''' TripleDES key size, so Encrypt and Decrypt use the digest directly as the key.
    ''' </summary>
    Public Function MD5Hash(ByVal value As String) As Byte()
        Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
    End Function
    ''' <summary>
    ''' Converts the ASCII bytes of the input into Base64 text under the key derived from Keys. With
    ''' the default PKCS7 padding the output is a whole number of 8-byte blocks: a 10-character
    ''' input becomes 16 bytes, which is 24 Base64 characters.
    ''' </summary>
    Public Function Encrypt(ByVal StringImput As String, ByVal Keys As String) As String
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(StringImput)
        Return Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function

    ''' <summary>
    ''' Reverses Encrypt when given the same Keys. ECB mode uses no IV, so only the key must match.
    ''' Convert.FromBase64String throws on text that is not valid Base64.
    ''' </summary>
    Public Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = Convert.FromBase64String(EncryptedString)
        Return ASCIIEncoding.ASCII.GetString(DES.CreateDecryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function
    ''' <summary>
    ''' The connection string is stored encrypted and is decrypted here with a fixed key string.
    ''' txthidedatabase receives the value that load_tree uses as the schema and that the statements
    ''' use as the qualifier before the table name.
    ''' </summary>
    Private Sub load_login_settings()
        Dim cnnString As String = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
        txtcnn.Text = cnnString
        txthidetable.Text = My.Settings.Login_Table_Cnn
        txthidedatabase.Text = My.Settings.NoLogin_Schema
        txthidesv.Text = My.Settings.NoLogin_Database
    End Sub
    Private Sub MyForm_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help file is expected next to the executable, and it opens at topic id "6".
        hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "6")

    End Sub

    Private Sub Update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color

        ' Each entry is pasted into the SQL text exactly as written. "numeric " with a length of
        ' 10 therefore gives "numeric  (10)", and PostgreSQL ignores the extra space.
        cboDataType.Items.Add("bigint")
        cboDataType.Items.Add("bigserial")
        cboDataType.Items.Add("bit")
        cboDataType.Items.Add("bit varying")
        cboDataType.Items.Add("boolean")
        cboDataType.Items.Add("box")
        cboDataType.Items.Add("bytea")
        cboDataType.Items.Add("character")
        cboDataType.Items.Add("character varying")
        cboDataType.Items.Add("cidr")
        cboDataType.Items.Add("circle")
        cboDataType.Items.Add("date")
        cboDataType.Items.Add("double precision")
        cboDataType.Items.Add("inet")
        cboDataType.Items.Add("integer")
        cboDataType.Items.Add("interval")
        cboDataType.Items.Add("json")
        cboDataType.Items.Add("line")
        cboDataType.Items.Add("lseg")
        cboDataType.Items.Add("macaddr")
        cboDataType.Items.Add("money")
        cboDataType.Items.Add("numeric ")
        cboDataType.Items.Add("path")
        cboDataType.Items.Add("point")
        cboDataType.Items.Add("polygon")
        cboDataType.Items.Add("real")
        cboDataType.Items.Add("smallint")
        cboDataType.Items.Add("smallserial")
        cboDataType.Items.Add("serial")
        cboDataType.Items.Add("text")
        cboDataType.Items.Add("time")
        cboDataType.Items.Add("timestamp")
        cboDataType.Items.Add("tsquery")
        cboDataType.Items.Add("tsvector")
        cboDataType.Items.Add("txid_snapshot")
        cboDataType.Items.Add("uuid")
        cboDataType.Items.Add("xml")

        ' The editing controls stay disabled until a mode is chosen and btnSelect is clicked.
        txtcolumn.Enabled = False
        cboDataType.Enabled = False
        cbNotNull.Enabled = False
        cbPK.Enabled = False
        btnAdd.Enabled = False
        btnAdd1.Enabled = False
        txtlength.Enabled = False

        ' The four grid columns match the four values that Button2_Click adds per row: name, type,
        ' not-null and primary-key flags. They stay hidden until the first row is added.
        dgv1.Columns.Item(0).Visible = False
        dgv1.Columns.Item(1).Visible = False
        dgv1.Columns.Item(2).Visible = False
        dgv1.Columns.Item(3).Visible = False

        ' Any exception from loading settings or filling the tree is swallowed, so a bad
        ' connection string leaves the form open with an empty tree.
        Try
            txthidesv.Visible = False
            txtcnn.Visible = False
            txthidedatabase.Visible = False
            txthidetable.Visible = False
            txthidetable1.Visible = False

            ' The settings must load first, because the display boxes copy from the hidden boxes
            ' and load_tree reads them.
            load_login_settings()
            txtservershow.Text = txthidesv.Text
            txtdbshow.Text = txthidedatabase.Text
            txtcurrenttable.Text = txthidetable.Text
            load_tree()
        Catch SqlEx As Exception
        End Try
    End Sub
    Private Sub Esc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the tree with one root node labelled with txtcurrenttable and one child per column,
    ''' in the order the reader returns them. Table and schema are bound as parameters. An exception
    ''' is swallowed and can leave the tree cleared or only partly filled.
    ''' </summary>
    Private Sub load_tree()
        Try
            con = New NpgsqlConnection(txtcnn.Text)
            Dim query2 As String

            query2 = "SELECT Column_Name FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = @table AND TABLE_SCHEMA = @schema"
            con.Open()
            cmd = New NpgsqlCommand(query2, con)
            cmd.Parameters.AddWithValue("@table", txthidetable.Text)
            cmd.Parameters.AddWithValue("@schema", txthidedatabase.Text)
            Dim reader As NpgsqlDataReader = cmd.ExecuteReader
            TreeView1.ImageList = imglist
            TreeView1.ImageIndex = 6
            TreeView1.SelectedImageIndex = 6

            TreeView1.Nodes.Clear()
            Dim catalog As New TreeNode(txtcurrenttable.Text)
            catalog.ImageIndex = 0
            catalog.SelectedImageIndex = 0
            TreeView1.Nodes.Add(catalog)

            While reader.Read
                ' Each child gets the same key "Tables" and the column name as its text.
                ' TreeView1_AfterSelect copies that text into txtcolumn.
                TreeView1.Nodes(0).Nodes.Add("Tables", CStr(reader(0)))

            End While
            con.Close()
            TreeView1.Nodes(0).ForeColor = Color.Chocolate
            Dim icount As Integer = 0
            For Each objnode As TreeNode In TreeView1.Nodes(0).Nodes()
                objnode.ForeColor = Color.ForestGreen
                objnode.Tag = "Select table"
                icount += 1
            Next

        Catch SqlEx As Exception
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        load_tree()
    End Sub

    ''' <summary>
    ''' Enables the inputs for the chosen mode and clears the grid and result so the new statement
    ''' starts fresh. Remove keeps length and type disabled because dropping a column needs only its
    ''' name.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If rbAdd.Checked = True Then
            txtcolumn.Enabled = True
            txtlength.Enabled = True
            cboDataType.Enabled = True
            cbNotNull.Enabled = True
            cbPK.Enabled = True
            btnAdd.Enabled = True
            txtpreview.Enabled = True
            txtresult.Text = ""
            dgv1.Rows.Clear()

        ElseIf rbRemove.Checked = True Then
            txtcolumn.Enabled = True
            txtlength.Enabled = False
            cboDataType.Enabled = False
            cbNotNull.Enabled = True
            cbPK.Enabled = True
            btnAdd.Enabled = True
            txtpreview.Enabled = True
            txtresult.Text = ""
            dgv1.Rows.Clear()

        ElseIf rbUpdate.Checked = True Then
            txtcolumn.Enabled = True
            txtlength.Enabled = True
            cboDataType.Enabled = True
            cbNotNull.Enabled = True
            cbPK.Enabled = True
            btnAdd.Enabled = True
            txtpreview.Enabled = True
            txtresult.Text = ""
            dgv1.Rows.Clear()


        End If
    End Sub

    ''' <summary>
    ''' Builds the column fragment in txtpreview. In Add mode, column "age", type "integer", no
    ''' length and NOT NULL checked give "age integer NOT NULL". With PK checked the fragment
    ''' becomes just the name, because Button2_Click adds the type itself. btnAdd1 is enabled only
    ''' when a fragment is written.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If rbAdd.Checked = True Then
            ' Add needs a column name plus either a data type or the PK flag.
            If (cboDataType.Text <> "" Or cbPK.Checked) And txtcolumn.Text <> "" Then
                'Add button
                btnAdd1.Enabled = True
                txtpreview.Text = txtcolumn.Text
                txtpreview.Text &= " " & cboDataType.Text & ""

                If txtlength.Text <> "" Then
                    txtpreview.Text &= " " & "(" & txtlength.Text & ")"
                End If
                If cbNotNull.Checked = True Then
                    txtpreview.Text &= " " & "NOT NULL"
                End If
                If cbPK.Checked = True Then
                    txtpreview.Text = txtcolumn.Text
                End If
            End If

        ElseIf rbUpdate.Checked = True Then
            ' In Update mode, "age", "bigint" and NOT NULL give "age TYPE bigint, ALTER COLUMN age
            ' SET NOT NULL". Button2_Click puts this after "ALTER COLUMN ", which makes a
            ' statement with two actions.
            If txtcolumn.Text <> "" Then
                btnAdd1.Enabled = True
                txtpreview.Text = txtcolumn.Text
                txtpreview.Text &= " TYPE" & " " & cboDataType.Text & ""

                If txtlength.Text <> "" Then
                    txtpreview.Text &= " " & "(" & txtlength.Text & ")"
                End If
                If cbNotNull.Checked = True Then
                    txtpreview.Text &= ", ALTER COLUMN " & txtcolumn.Text & " SET NOT NULL"
                End If
                If cbPK.Checked = True Then
                    txtpreview.Text = txtcolumn.Text
                End If
            End If
        ElseIf rbRemove.Checked = True Then
            If txtcolumn.Text <> "" Then
                btnAdd1.Enabled = True
                txtpreview.Text = txtcolumn.Text.ToString
            End If
            ' In Remove mode the fragment is the column name whether or not PK is checked.
            ' Button2_Click decides which statement is built.
            If cbPK.Checked = True Then
                txtpreview.Text = txtcolumn.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the pending change in dgv1 and turns txtpreview into the full statement in
    ''' txtresult. A row is added only while RowCount is 1 or less. btnAdd1 is disabled after each
    ''' add, so another row needs another btnAdd click first.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd1.Click
        dgv1.Columns.Item(0).Visible = True
        dgv1.Columns.Item(1).Visible = True
        dgv1.Columns.Item(2).Visible = True
        dgv1.Columns.Item(3).Visible = True

        If dgv1.RowCount > 1 Then
            MsgBox("You can add only one row per update", MsgBoxStyle.Exclamation, "Update info")
        Else
            With dgv1
                .Rows.Add(txtcolumn.Text, cboDataType.SelectedItem, cbNotNull.Checked, cbPK.Checked)
                .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.ColumnHeader)
            End With
            btnAdd1.Enabled = False

            If rbAdd.Checked = True Then

                If cbPK.Checked = True Then
                    Dim sv As String = txtpreview.Text
                    ' The column type is always BIGSERIAL here, whatever the combo holds. Schema
                    ' "public", table "users" and fragment "id" give "ALTER TABLE public.users ADD
                    ' COLUMN id BIGSERIAL PRIMARY KEY;".
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txtcurrenttable.Text & " ADD COLUMN " & sv.ToString & " BIGSERIAL PRIMARY KEY;" & vbNewLine
                    txtpreview.Clear()

                ElseIf cbNotNull.Checked = True Then
                    Dim sv As String = txtpreview.Text
                    ' txthidetable and txtcurrenttable are filled from the same setting on load.
                    ' PostgreSQL accepts ADD without the word COLUMN, so this gives, for example,
                    ' "ALTER TABLE public.users" then "ADD age integer NOT NULL".
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txthidetable.Text & vbNewLine & "ADD " & sv.ToString
                    txtpreview.Clear()
                Else
                    Dim sv As String = txtpreview.Text
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txtcurrenttable.Text & vbNewLine & "ADD " & sv.ToString
                    txtpreview.Clear()
                End If
            ElseIf rbRemove.Checked = True Then
                'Remove new column from table
                If cbPK.Checked = True Then
                    Dim sv As String = txtpreview.Text
                    ' The constraint name is built as the table name plus "_pkey", which is
                    ' PostgreSQL's default name for an unnamed primary key. The preview text is
                    ' not used in this statement.
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txtcurrenttable.Text & vbNewLine & "DROP CONSTRAINT " & txthidetable.Text & "_pkey"
                    txtpreview.Clear()
                ElseIf cbNotNull.Checked = True Then
                    Dim sv As String = txtpreview.Text
                    ' txtpreview keeps the column name in this branch; it is not cleared.
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txtcurrenttable.Text & vbNewLine & "ALTER COLUMN " & sv.ToString & " DROP NOT NULL"
                Else
                    Dim sv As String = txtpreview.Text
                    ' RESTRICT makes PostgreSQL refuse the drop if other objects depend on the
                    ' column.
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txtcurrenttable.Text & vbNewLine & "DROP COLUMN " & sv.ToString & " RESTRICT"
                    txtpreview.Clear()
                End If
                'End
            ElseIf rbUpdate.Checked = True Then
                'Update new column from table
                If cbPK.Checked = True Then
                    Dim sv As String = txtpreview.Text
                    ' Adds a primary key constraint named after the table, for example users_pkey,
                    ' on the column held in txtpreview.
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txtcurrenttable.Text & vbNewLine & "ADD CONSTRAINT " & txthidetable.Text & "_pkey PRIMARY KEY (" & sv.ToString & ")"
                    txtpreview.Clear()
                ElseIf cbNotNull.Checked = True Then
                    Dim sv As String = txtpreview.Text
                    ' This branch and the next produce the same wrapper. The SET NOT NULL part
                    ' comes from the fragment that btnAdd built.
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txtcurrenttable.Text & vbNewLine & " ALTER COLUMN " & sv.ToString
                    txtpreview.Clear()
                Else
                    Dim sv As String = txtpreview.Text
                    txtresult.Text = "ALTER TABLE " & txthidedatabase.Text & "." & txtcurrenttable.Text & vbNewLine & " ALTER COLUMN " & sv.ToString
                    txtpreview.Clear()
                End If

                'End
            End If

        End If

    End Sub

    ''' <summary>
    ''' Clears every input and disables the editing controls. The mode radio buttons and the tree
    ''' are left as they are. btnExecute also runs this after a successful statement.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscard.Click
        txtcolumn.Clear()
        cboDataType.Text = ""
        dgv1.Rows.Clear()
        txtresult.Text = ""
        txtlength.Text = ""
        txtpreview.Text = ""
        txtpreview.Enabled = False
        txtlength.Text = ""
        txtlength.Enabled = False
        txtcolumn.Enabled = False
        cboDataType.Enabled = False
        cbNotNull.Enabled = False
        cbPK.Enabled = False
        btnAdd1.Enabled = False
        btnAdd.Enabled = False
    End Sub

    ''' <summary>
    ''' In Remove and Update modes, clicking a node fills in the column name. Selecting the root
    ''' node copies the table name instead.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If rbRemove.Checked = True Or rbUpdate.Checked = True Then
            txtcolumn.Text = TreeView1.SelectedNode.Text
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on the button being unchecked and on the one being checked, so a mode
    ''' switch runs two of these identical resets. cbPK keeps its checked state.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAdd.CheckedChanged
        txtcolumn.Enabled = False
        cboDataType.Enabled = False
        cbNotNull.Enabled = False
        cbPK.Enabled = False
        btnAdd.Enabled = False
        btnAdd1.Enabled = False
        txtlength.Enabled = False
        txtcolumn.Text = ""
        cboDataType.Text = ""
        txtlength.Text = ""
        cbNotNull.Checked = False
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRemove.CheckedChanged
        txtcolumn.Enabled = False
        cboDataType.Enabled = False
        cbNotNull.Enabled = False
        cbPK.Enabled = False
        btnAdd.Enabled = False
        btnAdd1.Enabled = False
        txtlength.Enabled = False
        txtcolumn.Text = ""
        txtlength.Text = ""
        cboDataType.Text = ""
        cbNotNull.Checked = False
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUpdate.CheckedChanged
        txtcolumn.Enabled = False
        cboDataType.Enabled = False
        cbNotNull.Enabled = False
        cbPK.Enabled = False
        btnAdd.Enabled = False
        btnAdd1.Enabled = False
        txtlength.Enabled = False
        txtcolumn.Text = ""
        txtlength.Text = ""
        cboDataType.Text = ""
        cbNotNull.Checked = False
    End Sub

    ''' <summary>
    ''' Runs txtresult as one command through the adapter. Fill is used only to send the statement,
    ''' and an ALTER returns no rows, so ds stays empty.
    ''' </summary>
    Private Sub btnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecute.Click
        Try
            Dim sv As String = txthidesv.Text
            Dim strCnn As String = txtcnn.Text
            con = New NpgsqlConnection(strCnn)

            Dim s As String = txtresult.Text
            Dim n As String

            ' Split uses only the first character of NewLine, which is CR on Windows. Then "A" CR
            ' LF "B" becomes "A" and LF "B", and Join turns them into "A" CR LF LF "B". PostgreSQL
            ' treats the extra line break as whitespace.
            Dim si As String() = s.Split(CChar(Environment.NewLine))
            n = Join(si, System.Environment.NewLine)

            con.Open()
            adap = New NpgsqlDataAdapter(n, con)
            ds = New DataSet
            adap.Fill(ds)
            con.Close()

            ' The message reads txtcolumn before btnDiscard clears it, so these two steps must
            ' stay in this order.
            MsgBox("Column '" & txtcolumn.Text & "' was updated", MsgBoxStyle.Information, "New table info")
            btnDiscard.PerformClick()
            load_tree()
        Catch SqlEx As Exception
            ' On failure txtresult and the inputs are left in place, so the statement can be
            ' edited and run again.
            MsgBox("Error executing SQL statement" & vbNewLine & "Cause : " & SqlEx.Message, MsgBoxStyle.Exclamation, "Execute info")
        End Try

    End Sub


    ''' <summary>
    ''' Checking PK clears and disables type, length and NOT NULL, because a primary key is added as
    ''' BIGSERIAL. Unchecking it enables them again.
    ''' </summary>
    Private Sub cbPK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPK.CheckedChanged
        If (cbPK.Checked = True) Then
            txtlength.Enabled = False
            txtlength.Text = ""
            cboDataType.Enabled = False
            cboDataType.Text = ""
            cbNotNull.Checked = False
            cbNotNull.Enabled = False
        ElseIf cbPK.Checked = False Then
            txtlength.Enabled = True
            cboDataType.Enabled = True
            cbNotNull.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' In Remove mode, checking NOT NULL enables the type combo. Unchecking it leaves the combo
    ''' enabled.
    ''' </summary>
    Private Sub cbNotNull_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNotNull.CheckedChanged
        If rbRemove.Checked = True AndAlso cbNotNull.Checked = True Then
            cboDataType.Enabled = True
        End If
    End Sub
End Class
