' Builds a search form of up to five condition rows, each with a column picker, an operator list,
' a value box and a date button. The column pickers are filled from the first table of a DataSet
' held in settings. Saved views whose table matches the current login table are loaded from an XML
' file into both a combo and a checkbox list. Rows two to five start hidden. The plus checkbox on
' row n reveals row n+1 together with the AND/OR selector that joins them, and the minus
' checkboxes hide the following rows. setrownumber styles a grid from user settings and numbers
' its row headers.
Imports Npgsql
Imports NpgsqlTypes
Imports System.Data
Imports System.IO
Imports System.Xml
Partial Public Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' The order matters. ds and dt must be set before the column loop, and hide_controls runs
    ''' before any row is revealed. AddHandler comes last, after cboView is filled and set to
    ''' "&lt;new&gt;", so those steps do not go through this registration.
    ''' </summary>
    Private Sub frmAdvancedSearch_Load(sender As Object, e As EventArgs) _
   Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        ds = My.Settings.ds_Row_in_Windows
        ' Only the first table is used, so the DataSet in settings must hold at least one table or
        ' Tables(0) throws.
        dt = ds.Tables(0)
        Call hide_controls()
        ' Every column name goes into all five pickers in table order, so the same index names the
        ' same column in each picker.
        For Each col As DataColumn In dt.Columns
            cbo1.Items.Add(col.ColumnName)
            cbo2.Items.Add(col.ColumnName)
            cbo3.Items.Add(col.ColumnName)
            cbo4.Items.Add(col.ColumnName)
            cbo5.Items.Add(col.ColumnName)

        Next
        ' Each operator combo gets its own List from a separate ToList call. Binding combos to one
        ' shared list object would make them share a CurrencyManager, and their selections would
        ' move together.
        Dim strArray() As String = {""}

        cboFilter1.DataSource = strArray.ToList()
        cboFilter2.DataSource = strArray.ToList()
        cboFilter3.DataSource = strArray.ToList()
        cboFilter4.DataSource = strArray.ToList()
        cboFilter5.DataSource = strArray.ToList()


        lblCountDv.Visible = False

        ' All date buttons start disabled. Rows two to five are also hidden by hide_controls, so
        ' only row one's button is visible here, and it is disabled.
        btndtp1.Enabled = False
        btndtp2.Enabled = False
        btndtp3.Enabled = False
        btndtp4.Enabled = False
        btndtp5.Enabled = False
        ' listview : to save all search
        lv1.FullRowSelect = True
        ' CheckBoxes puts a checkbox on each saved-view row.
        lv1.CheckBoxes = True
        lv1.GridLines = True
        lv1.Columns.Add("View name", 200)
        lv1.Columns.Add("Table name", 200)
        lv1.Columns.Add("Created on", 200)


        'Save View

        Dim xmlDoc As New XmlDocument
        ' Both branches add "<new>" first, so saved views start at index 1 in cboView but at index
        ' 0 in lv1.
        If File.Exists(fileName) Then
            ' load the global search xml
            xmlDoc.Load(fileName)

            cboView.Items.Add("<new>")
            cboView.SelectedIndex = 0
            ' Each child element of the root is one saved view. Only views whose tableName
            ' attribute equals My.Settings.Login_Table_Cnn are listed; the others are skipped.
            For Each xmlNode As XmlElement In xmlDoc.DocumentElement.ChildNodes
                ' attribute check for current table
                If xmlNode.GetAttribute("tableName").ToString = My.Settings.Login_Table_Cnn Then
                    ' load searches corresponding to the current table into combobox
                    cboView.Items.Add(xmlNode.GetAttribute("viewName"))

                    ' The combo and the list view receive the same views in the same order. For
                    ' example, the third matching view is item 2 in lv1 and item 3 in cboView.
                    Dim item As ListViewItem = lv1.Items.Add(xmlNode.GetAttribute("viewName"))


                    item.SubItems.Add(xmlNode.GetAttribute("tableName"))
                    item.SubItems.Add(xmlNode.GetAttribute("createdOn"))
                End If
            Next
        Else

            cboView.Items.Add("<new>")
            cboView.SelectedIndex = 0
            ' When no file exists, only the folder is created if it is missing. A denied access is
            ' reported in a message box, and loading continues with just "<new>".
            Try
                If Not IO.Directory.Exists(pathName) Then
                    My.Computer.FileSystem.CreateDirectory(pathName)
                End If
            Catch uaEx As UnauthorizedAccessException
                MsgBox("Unauthorized Access for saving settings")
            End Try
        End If
        AddHandler cboView.SelectedIndexChanged, AddressOf cboView_SelectedIndexChanged
    End Sub


    ''' <summary>
    ''' The header back color is assigned twice. Navy is set first, and the later assignment to
    ''' Black inside the second With block is the one that stays.
    ''' </summary>
    Private Sub setrownumber(dgv As DataGridView)
        With dgv.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(dgv.Font, FontStyle.Bold)
        End With
        With dgv
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .GridColor = Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = Color.WhiteSmoke
            .ReadOnly = True
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            .AllowUserToOrderColumns = True
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            ' Str_Value_Zoom is converted to a Single for the font size, so a non-numeric value
            ' throws here.
            Dim size As Single = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New Font(My.Settings.Font_User, size, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With

        ' Row headers show 1-based numbers; for example, the row at Index 0 shows "1". The numbers
        ' are fixed when this runs, so rows that are added or reordered later keep stale numbers
        ' until setrownumber is called again.
        For Each rows As DataGridViewRow In dgv.Rows
            rows.HeaderCell.Value = (rows.Index + 1).ToString
            rows.HeaderCell.ToolTipText = (rows.Index + 1).ToString
            rows.MinimumHeight = 20
        Next
        frmSelectionPanel.FitRows(dgv, 30)
    End Sub
#Region "Hide Controls"
    ''' <summary>
    ''' Resets the form to its one-row state. Rows two to five, every minus box and plus boxes two
    ''' to five are hidden, leaving row one and cb1Plus. The action buttons are disabled until
    ''' enabled elsewhere.
    ''' </summary>
    Private Sub hide_controls()
        btnSave.Enabled = False
        btnExport.Enabled = False
        btnAvSearch.Enabled = False
        btnChart.Enabled = False
        txthidedt1.Visible = False
        txthidedt2.Visible = False
        txthidedt3.Visible = False
        txthidedt4.Visible = False
        txthidedt5.Visible = False
        txthidequery.Visible = False

        cb1Less.Visible = False
        cb2Less.Visible = False
        cb3Less.Visible = False
        cb4Less.Visible = False
        cb5Less.Visible = False
        cb2Plus.Visible = False
        cb3Plus.Visible = False
        cb4Plus.Visible = False
        cb5Plus.Visible = False
        txtValue2.Visible = False
        txtValue3.Visible = False
        txtValue4.Visible = False
        txtValue5.Visible = False
        cboFilter2.Visible = False
        cboFilter3.Visible = False
        cboFilter4.Visible = False
        cboFilter5.Visible = False
        cbo2.Visible = False
        cbo3.Visible = False
        cbo4.Visible = False
        cbo5.Visible = False

        cboANDOR1.Visible = False
        ' SelectedIndex 0 assumes the AND/OR combos already hold items, which are not added in
        ' this code.
        cboANDOR1.SelectedIndex = 0
        cboANDOR2.Visible = False
        cboANDOR2.SelectedIndex = 0
        cboANDOR3.Visible = False
        cboANDOR3.SelectedIndex = 0
        cboANDOR4.Visible = False
        cboANDOR4.SelectedIndex = 0

        btndtp2.Visible = False
        btndtp3.Visible = False
        btndtp4.Visible = False
        btndtp5.Visible = False

        btnClosedtp1.Visible = False
        btnClosedtp2.Visible = False
        btnClosedtp3.Visible = False
        btnClosedtp4.Visible = False
        btnClosedtp5.Visible = False

    End Sub
#End Region

#Region "Checkbox adding and removing"
    ''' <summary>
    ''' Runs only on checking; unchecking does nothing. This lets the minus handlers clear plus
    ''' boxes without re-triggering a reveal.
    ''' </summary>
    Private Sub cb1Plus_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb1Plus.CheckedChanged
        If cb1Plus.Checked = True Then
            cbo2.Visible = True
            cboFilter2.Visible = True
            txtValue2.Visible = True
            cb2Plus.Visible = True
            cb2Less.Visible = True
            cb1Less.Visible = True
            ' Clearing the minus box matters because CheckedChanged fires only on a change.
            ' Without this, a minus box left checked from an earlier removal could not be checked
            ' again to remove the row.
            cb1Less.Checked = False
            ' cboANDOR n sits between row n and row n+1, so it is shown and hidden together with
            ' row n+1.
            cboANDOR1.Visible = True

            btndtp2.Visible = True
        End If
    End Sub

    Private Sub cb2Plus_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb2Plus.CheckedChanged
        If cb2Plus.Checked = True Then
            cbo3.Visible = True
            cboFilter3.Visible = True
            txtValue3.Visible = True
            cb3Plus.Visible = True
            cb3Less.Visible = True
            cb2Less.Checked = False
            cboANDOR2.Visible = True

            btndtp3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Handles row one's minus box. If row three was also open (cb2Plus checked), it hides rows two
    ''' to five and clears plus boxes one to four; otherwise it hides only row two. For example,
    ''' with rows one to three open, checking cb1Less leaves only row one visible.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb1Less.CheckedChanged
        If cb1Less.Checked = True Then
            If cb1Less.Checked = True AndAlso cb2Plus.Checked = True Then
                ' Clearing cb1Plus fires its handler, which does nothing when the box is
                ' unchecked.
                cb1Plus.Checked = False
                cbo2.Visible = False
                cboFilter2.Visible = False
                txtValue2.Visible = False
                cb2Plus.Visible = False
                cb2Less.Visible = False
                ' cb1Less hides itself but stays checked; cb1Plus clears it again the next time
                ' row two is added.
                cb1Less.Visible = False
                cboANDOR1.Visible = False

                btndtp2.Visible = False

                cb2Plus.CheckState = CheckState.Unchecked
                cbo3.Visible = False
                cboFilter3.Visible = False
                txtValue3.Visible = False
                cb3Plus.Visible = False
                cb3Less.Visible = False
                cb2Plus.Checked = False
                cboANDOR2.Visible = False

                btndtp3.Visible = False
                cb3Plus.CheckState = CheckState.Unchecked
                cbo4.Visible = False
                cboFilter4.Visible = False
                txtValue4.Visible = False
                cb4Plus.Visible = False
                cb4Less.Visible = False
                cb3Plus.Checked = False
                cboANDOR3.Visible = False

                btndtp4.Visible = False

                cb4Plus.CheckState = CheckState.Unchecked
                cbo5.Visible = False
                cboFilter5.Visible = False
                txtValue5.Visible = False
                cb5Plus.Visible = False
                cboANDOR4.Visible = False

                btndtp5.Visible = False

            Else
                cb1Plus.Checked = False
                cbo2.Visible = False
                cboFilter2.Visible = False
                txtValue2.Visible = False
                cb2Plus.Visible = False
                cb2Less.Visible = False
                cb1Less.Visible = False
                cboANDOR1.Visible = False

                btndtp2.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides rows three to five and clears plus boxes two to four whether or not those rows were
    ''' open. Row two and cb2Less stay visible.
    ''' </summary>
    Private Sub cb2Less_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb2Less.CheckedChanged
        If cb2Less.Checked = True Then
            cbo3.Visible = False
            cboFilter3.Visible = False
            txtValue3.Visible = False
            cb3Plus.Visible = False
            cb3Less.Visible = False
            cb2Plus.Checked = False
            cboANDOR2.Visible = False

            btndtp3.Visible = False
            cb3Plus.CheckState = CheckState.Unchecked
            cbo4.Visible = False
            cboFilter4.Visible = False
            txtValue4.Visible = False
            cb4Plus.Visible = False
            cb4Less.Visible = False
            cb3Plus.Checked = False
            cboANDOR3.Visible = False

            btndtp4.Visible = False

            cb4Plus.CheckState = CheckState.Unchecked
            cbo5.Visible = False
            cboFilter5.Visible = False
            txtValue5.Visible = False
            cb5Plus.Visible = False
            cb5Less.Visible = False
            cboANDOR4.Visible = False

            btndtp5.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Same pattern one row lower: reveals row four and links it to row three through cboANDOR3.
    ''' </summary>
    Private Sub cb3Plus_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb3Plus.CheckedChanged
        If cb3Plus.Checked = True Then
            cbo4.Visible = True
            cboFilter4.Visible = True
            txtValue4.Visible = True
            cb4Plus.Visible = True
            cb4Less.Visible = True
            cb3Less.Checked = False
            cboANDOR3.Visible = True

            btndtp4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides rows four and five and clears cb3Plus and cb4Plus.
    ''' </summary>
    Private Sub cb3Less_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb3Less.CheckedChanged
        If cb3Less.Checked = True Then
            cbo4.Visible = False
            cboFilter4.Visible = False
            txtValue4.Visible = False
            cb4Plus.Visible = False
            cb4Less.Visible = False
            cb3Plus.Checked = False
            cboANDOR3.Visible = False

            btndtp4.Visible = False

            cb4Plus.CheckState = CheckState.Unchecked
            cbo5.Visible = False
            cboFilter5.Visible = False
            txtValue5.Visible = False
            cb5Plus.Visible = False
            cb5Less.Visible = False
            cboANDOR4.Visible = False

            btndtp5.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Row five is the last row. The message shows on both checking and unchecking, because Checked
    ''' is not tested.
    ''' </summary>
    Private Sub cb5Plus_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb5Plus.CheckedChanged
        MessageBox.Show("You cannot add more options", "Advanced Search Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Reveals row five without its minus box, so row five is removed through cb4Less.
    ''' </summary>
    Private Sub cb4Plus_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb4Plus.CheckedChanged
        If cb4Plus.Checked = True Then
            cbo5.Visible = True
            cboFilter5.Visible = True
            txtValue5.Visible = True
            cb5Plus.Visible = True
            cb5Less.Visible = False
            cb4Less.Checked = False
            cboANDOR4.Visible = True

            btndtp5.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides only row five and clears cb4Plus so that row five can be added again.
    ''' </summary>
    Private Sub cb4Less_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cb4Less.CheckedChanged
        If cb4Less.Checked = True Then
            cbo5.Visible = False
            cboFilter5.Visible = False
            txtValue5.Visible = False
            cb5Plus.Visible = False
            cb5Less.Visible = False
            cb4Plus.Checked = False
            cboANDOR4.Visible = False

            btndtp5.Visible = False
        End If
    End Sub
#End Region


End Class
