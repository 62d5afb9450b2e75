Imports System.IO
Imports Npgsql

''' <summary>
''' SQL window over the main window's PostgreSQL connection: a query that returns rows fills the
''' grid, any other statement reports the rows affected. tsql colours the text.
''' </summary>
Public Class frmTSQL
    Dim hl As New tsql
    ''' <summary>
    ''' Guards against re-entry: colouring changes the selection and colour, which raises
    ''' TextChanged again, and this flag makes those nested calls return at once.
    ''' </summary>
    Dim coloring As Boolean = False

    Private Sub frmTSQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        pnl1.BackColor = My.Settings.Color_TSQL
        ' The loop casts each control in pnl1 to Button, so every control placed in that panel is
        ' expected to be a Button.
        For Each b As Button In pnl1.Controls
            b.BackColor = My.Settings.Color_ButTSQL
        Next
    End Sub

    Private Sub frmTSQL_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F5 Then
            ' F5 runs the same handler as clicking Execute.
            btnExecute.PerformClick()
        End If
    End Sub

    Private Sub btnExecute_Click(sender As Object, e As EventArgs) Handles btnExecute.Click
        ' Timing starts before the connection opens, so the reported milliseconds include
        ' connecting as well as running and filling.
        Dim sw = Stopwatch.StartNew()
        Try
            ' Each run opens a fresh connection from the main window's connection text, and Using
            ' closes it even when the query fails.
            Using con As New NpgsqlConnection(frmSelectionPanel.txthidecnn.Text)
                Using cmd As New NpgsqlCommand(rtbQuery.Text, con)
                    Dim dt As New DataTable
                    Dim da As New NpgsqlDataAdapter(cmd)
                    da.Fill(dt)
                    ' A statement with no result set leaves dt without columns, and that decides
                    ' between showing rows and reporting rows affected.
                    If dt.Columns.Count > 0 Then
                        dgvResult.DataSource = dt
                        lblStatus.Text = dt.Rows.Count & " row(s) returned in " & sw.ElapsedMilliseconds & " ms"
                    Else
                        dgvResult.DataSource = Nothing
                        ' Counts are summed over every statement in the batch, so an UPDATE
                        ' touching 3 rows followed by a DELETE of 2 reports 5 row(s) affected.
                        lblStatus.Text = cmd.Statements.Sum(Function(s) CLng(s.Rows)) & " row(s) affected in " & sw.ElapsedMilliseconds & " ms"
                    End If
                End Using
            End Using
        Catch ex As Exception
            lblStatus.Text = ex.Message
            MessageBox.Show(ex.Message, "T-SQL", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Query files (*.sql;*.cfg;*.txt)|*.sql;*.cfg;*.txt|All files (*.*)|*.*"
        If ofd.ShowDialog(Me) = DialogResult.OK Then
            rtbQuery.Text = File.ReadAllText(ofd.FileName)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim sfd As New SaveFileDialog
        sfd.Filter = "SQL (*.sql)|*.sql|ELRANEX SQL Search (*.cfg)|*.cfg|Text (*.txt)|*.txt"
        If sfd.ShowDialog(Me) = DialogResult.OK Then
            File.WriteAllText(sfd.FileName, rtbQuery.Text)
        End If
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        rtbQuery.Clear()
        dgvResult.DataSource = Nothing
        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Handling VScroll as well reruns the colouring when lines scroll into view.
    ''' </summary>
    Private Sub rtbQuery_TextChanged(sender As Object, e As EventArgs) Handles rtbQuery.TextChanged, rtbQuery.VScroll
        If coloring Then Exit Sub
        coloring = True
        ' The caret is saved so the fallback can put it back after SelectAll.
        Dim pos As Integer = rtbQuery.SelectionStart
        Try
            hl.ColorVisibleLines(rtbQuery)
        Catch ex As Exception
            ' SendMessage (user32) is missing under Mono: colour the whole text with tsql's passes.
            rtbQuery.SelectAll()
            ' The whole text gets the base colour first, then the operator and keyword passes
            ' paint over it.
            rtbQuery.SelectionColor = Color.MediumSeaGreen
            hl.HighLightOperatorKey(rtbQuery)
            hl.HighLightKeywords(rtbQuery)
            rtbQuery.Select(pos, 0)
        End Try
        coloring = False
    End Sub
End Class
