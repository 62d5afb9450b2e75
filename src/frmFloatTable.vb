' Shows one PostgreSQL table in four grids: its rows, its columns, its constraints and its grants.
' On load, the form copies the connection string from frmSelectionPanel and the table name from
' settings into hidden text boxes, which every loader reads. two_clicks then runs the loaders in a
' fixed order. Each loader puts a new connection in the shared con field, refills the shared ds,
' binds the first result table to its grid and styles that grid through setrownumber_ro. The data
' tab also adds per-column auto-filter headers, drives the navigator bn1, and renumbers its rows
' whenever its binding completes.
Imports Npgsql

Public Class frmFloatTable
    ''' <summary>
    ''' Every loader replaces this field, so after two_clicks it holds the data tab's connection,
    ''' which two_clicks closes in its Finally.
    ''' </summary>
    Dim con As NpgsqlConnection
    Dim adap As NpgsqlDataAdapter
    ''' <summary>
    ''' Each loader replaces this DataSet, so filter can only read it right after Load_data_tab has
    ''' filled the "ReadOnly" table.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable


#Region "Handle Escape Key"

    ''' <summary>
    ''' Lets Escape close the form the same way the close button does.
    ''' </summary>
    Private Sub Esc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

#End Region

#Region "Set Number Rows on dgv"

    ''' <summary>
    ''' Styles a grid from user settings and writes 1-based row numbers into the row headers. For
    ''' example, the row at Index 2 shows "3".
    ''' </summary>
    Private Sub setrownumber_ro(ByVal dgv As DataGridView)
        With dgv.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            'asignando fuente en negrita
            .Font = New Font(dgv.Font, FontStyle.Bold)
        End With
        With dgv
            'ajustando columna al largo del texto contenido
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            'Ajustando filas 
            .AutoSizeRowsMode = Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
            'dando un nuevo alto a las filas de cabecera
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Raised
            'Color de la cuadricula de la grilla
            .GridColor = Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = Color.WhiteSmoke

            'cabecera
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            .RowHeadersWidth = 70
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .ShowRowErrors = True
            'PErmitir que el usuario reordene las columnas
            .AllowUserToOrderColumns = True
            'Cambiar color de fondo cuando se seleccione la celda
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            ' The zoom setting is stored as text, and a non-numeric value makes this throw into
            ' the caller's Try.
            Dim Str_FontSize_User As Single = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New Font(My.Settings.Font_User, Str_FontSize_User, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With
        ' The numbers follow the current row order, so they must be rewritten after each rebind;
        ' the DataBindingComplete handler does that for dgv1.
        For Each Row As DataGridViewRow In dgv.Rows
            Row.HeaderCell.Value = (Row.Index + 1).ToString()
            Row.HeaderCell.ToolTipText = (Row.Index + 1).ToString
            Row.MinimumHeight = 20
        Next Row
        frmSelectionPanel.FitRows(dgv, 30)
    End Sub

#End Region

#Region "Load Form"

    Private Sub frmFloatTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        ' The hidden boxes only carry the connection string and table name that every loader
        ' reads.
        txthidecnn.Visible = False
        txthidetable.Visible = False
        ' frmSelectionPanel's default instance must already hold the connection string, because
        ' all tabs load from it right after this.
        txthidecnn.Text = frmSelectionPanel.txthidecnn.Text
        txthidetable.Text = My.Settings.Login_Table_Cnn
        ' All four tabs are filled once, here; nothing reloads them later.
        two_clicks()
    End Sub

#End Region

#Region "Load Column Tab"

    ''' <summary>
    ''' Reads one row per column of the table from information_schema. The table name and schema are
    ''' passed as parameters, not joined into the text.
    ''' </summary>
    Private Sub Load_Column_tab()
        Try
            con = New NpgsqlConnection(txthidecnn.Text)
            ' The filter matches on table name and the configured schema.
            Dim Query As String = "Select " _
            & " COLUMN_NAME AS NAME," _
            & " DATA_TYPE AS DATA_TYPE," _
            & " COLUMN_DEFAULT AS DEFAULT_VALUE," _
            & " CHARACTER_MAXIMUM_LENGTH AS MAX_LENGTH," _
            & " UDT_NAME AS UDT," _
            & " ORDINAL_POSITION AS POSITION," _
            & " IS_NULLABLE AS NULLABLE," _
            & " IS_UPDATABLE AS UPDATABLE" _
            & " from INFORMATION_SCHEMA.COLUMNS " _
            & " Where TABLE_NAME = @table" _
            & " AND TABLE_SCHEMA = @schema"
            con.Open()
            ds = New DataSet
            adap = New NpgsqlDataAdapter(Query, con)
            ' Npgsql matches these values to the @table and @schema placeholders by name.
            adap.SelectCommand.Parameters.AddWithValue("@table", txthidetable.Text)
            adap.SelectCommand.Parameters.AddWithValue("@schema", My.Settings.NoLogin_Schema)
            adap.Fill(ds)
            Dim dt1 As DataTable = New DataTable("CustomColumn")
            dt1.Locale = System.Globalization.CultureInfo.InvariantCulture
            ' The grid is bound to the table the adapter filled.
            dt1 = ds.Tables(0)
            dgv2.DataSource = dt1
            setrownumber_ro(dgv2)
        Catch ex As Exception
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

#End Region

#Region "Load Privilges Tab"

    ''' <summary>
    ''' Reads one row per privilege granted on the table. For example, two roles that each hold
    ''' SELECT and INSERT give four rows.
    ''' </summary>
    Private Sub load_privileges_tab()
        Try
            con = New NpgsqlConnection(txthidecnn.Text)
            Dim Query As String = "SELECT" _
           & " GRANTOR AS GRANTOR," _
           & " GRANTEE AS GRANTEE," _
           & " TABLE_CATALOG AS DATABASE," _
           & " TABLE_NAME AS TABLE," _
           & " PRIVILEGE_TYPE  AS TYPE," _
           & " IS_GRANTABLE AS GRANTABLE," _
           & " with_hierarchy as HIERARCHY" _
           & " FROM information_schema.role_table_grants" _
           & " WHERE Table_Name = @table AND Table_Schema = @schema"
            con.Open()
            ds = New DataSet
            adap = New NpgsqlDataAdapter(Query, con)
            adap.SelectCommand.Parameters.AddWithValue("@table", txthidetable.Text)
            adap.SelectCommand.Parameters.AddWithValue("@schema", My.Settings.NoLogin_Schema)
            adap.Fill(ds)
            Dim dt1 As DataTable = New DataTable("CustomPrivileges")
            dt1.Locale = System.Globalization.CultureInfo.InvariantCulture
            dt1 = ds.Tables(0)
            dgv4.DataSource = dt1
            setrownumber_ro(dgv4)
        Catch ex As Exception
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

#End Region

#Region "Load Contraints Tab"

    ''' <summary>
    ''' Reads one row per constraint on the table, with types such as PRIMARY KEY, FOREIGN KEY,
    ''' UNIQUE or CHECK.
    ''' </summary>
    Private Sub load_contraints_tab()
        Try
            con = New NpgsqlConnection(txthidecnn.Text)
            Dim Query As String = "SELECT" _
        & " TABLE_CATALOG AS DATABASE," _
        & " TABLE_NAME AS TABLE," _
        & " CONSTRAINT_NAME AS NAME," _
        & " CONSTRAINT_TYPE AS TYPE," _
        & " IS_DEFERRABLE AS DEFERRABLE" _
        & " FROM information_schema.table_constraints" _
        & " Where TABLE_NAME = @table AND TABLE_SCHEMA = @schema"
            con.Open()
            ds = New DataSet
            adap = New NpgsqlDataAdapter(Query, con)
            adap.SelectCommand.Parameters.AddWithValue("@table", txthidetable.Text)
            adap.SelectCommand.Parameters.AddWithValue("@schema", My.Settings.NoLogin_Schema)
            adap.Fill(ds)
            Dim dt1 As DataTable = New DataTable("CustomContraints")
            dt1.Locale = System.Globalization.CultureInfo.InvariantCulture
            dt1 = ds.Tables(0)
            dgv3.DataSource = dt1
            setrownumber_ro(dgv3)
        Catch ex As Exception

        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

#End Region

#Region "Load Data Tab"

    ''' <summary>
    ''' This loader has no Try of its own, so its exceptions reach two_clicks and show in its
    ''' message box. The connection it opens stays in con until two_clicks' Finally closes it.
    ''' </summary>
    Private Sub Load_data_tab()
        con = New NpgsqlConnection(txthidecnn.Text)
        ' The schema is joined without quotes, so PostgreSQL folds it to lower case; the table name is quoted so its case is kept.
        Dim Query As String = "Select * from " & My.Settings.NoLogin_Schema & ".""" & txthidetable.Text.Replace("""", """""") & """"
        adap = New NpgsqlDataAdapter(Query, con)
        ds = New DataSet
        con.Open()
        ' The table is named "ReadOnly" because filter binds to it by that name.
        adap.Fill(ds, "ReadOnly")
        dt = New DataTable
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        dgv1.DataSource = dt
        Dim bs As New BindingSource
        bs.DataSource = dt
        bn1.BindingSource = bs
        ' filter then rebinds dgv1 and bn1 to a new BindingSource over the same table, and that
        ' later binding is the one that stays.
        dgv1.DataSource = bs
        filter()
        setrownumber_ro(dgv1)
    End Sub

#End Region

#Region "dgv.DataBindingComplete"

    ''' <summary>
    ''' Restyles and renumbers dgv1 after each rebinding, such as when an auto-filter changes which
    ''' rows are shown, so the header numbers follow the visible rows.
    ''' </summary>
    Private Sub dgv_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs)
        Try
            Dim hasFilter As String =
            DataGridViewAutoFilterColumnHeaderCell.GetFilterStatus(dgv1)

            If String.IsNullOrEmpty(hasFilter) Then
                setrownumber_ro(dgv1)
            Else
                setrownumber_ro(dgv1)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Filter"

    ''' <summary>
    ''' Binds dgv1 to the "ReadOnly" table and wraps each column header in an auto-filter header, so
    ''' the user can filter the grid column by column.
    ''' </summary>
    Private Sub filter()

        '--------------------Binding-------------------
        Dim binding As New BindingSource(ds, "ReadOnly")
        ' Stores the loaded table in user settings so it can be reloaded later without a query.
        My.Settings.DataTable_value = ds.Tables(0) 'Save Cache to reload after select
        '-----------------------------------------------
        With dgv1
            .DataSource = binding
        End With

        If dgv1.DataSource Is Nothing Then Return

        For Each column As DataGridViewColumn In dgv1.Columns
            ' Building the filter header from the existing header cell carries over that cell's
            ' settings.
            column.HeaderCell = New DataGridViewAutoFilterColumnHeaderCell(column.HeaderCell)
        Next

        dgv1.AutoResizeColumns()
        setrownumber_ro(dgv1)
        bn1.BindingSource = binding
        ' filter runs once per form load, so a single handler is attached.
        AddHandler dgv1.DataBindingComplete, AddressOf dgv_DataBindingComplete
    End Sub

#End Region

#Region "Load All Tabs"

    ''' <summary>
    ''' The first three loaders catch their own exceptions, so this message box can only report
    ''' failures from Load_data_tab.
    ''' </summary>
    Private Sub two_clicks()
        Try
            load_privileges_tab()
            load_contraints_tab()
            Load_Column_tab()
            Load_data_tab()
        Catch ex As Exception
            MsgBox("Error loading table : " & ex.Message)
        Finally
            ' Closes the connection Load_data_tab left open, since it was the last one stored in
            ' con.
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

#End Region

End Class
