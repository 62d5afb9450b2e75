Imports Npgsql
Public Class frmPrimaryKey

    ''' <summary>
    ''' Wraps a name in double quotes and doubles any quote inside it, so names with capitals,
    ''' spaces or quotes reach PostgreSQL as written. For example, my"col becomes "my""col".
    ''' </summary>
    Private Function quote_identifier(ByVal name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' Fills the combo with the current table's columns in table order. Any failure is swallowed
    ''' and leaves the combo empty.
    ''' </summary>
    Private Sub frmPrimaryKey_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        Try
            Using cnn As New NpgsqlConnection(frmSelectionPanel.txthidecnn.Text)
                ' Schema and table go in as parameters here because they are compared as values.
                ' In the ALTER TABLE below they are identifiers, so they must be quoted instead.
                Dim cmd As New NpgsqlCommand("SELECT column_name FROM information_schema.columns WHERE table_schema = @schema AND table_name = @table ORDER BY ordinal_position", cnn)
                cmd.Parameters.AddWithValue("@schema", My.Settings.NoLogin_Schema)
                cmd.Parameters.AddWithValue("@table", frmSelectionPanel.txthidetable.Text)
                cnn.Open()
                Dim reader As NpgsqlDataReader = cmd.ExecuteReader
                While reader.Read
                    cboColumns.Items.Add(reader(0))
                End While
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one ALTER TABLE statement. It either adds a new BIGSERIAL column that becomes the
    ''' key, or puts the key on the existing column picked in the combo.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' For example, schema public, table orders and column id give ALTER TABLE
        ' "public"."orders" ADD PRIMARY KEY ("id").
        Dim sql As String = "ALTER TABLE " & quote_identifier(My.Settings.NoLogin_Schema) & "." & quote_identifier(frmSelectionPanel.txthidetable.Text)
        If rbNewColumn.Checked Then
            sql &= " ADD COLUMN " & quote_identifier(txtColumnName.Text) & " BIGSERIAL PRIMARY KEY"
        Else
            sql &= " ADD PRIMARY KEY (" & quote_identifier(cboColumns.Text) & ")"
        End If
        Try
            Using cnn As New NpgsqlConnection(frmSelectionPanel.txthidecnn.Text)
                cnn.Open()
                Dim cmd As New NpgsqlCommand(sql, cnn)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox("The primary key could not be added" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Primary key info")
            ' On failure the dialog stays open, so another column or name can be tried.
            Exit Sub
        End Try
        Me.Close()
        ' The grid does not know the new key until the table is read again.
        If MessageBox.Show("The primary key was added." & vbCrLf & "Reload the table now? Changes not saved yet will be lost.", "Primary key info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The changes are dropped first, as the question says, so the reload does not offer to save
            ' rows that lack the new key.
            DirectCast(DirectCast(frmSelectionPanel.FndRep.DataSource, BindingSource).List, DataView).Table.RejectChanges()
            frmSelectionPanel.btnR.PerformClick()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmMy_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
