' Runs SQL text against SQL Server through ADO.NET and pushes the results into WinForms controls
' (ComboBox, DataGridView with BindingNavigator, Chart, TreeView), or returns them as a DataTable
' or DataSet. The class SQL and the module SQLCNN carry the same set of functions: class members
' need an instance, while module members are called directly. Every function is stateless. It
' opens its own SqlConnection from a full connection string, or from one it builds out of a server
' name, runs a single statement, and closes the connection before returning. Nothing is shared
' between calls, so they can be made in any order.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Public Class SQL
    ''' <summary>
    ''' Builds a Windows-authentication connection string from the server name sv, runs st, and adds
    ''' the first column of every row to cbo.Items. It returns True when at least one row came back
    ''' and False for an empty result. Existing items are not cleared, so repeated calls append to
    ''' the list.
    ''' </summary>
    Function cnn_ini(ByVal sv As String, ByVal st As String, ByVal cbo As ComboBox) As Boolean
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim result As Boolean
        Dim dataread As SqlDataReader
        cn = New SqlConnection
        ' sv is concatenated as given, so sv = "HOST\INST" yields "Data source= HOST\INST;
        ' Integrated Security=TRUE". The connection then runs under the Windows account of the
        ' process.
        cn.ConnectionString = "Data source= " & sv & "; Integrated Security=TRUE"
        cn.Open()
        cmd = New SqlCommand(st, cn)
        dataread = cmd.ExecuteReader
        ' The first Read both detects an empty result and positions the reader on row one, so the
        ' Do body adds that row before the next Read. For 3 rows this makes 3 adds and 4 Reads,
        ' and the last Read returns False.
        If dataread.Read Then
            Do
                cbo.Items.Add(dataread(0))
            Loop While dataread.Read
            result = True
        Else
            result = False
        End If
        dataread.Close()
        cn.Close()
        Return result
    End Function
    ''' <summary>
    ''' Same flow as cnn_ini, but it logs in with a SQL Server user and password instead of the
    ''' Windows account.
    ''' </summary>
    Function cnn_ini_sql(ByVal sv As String, ByVal st As String, ByVal user As String, ByVal pw As String, ByVal cbo As ComboBox) As Boolean
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim result As Boolean
        Dim dataread As SqlDataReader
        cn = New SqlConnection
        ' Integrated Security=FALSE makes the server check the user id and password pair rather
        ' than the Windows identity.
        cn.ConnectionString = "Data source= " & sv & "; user id= " & user & "; password= " & pw & "; Integrated Security=FALSE"
        cn.Open()
        cmd = New SqlCommand(st, cn)
        dataread = cmd.ExecuteReader
        If dataread.Read Then
            Do
                cbo.Items.Add(dataread(0))
            Loop While dataread.Read
            dataread.Close()
            result = True
        Else
            result = False
        End If
        dataread.Close()
        cn.Close()
        Return result
    End Function
    ''' <summary>
    ''' Fills a DataSet from st, binds its first table to dgv, and hands bn a new BindingSource over
    ''' that same table. It returns the dgv that was passed in.
    ''' </summary>
    Function sql_dgv(ByVal cnnSt As String, ByVal st As String, ByVal dgv As DataGridView, ByVal bn As BindingNavigator) As DataGridView
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        cnn.Open()
        Dim sqlcomd As SqlCommand
        sqlcomd = New SqlCommand(st)
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        ' Fill stores the result as a table named "Customtable". If st returns several result
        ' sets, more tables are added, and only Tables(0) is used below.
        da.Fill(ds, "Customtable")
        cnn.Close()
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        ' The invariant culture makes sorting, filtering and string comparison on the table
        ' independent of the machine's regional settings.
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' The grid is bound to the table itself while the navigator gets its own BindingSource, so
        ' the two keep separate current positions. sql_scalar instead binds both to the
        ' BindingSource.
        dgv.DataSource = (dt)
        Dim bsource As BindingSource
        bsource = New BindingSource()
        bsource.DataSource = dt
        bn.BindingSource = bsource
        Return dgv
    End Function
    ''' <summary>
    ''' Same fill as sql_dgv, but it returns the first table to the caller instead of binding it to
    ''' a control.
    ''' </summary>
    Function sql_dt(ByVal cnnSt As String, ByVal st As String) As DataTable
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        cnn.Open()
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        cnn.Close()
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        Return dt
    End Function
    ''' <summary>
    ''' Binds the first result table to chart.DataSource. The chart's series settings decide which
    ''' columns are plotted. The connection is opened after the adapter is built and closed only
    ''' after binding.
    ''' </summary>
    Function sql_chart(ByVal cnnSt As String, ByVal st As String, ByVal chart As Chart) As Chart
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        cnn.Open()
        da.Fill(ds, "Customtable")
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        chart.DataSource = (dt)
        cnn.Close()
        Return chart
    End Function
    ''' <summary>
    ''' Despite its name it uses a SqlDataAdapter, not a reader. It adds the first column of every
    ''' row as a child of tree.Nodes(0).Nodes(0), so the tree must already hold a root with at least
    ''' one child, or indexing throws ArgumentOutOfRangeException.
    ''' </summary>
    Function sql_datareader_tree(ByVal cnnSt As String, ByVal st As String, ByVal tree As TreeView) As TreeView
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        cnn.Open()
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        For Each r As DataRow In dt.Rows
            tree.Nodes(0).Nodes(0).Nodes.Add(r(0))
        Next
        cnn.Close()
        Return tree
    End Function
    ''' <summary>
    ''' Runs st twice on one open connection: first through ExecuteScalar, then through Fill for the
    ''' grid. The grid and the navigator end up sharing one BindingSource.
    ''' </summary>
    Function sql_scalar(ByVal cnnSt As String, ByVal st As String, ByVal dgv As DataGridView, ByVal bn As BindingNavigator) As DataGridView
        Dim cnn As SqlConnection
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        cnn = New SqlConnection(cnnSt)
        cmd = New SqlCommand(st, cnn)
        ' The adapter wraps cmd, so both executions use the same text and connection.
        da = New SqlDataAdapter(cmd)
        cnn.Open()
        Dim records As Integer
        ' ExecuteScalar returns the first column of the first row. Nothing (no rows) converts to
        ' 0, a DBNull throws InvalidCastException, and a non-numeric string throws
        ' FormatException.
        records = Convert.ToInt32(cmd.ExecuteScalar)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        cmd.Dispose()
        cnn.Close()
        Dim dt As DataTable
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        dgv.DataSource = dt
        Dim bsource As BindingSource
        bsource = New BindingSource()
        bsource.DataSource = dt
        bn.BindingSource = bsource
        ' Rebinding the grid to bsource replaces the table binding set above, so moving with the
        ' navigator moves the grid's current row.
        dgv.DataSource = bsource
        cnn.Close()
        Return dgv
    End Function
    ''' <summary>
    ''' Fills a table from st and copies the ServerName, Version, Edition and LoggedUser columns of
    ''' its first row into the four ByRef strings. It returns the whole table. An empty result
    ''' throws IndexOutOfRangeException at Rows(0), and a missing column throws ArgumentException.
    ''' </summary>
    Function sql_server_settings(ByVal cnnSt As String, ByVal st As String, ByRef txtsv As String, ByRef txtversion As String, ByRef txtuser As String, ByRef txtedition As String) As DataTable
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        cnn.Open()
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        cnn.Close()
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        txtsv = ds.Tables(0).Rows(0)("ServerName")
        txtversion = ds.Tables(0).Rows(0)("Version")
        txtedition = ds.Tables(0).Rows(0)("Edition")
        txtuser = ds.Tables(0).Rows(0)("LoggedUser")
        Return dt
    End Function
    ''' <summary>
    ''' Fills a table named tableName from queryString, then calls Update on it. The Using block
    ''' disposes the connection on return or on an exception, while the disconnected DataSet stays
    ''' usable afterwards.
    ''' </summary>
    Function sql_update(ByVal connectionString As String, ByVal queryString As String, ByVal tableName As String) As DataSet
        Using connection As New SqlConnection(connectionString)
            Dim adapter As New SqlDataAdapter()
            adapter.SelectCommand = New SqlCommand(queryString, connection)
            ' The builder attaches to the adapter and derives INSERT, UPDATE and DELETE commands
            ' from the SelectCommand's result metadata. For that, the query must come from one
            ' table and include a primary key or unique column, or GetUpdateCommand throws
            ' InvalidOperationException.
            Dim builder As SqlCommandBuilder = New SqlCommandBuilder(adapter)

            connection.Open()

            Dim dataSet As New DataSet()
            adapter.Fill(dataSet, tableName)

            ' Without the SqlCommandBuilder this line would fail. 
            builder.GetUpdateCommand()
            ' Update sends a command only for rows whose RowState is Added, Modified or Deleted,
            ' using the commands the builder generated.
            adapter.Update(dataSet, tableName)

            Return (dataSet)
        End Using
    End Function
End Class
''' <summary>
''' Module copies of the SQL class functions, callable without creating an instance. Each behaves
''' like its class counterpart unless noted.
''' </summary>
Module SQLCNN
    ''' <summary>
    ''' Windows-authentication ComboBox fill, matching SQL.cnn_ini: it returns True only when rows
    ''' were added.
    ''' </summary>
    Public Function cnn_ini(ByVal sv As String, ByVal st As String, ByVal cbo As ComboBox) As Boolean
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim result As Boolean
        Dim dataread As SqlDataReader
        cn = New SqlConnection
        cn.ConnectionString = "Data source= " & sv & "; Integrated Security=TRUE"
        cn.Open()
        cmd = New SqlCommand(st, cn)
        dataread = cmd.ExecuteReader
        If dataread.Read Then
            Do
                cbo.Items.Add(dataread(0))
            Loop While dataread.Read
            result = True
        Else
            result = False
        End If
        dataread.Close()
        cn.Close()
        Return result
    End Function
    ''' <summary>
    ''' Matches SQL.cnn_ini_sql, except the reader is closed only inside the branch that found rows.
    ''' </summary>
    Public Function cnn_ini_sql(ByVal sv As String, ByVal st As String, ByVal user As String, ByVal pw As String, ByVal cbo As ComboBox) As Boolean
        Dim cn As SqlConnection
        Dim cmd As SqlCommand
        Dim result As Boolean
        Dim dataread As SqlDataReader
        cn = New SqlConnection
        cn.ConnectionString = "Data source= " & sv & "; user id= " & user & "; password= " & pw & "; Integrated Security=FALSE"
        cn.Open()
        cmd = New SqlCommand(st, cn)
        dataread = cmd.ExecuteReader
        If dataread.Read Then
            Do
                cbo.Items.Add(dataread(0))
            Loop While dataread.Read
            dataread.Close()
            result = True
        Else
            result = False
        End If
        cn.Close()
        Return result
    End Function
    ''' <summary>
    ''' Matches SQL.sql_dgv: the grid binds to the table and the navigator to a separate
    ''' BindingSource.
    ''' </summary>
    Public Function sql_dgv(ByVal cnnSt As String, ByVal st As String, ByVal dgv As DataGridView, ByVal bn As BindingNavigator) As DataGridView
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        cnn.Open()
        Dim sqlcomd As SqlCommand
        sqlcomd = New SqlCommand(st)
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        cnn.Close()
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        dgv.DataSource = (dt)
        Dim bsource As BindingSource
        bsource = New BindingSource()
        bsource.DataSource = dt
        bn.BindingSource = bsource
        Return dgv
    End Function
    ''' <summary>
    ''' Matches SQL.sql_dt and returns the first result table with the invariant locale.
    ''' </summary>
    Public Function sql_dt(ByVal cnnSt As String, ByVal st As String) As DataTable
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        cnn.Open()
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        cnn.Close()
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        Return dt
    End Function
    ''' <summary>
    ''' Matches SQL.sql_chart, with the connection opened just before Fill.
    ''' </summary>
    Public Function sql_chart(ByVal cnnSt As String, ByVal st As String, ByVal chart As Chart) As Chart
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        cnn.Open()
        da.Fill(ds, "Customtable")
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        chart.DataSource = (dt)
        cnn.Close()
        Return chart
    End Function
    Public Function sql_datareader_tree(ByVal cnnSt As String, ByVal st As String, ByVal tree As TreeView) As TreeView
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        cnn.Open()
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        For Each r As DataRow In dt.Rows
            ' The tree needs an existing root with a first child, as in the class version, or
            ' indexing throws.
            tree.Nodes(0).Nodes(0).Nodes.Add(r(0))
        Next
        cnn.Close()
        Return tree
    End Function
    ''' <summary>
    ''' Matches SQL.sql_scalar: st executes once as a scalar and once through Fill.
    ''' </summary>
    Public Function sql_scalar(ByVal cnnSt As String, ByVal st As String, ByVal dgv As DataGridView, ByVal bn As BindingNavigator) As DataGridView
        Dim cnn As SqlConnection
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        cnn = New SqlConnection(cnnSt)
        cmd = New SqlCommand(st, cnn)
        da = New SqlDataAdapter(cmd)
        cnn.Open()
        Dim records As Integer
        records = Convert.ToInt32(cmd.ExecuteScalar)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        cmd.Dispose()
        cnn.Close()
        Dim dt As DataTable
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        dgv.DataSource = dt
        Dim bsource As BindingSource
        bsource = New BindingSource()
        bsource.DataSource = dt
        bn.BindingSource = bsource
        dgv.DataSource = bsource
        cnn.Close()
        Return dgv
    End Function
    ''' <summary>
    ''' Matches SQL.sql_server_settings. The result must contain at least one row with the four
    ''' named columns.
    ''' </summary>
    Public Function sql_server_settings(ByVal cnnSt As String, ByVal st As String, ByRef txtsv As String, ByRef txtversion As String, ByRef txtuser As String, ByRef txtedition As String) As DataTable
        Dim cnn As SqlConnection
        cnn = New SqlConnection(cnnSt)
        cnn.Open()
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(st, cnn)
        Dim ds As DataSet
        ds = New DataSet()
        da.Fill(ds, "Customtable")
        cnn.Close()
        Dim dt As DataTable
        dt = New DataTable()
        dt = ds.Tables(0)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        txtsv = ds.Tables(0).Rows(0)("ServerName")
        txtversion = ds.Tables(0).Rows(0)("Version")
        txtedition = ds.Tables(0).Rows(0)("Edition")
        txtuser = ds.Tables(0).Rows(0)("LoggedUser")
        Return dt
    End Function
    ''' <summary>
    ''' Matches SQL.sql_update. The select must expose a key column so the builder can generate
    ''' commands.
    ''' </summary>
    Public Function sql_update(ByVal connectionString As String, ByVal queryString As String, ByVal tableName As String) As DataSet
        Using connection As New SqlConnection(connectionString)
            Dim adapter As New SqlDataAdapter()
            adapter.SelectCommand = New SqlCommand(queryString, connection)
            Dim builder As SqlCommandBuilder = New SqlCommandBuilder(adapter)

            connection.Open()

            Dim dataSet As New DataSet()
            adapter.Fill(dataSet, tableName)

            ' Without the SqlCommandBuilder this line would fail. 
            builder.GetUpdateCommand()
            ' Only rows with pending changes in tableName are written back to the server.
            adapter.Update(dataSet, tableName)

            Return (dataSet)
        End Using
    End Function
End Module
