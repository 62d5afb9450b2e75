Imports Npgsql
Public Class table_new
    Private con As NpgsqlConnection
    Private cmd As NpgsqlCommand
    ' The saved connection is decrypted by the main window's Decrypt (frmSelectionPanel.InitialFill.vb).
    Private Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
        Return frmSelectionPanel.Decrypt(EncryptedString, Keys)
    End Function
    Private Sub load_login_settings()
        ' The decrypted connection string goes into the hidden txtcnn, which btnCreate_Click
        ' opens. The saved schema name goes into the hidden txthidedatabase, which the preview
        ' uses as the schema of the new table.
        txtcnn.Text = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
        txthidedatabase.Text = My.Settings.NoLogin_Schema
    End Sub
    Private Function quote_identifier(ByVal name As String) As String
        ' Wraps a name in double quotes and doubles any quote inside it. For example, my"tab
        ' becomes "my""tab", so PostgreSQL keeps the name's case and spaces.
        Return """" & name.Replace("""", """""") & """"
    End Function

    Private Sub table_new_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        colType.Items.AddRange(New String() {"bigint", "bigserial", "bit", "bit varying", "boolean", "box", "bytea", "character", "character varying", "cidr", "circle", "date", "double precision", "inet", "integer", "interval", "json", "line", "lseg", "macaddr", "money", "numeric", "path", "point", "polygon", "real", "smallint", "smallserial", "serial", "text", "time", "timestamp", "tsquery", "tsvector", "txid_snapshot", "uuid", "xml"})
        ' Each grid row defines one column of the new table. Rows added here start empty and are
        ' skipped by the preview until they are given a name.
        dgvColumns.RowCount = CInt(nudColumns.Value)
        txtcnn.Visible = False
        txthidedatabase.Visible = False
        ' If the settings cannot be read or decrypted, the error is swallowed and the boxes stay
        ' empty. The failure then shows only later, when Create tries to open the connection.
        Try
            load_login_settings()
            txtdbshow.Text = txthidedatabase.Text
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Esc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub nudColumns_ValueChanged(sender As Object, e As EventArgs) Handles nudColumns.ValueChanged
        dgvColumns.RowCount = CInt(nudColumns.Value)
    End Sub

    ' CREATE TABLE "schema"."table" ("col" type(length) NOT NULL, ..., PRIMARY KEY ("col", ...))
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        ' Commits the cell that is still being edited; otherwise its last typed value would be
        ' missing from the SQL.
        dgvColumns.EndEdit()
        Dim cols As New List(Of String)
        Dim keys As New List(Of String)
        For Each r As DataGridViewRow In dgvColumns.Rows
            If CStr(r.Cells(0).Value) <> "" Then
                Dim c As String = quote_identifier(CStr(r.Cells(0).Value)) & " " & CStr(r.Cells(1).Value)
                ' The type from the combo column and the length cell are inserted unquoted. For
                ' example, character varying with 20 gives character varying(20).
                If CStr(r.Cells(2).Value) <> "" Then c &= "(" & CStr(r.Cells(2).Value) & ")"
                If CBool(r.Cells(3).Value) Then c &= " NOT NULL"
                ' A checkbox cell that was never touched holds Nothing, which CBool turns into
                ' False.
                If CBool(r.Cells(4).Value) Then keys.Add(quote_identifier(CStr(r.Cells(0).Value)))
                cols.Add(c)
            End If
        Next
        If keys.Count > 0 Then cols.Add("PRIMARY KEY (" & String.Join(", ", keys) & ")")
        ' For example, schema public, table t and one row (id, integer, key ticked) give CREATE
        ' TABLE "public"."t" ( "id" integer, PRIMARY KEY ("id") ) spread over four lines.
        txtpreview.Text = "CREATE TABLE " & quote_identifier(txthidedatabase.Text) & "." & quote_identifier(txtTableName.Text) & " (" & vbNewLine & "  " & String.Join("," & vbNewLine & "  ", cols) & vbNewLine & ")"
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        Try
            ' Rebuilds the preview first, so the statement that runs is the one built from the
            ' grid as it is now.
            btnPreview_Click(sender, e)
            con = New NpgsqlConnection(txtcnn.Text)
            cmd = New NpgsqlCommand(txtpreview.Text, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Table '" & txtTableName.Text & "' was created", MsgBoxStyle.Information, "New table info")
        Catch SqlEx As Exception
            MsgBox("Error executing SQL statement" & vbNewLine & "Cause : " & SqlEx.Message, MsgBoxStyle.Exclamation, "Execute info")
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
