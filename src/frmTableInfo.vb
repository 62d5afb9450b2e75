Imports Npgsql
Imports System.Security.Cryptography
Imports System.Text
Public Class frmTableInfo
    ''' <summary>
    ''' A new connection is made on each load and disposed in that load's Finally block.
    ''' </summary>
    Dim con As NpgsqlConnection
    Dim adap As NpgsqlDataAdapter
#Region "Function Encrypt"
#Region " MyDeclaration "
    ''' <summary>
    ''' Encrypt and Decrypt share these two instances and set Key and Mode on every call, so the
    ''' result does not depend on the order of earlier calls.
    ''' </summary>
    Dim DES As New TripleDESCryptoServiceProvider 'khai báo đối tượng mã hóa TripleDes
    Dim MD5 As New MD5CryptoServiceProvider         ' khai báo đối tượng băm MD5
#End Region

#Region "Băm và mã hóa "

    ''' <summary>
    ''' MD5 yields 16 bytes, which TripleDES takes as a 128-bit key. UTF8Encoding.ASCII is
    ''' Encoding.ASCII, so any non-ASCII character is hashed as '?'.
    ''' </summary>
    Function MD5Hash(ByVal value As String) As Byte() ' hàm mã hóa băm
        Return MD5.ComputeHash(UTF8Encoding.ASCII.GetBytes(value))
    End Function

    ''' <summary>
    ''' The default PKCS7 padding fills the input to whole 8-byte blocks. For example, 5 ASCII
    ''' characters become 8 bytes of ciphertext, which Base64 turns into 12 characters.
    ''' </summary>
    Function Encrypt(ByVal StringImput As String, ByVal Keys As String) As String ' hàm mã hóa TrippleDes
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Hang() As Byte = UTF8Encoding.ASCII.GetBytes(StringImput)
        Return Convert.ToBase64String(DES.CreateEncryptor.TransformFinalBlock(Hang, 0, Hang.Length))
    End Function

    ''' <summary>
    ''' The key string must match the one used to encrypt. Text that is not Base64 throws
    ''' FormatException, and a wrong key usually fails the padding check with
    ''' CryptographicException.
    ''' </summary>
    Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String ' hàm giải mã TrippleDes
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buff() As Byte = Convert.FromBase64String(EncryptedString)
        Return UTF8Encoding.ASCII.GetString(DES.CreateDecryptor.TransformFinalBlock(Buff, 0, Buff.Length))
    End Function
#End Region
#End Region
    Private Sub Me_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frmTableInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txthidetable.Visible = False
        txthidecnn.Visible = False
        txthidetable.Text = My.Settings.str_tableName_ColInfo
        ' This runs before the Try, so a decryption failure is not caught by this handler.
        Dim EncryptedString As String = Decrypt(My.Settings.str_TableName_Cnn, "YOUR_ENCRYPTION_KEY")
        txthidecnn.Text = EncryptedString
        Me.Text = "Columns of table '" & txthidetable.Text & "'"
        Try
            con = New NpgsqlConnection(txthidecnn.Text)
            ' Table name and schema are sent as parameters rather than joined into the SQL text. A
            ' table with no match fills an empty grid without an error.
            Dim sqlstr As String = "Select  COLUMN_NAME AS NAME, DATA_TYPE AS DATA_TYPE, COLUMN_DEFAULT AS DEFAULT_VALUE, IS_NULLABLE AS NULLABLE, IS_UPDATABLE AS UPDATABLE from INFORMATION_SCHEMA.COLUMNS Where TABLE_NAME= @tablename AND TABLE_SCHEMA = @schema"
            con.Open()
            Dim dts As New DataSet
            adap = New NpgsqlDataAdapter(sqlstr, con)
            adap.SelectCommand.Parameters.AddWithValue("@tablename", txthidetable.Text)
            adap.SelectCommand.Parameters.AddWithValue("@schema", My.Settings.NoLogin_Schema)
            adap.Fill(dts, "CustomTable")
            Dim dt As New DataTable
            dt = dts.Tables(0)
            dgv1.DataSource = dt
            setrownumber(dgv1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Fill has already copied the rows into the DataTable, so the grid keeps its data
            ' after the connection is disposed.
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Styles the grid from user settings and writes a 1-based number into each row header. For
    ''' example, the row at index 0 shows "1".
    ''' </summary>
    Private Sub setrownumber(ByVal dgv As DataGridView)

        Dim style As New DataGridViewCellStyle()
        style.BackColor = Color.Gainsboro
        style.Font = New Drawing.Font("Verdana", 9, FontStyle.Bold)
        With dgv

            .ColumnHeadersDefaultCellStyle = style ''cai nay nay the dong header bang style

            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells) 'autofit cot
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells ''autofit dong
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .GridColor = Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = Color.WhiteSmoke
            'Set font cua header
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            ' The grid holds the style object assigned above, so these lines override its
            ' Gainsboro back color. Headers end up white on black in bold Verdana 9.
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            'set mau rowheader
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            .RowHeadersWidth = 70
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .ShowRowErrors = True
            'cho phep thay doi thu tu cot trong datagridview
            .AllowUserToOrderColumns = True
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            'Update change font,fontcolor and fontstyle
            Dim i As Single = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            ' A zoom setting that is not a number makes Convert.ToSingle throw. Load's Try catches
            ' that and shows the message.
            .DefaultCellStyle.Font = New Font(My.Settings.Font_User, i, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With

        Dim row As DataGridViewRow
        For Each row In dgv.Rows
            row.HeaderCell.Value = (row.Index + 1).ToString()
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString()
        Next
        frmSelectionPanel.FitRows(dgv)

    End Sub
End Class
