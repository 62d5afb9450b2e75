' Helpers that run one SQL text against a MySQL server and put the result into a WinForms control:
' a combo box, a grid with its navigator, a tree view, or a returned DataTable. Each call opens
' its own connection and closes it in a Finally block, so calls share no connection or reader
' state. Callers pass either a full connection string or a server name, with or without
' credentials. Results are appended to what the control already holds, so the controls are never
' cleared first.
Imports MySql.Data.MySqlClient

Module MYSQLCNN



    ''' <summary>
    ''' Reads the first column of every returned row into cbo.Items. It returns True when the query
    ''' yields at least one row and False on an empty result, in which case the combo box is left
    ''' unchanged. Repeated calls add the same items again.
    ''' </summary>
    Public Function cnn_ini(ByVal sv As String, ByVal st As String, ByVal cbo As ComboBox) As Boolean

        Dim cnn As New MySqlConnection
        Dim cmd As MySqlCommand
        Dim dr As MySqlDataReader

        cnn.ConnectionString = "Server= " & sv & "; IntegratedSecurity=yes; Uid=auth_windows"
        cnn.Open()
        Try
            cmd = New MySqlCommand(st, cnn)
            dr = cmd.ExecuteReader

            If dr.HasRows Then

                While dr.Read
                    ' dr(0) adds the raw column object, so the combo box shows that object's
                    ' ToString text.
                    cbo.Items.Add(dr(0))

                End While

                Return True
            Else
                Return False
            End If
        Finally
            If dr IsNot Nothing Then dr.Close()
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same flow as cnn_ini, but it logs in with the given user and password instead of integrated
    ''' security. Both values are placed into the connection string exactly as passed.
    ''' </summary>
    Public Function cnn_ini_sql(ByVal sv As String, ByVal st As String, ByVal user As String, ByVal pw As String, ByVal cbo As ComboBox) As Boolean

        Dim cnn As New MySqlConnection
        Dim cmd As MySqlCommand
        Dim dr As MySqlDataReader

        cnn.ConnectionString = "Server= " & sv & "; UiD= " & user & "; Pwd= " & pw & "; IntegratedSecurity=no"
        cnn.Open()
        Try
            cmd = New MySqlCommand(st, cnn)
            dr = cmd.ExecuteReader

            If dr.HasRows Then

                While dr.Read
                    ' Unlike cnn_ini, this reads the first column as a string before adding it.
                    cbo.Items.Add(dr.GetString(0))
                End While

                dr.Close()

                Return True
            Else
                Return False
            End If
        Finally
            If dr IsNot Nothing Then dr.Close()
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Fills a DataSet under the table name "Customtable" and returns its first table.
    ''' </summary>
    Public Function sql_dt(ByVal cnnSt As String, ByVal st As String) As DataTable

        Dim cnn As New MySqlConnection(cnnSt)
        Dim da As MySqlDataAdapter

        cnn.Open()
        Try
            da = New MySqlDataAdapter(st, cnn)
            Dim ds As New DataSet
            da.Fill(ds, "Customtable")
            Dim dt As New DataTable
            dt = ds.Tables(0)
            ' The invariant culture makes sorting, filtering and string comparison on this table
            ' independent of the user's regional settings.
            dt.Locale() = Globalization.CultureInfo.InvariantCulture()
            Return (dt)
        Finally
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Binds the grid and the navigator to one BindingSource, so the navigator buttons move the
    ''' grid's current row. It returns the same grid it was given.
    ''' </summary>
    Public Function sql_dgv(ByVal cnnSt As String, ByVal st As String, ByVal dgv As DataGridView, ByVal bn As BindingNavigator) As DataGridView

        Dim cnn As New MySqlConnection(cnnSt)
        Dim da As MySqlDataAdapter

        cnn.Open()
        Try
            da = New MySqlDataAdapter(st, cnn)
            Dim ds As New DataSet
            da.Fill(ds, "Customtable")
            Dim dt As New DataTable
            dt = ds.Tables(0)
            dt.Locale() = Globalization.CultureInfo.InvariantCulture()
            dgv.DataSource = dt
            Dim bds As New BindingSource
            bds.DataSource = dt
            bn.BindingSource = bds
            ' This replaces the direct table binding set above, so the grid and the navigator
            ' share one position.
            dgv.DataSource = bds
            Return (dgv)
        Finally
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Adds the first column of each row under the first child of the first root node. The tree
    ''' must already have that root and child, or Nodes(0) throws. Existing nodes are kept.
    ''' </summary>
    Function sql_datareader_tree(ByVal cnnSt As String, ByVal st As String, ByVal tree As TreeView) As TreeView

        Dim cnn As New MySqlConnection(cnnSt)
        Dim da As MySqlDataAdapter
        cnn.Open()
        Try
            da = New MySqlDataAdapter(st, cnn)
            Dim ds As New DataSet
            da.Fill(ds, "Customtable")
            Dim dt As New DataTable
            dt = ds.Tables(0)
            For Each c As DataRow In dt.Rows

                tree.Nodes(0).Nodes(0).Nodes.Add(c.Item(0))
            Next
            Return (tree)
        Finally
            cnn.Close()
        End Try

    End Function

    Public Function sql_ds() As Boolean

        Dim ds As New DataSet()
        Dim da As New MySqlDataAdapter()
        Dim cb As New MySqlCommandBuilder(da)
        Dim dsEdit As DataSet
        dsEdit = ds.GetChanges()
        da.Update(dsEdit, "Customtable")
        If (Not (ds Is Nothing)) Then

            ds.AcceptChanges()
        End If
        Return (True)

    End Function

    ''' <summary>
    ''' The query's first row must have the columns ServerName, Version, Edition and LoggedUser.
    ''' Their values are copied into the ByRef strings, and the whole table is returned. An empty
    ''' result makes Rows(0) throw.
    ''' </summary>
    Public Function sql_server_settings(ByVal cnnSt As String, ByVal st As String, ByRef txtsv As String, ByRef txtversion As String, ByRef txtuser As String, ByRef txtedition As String) As DataTable

        Dim cnn As New MySqlConnection(cnnSt)
        Dim da As MySqlDataAdapter

        cnn.Open()
        Try
            da = New MySqlDataAdapter(st, cnn)
            Dim ds As New DataSet
            da.Fill(ds)
            Dim dt As New DataTable
            dt = ds.Tables(0)
            dt.Locale() = Globalization.CultureInfo.InvariantCulture()
            txtsv = ds.Tables(0).Rows(0).Item("ServerName")
            txtversion = ds.Tables(0).Rows(0).Item("Version")
            txtedition = ds.Tables(0).Rows(0).Item("Edition")
            txtuser = ds.Tables(0).Rows(0).Item("LoggedUser")
            Return (dt)
        Finally
            cnn.Close()
        End Try

    End Function


End Module
