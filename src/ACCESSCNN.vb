' Loads OLE DB query results into WinForms controls, DataTables or output strings, and each query
' function opens its own connection for one SQL text. The two cnn_ini functions append the first
' column of every row to a ComboBox and report whether any rows came back. The sql_ functions fill
' a DataSet through an OleDbDataAdapter and then bind or copy the first table. The module keeps no
' fields, so calls are independent and can come in any order.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports NORVEDEX.ConfironGrid


Module ACCESSCNN

    ''' <summary>
    ''' Connects to server sv with Windows authentication and appends column 0 of each row to
    ''' cbo.Items without clearing the items already there; returns True only when the query
    ''' returned rows.
    ''' </summary>
    Public Function cnn_ini(ByVal sv As String, ByVal st As String, ByVal cbo As ComboBox) As Boolean

        Dim cn As OleDbConnection = New OleDbConnection
        Dim cm As OleDbCommand

        cn.ConnectionString = "Data source= " + sv + "; Integrated Security=TRUE"
        ' Open is outside the Try, so a failed connection goes straight to the caller before any
        ' reader exists.
        cn.Open()
        Try
            cm = New OleDbCommand(st, cn)
            Dim rd As OleDbDataReader = cm.ExecuteReader()

            If rd.HasRows Then
                While rd.Read()
                    cbo.Items.Add(rd.Item(0))
                End While
                cn.Close()
                Return (True)
            Else
                rd.Close()
                Return (False)
            End If
        Finally
            ' Runs on every exit, including reader exceptions, so the connection is closed on all
            ' paths.
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Uses the same reading loop with a user id and password, and the data source comes from
    ''' cbo.Text, so one combo supplies the server and also receives the results.
    ''' </summary>
    Public Function cnn_ini_sql(ByVal sv As String, ByVal st As String, ByVal user As String, ByVal pw As String, ByVal cbo As ComboBox) As Boolean

        Dim cn As OleDbConnection = New OleDbConnection
        Dim cm As OleDbCommand

        cn.ConnectionString = "Data source= " + cbo.Text + "; user id= " + user + "; password= " + pw + "; Integrated Security=FALSE"
        cn.Open()
        cm = New OleDbCommand(st, cn)
        Dim rd As OleDbDataReader = cm.ExecuteReader()

        If rd.HasRows Then
            While rd.Read()
                cbo.Items.Add(rd.Item(0))
            End While
            rd.Close()
            cn.Close()
            Return (True)
        Else
            rd.Close()
            cn.Close()
            Return (False)
        End If

    End Function

    ''' <summary>
    ''' Returns the first table of the filled DataSet; a query that matches nothing still gives a
    ''' table with its columns and zero rows.
    ''' </summary>
    Public Function sql_dt(ByVal cnnSt As String, ByVal st As String) As DataTable

        Dim cn As OleDbConnection = New OleDbConnection(cnnSt)
        cn.Open()
        Dim dataSet As DataSet = New DataSet
        Dim toDataTable As DataTable = New DataTable With {.Locale = System.Globalization.CultureInfo.InvariantCulture}
        Dim da = New OleDbDataAdapter(st, cn)

        da.Fill(dataSet, "Customtable")
        toDataTable = dataSet.Tables(0)
        cn.Close()

        Return toDataTable

    End Function

    ''' <summary>
    ''' A single BindingSource feeds both the grid and bn, so the two share one current-row
    ''' position; the grid passed in is returned.
    ''' </summary>
    Public Function sql_dgv(ByVal cnnSt As String, ByVal st As String, ByVal dgv As System.Windows.Forms.DataGridView, _
                            ByVal bn As BindingNavigator) As DataGridView

        Dim cn As OleDbConnection = New OleDbConnection(cnnSt)
        cn.Open()

        Dim dataSet As DataSet = New DataSet
        Dim toDataTable As DataTable = New DataTable With {.Locale = System.Globalization.CultureInfo.InvariantCulture}
        Dim da = New OleDbDataAdapter(st, cn)

        da.Fill(dataSet, "Customtable")
        toDataTable = dataSet.Tables(0)

        dgv.DataSource = toDataTable

        Dim customerBinder As BindingSource = New BindingSource()
        customerBinder.DataSource = toDataTable
        bn.BindingSource = customerBinder
        dgv.DataSource = customerBinder

        cn.Close()

        Return dgv

    End Function

    ''' <summary>
    ''' Adds column 0 of each row under the first child of the first root node, so the tree must
    ''' already have those two levels or Nodes(0) throws.
    ''' </summary>
    Public Function sql_datareader_tree(ByVal cnnSt As String, ByVal st As String, ByVal tree As TreeView) As TreeView

        Dim cn As OleDbConnection = New OleDbConnection(cnnSt)
        cn.Open()
        Dim dataSet As DataSet = New DataSet
        Dim toDataTable As DataTable = New DataTable
        Dim da = New OleDbDataAdapter(st, cn)

        da.Fill(dataSet, "Customtable")
        toDataTable = dataSet.Tables(0)

        For Each row As DataRow In toDataTable.Rows
            tree.Nodes(0).Nodes(0).Nodes.Add(row(0))
        Next
        cn.Close()

        Return tree

    End Function

    Public Function sql_ds() As Boolean

        Dim mydataset As New DataSet
        Dim da As New OleDbDataAdapter
        Dim cb As New OleDbCommandBuilder(da)
        Dim contact_changes As DataSet = mydataset.GetChanges()
        da.Update(contact_changes, "Customtable")
        If mydataset IsNot Nothing Then
            mydataset.AcceptChanges()
        End If

        Return True

    End Function

    ''' <summary>
    ''' st must return the columns ServerName, Version, Edition and LoggedUser; their values from
    ''' the first row go into the ByRef strings.
    ''' </summary>
    Public Function sql_server_settings(ByVal cnnSt As String, ByVal st As String, ByRef txtsv As String, ByRef txtversion As String, ByRef txtuser As String, ByRef txtedition As String) As DataTable

        Dim cn As OleDbConnection = New OleDbConnection(cnnSt)
        cn.Open()
        Dim dataSet As DataSet = New DataSet
        Dim toDataTable As DataTable = New DataTable With {.Locale = System.Globalization.CultureInfo.InvariantCulture}
        Dim da = New OleDbDataAdapter(st, cn)

        Try
            da.Fill(dataSet)
            toDataTable = dataSet.Tables(0)

            ' If there are no rows, Rows(0) throws, and Finally still closes the connection before
            ' the exception reaches the caller.
            txtsv = dataSet.Tables(0).Rows(0)("ServerName")
            txtversion = dataSet.Tables(0).Rows(0)("Version")
            txtedition = dataSet.Tables(0).Rows(0)("Edition")
            txtuser = dataSet.Tables(0).Rows(0)("LoggedUser")
        Finally
            cn.Close()
        End Try

        Return toDataTable

    End Function

End Module
