' Ribbon, menu, tray-icon and link handlers of the selection panel work on the grid in the first
' tab of tcTabInsideTables, reached each time by DirectCast on TabPages(0).Controls(0), so that
' control must be a DataGridView or the cast throws. Most other handlers open a dialog or window;
' several first copy the form's DataSet ds or DataTable dt into My.Settings before the window is
' created. A timer handler compares the stored validation date and product key with today and may
' clear the activation flag and open the validation dialog. Many handlers wrap their work in an
' empty Catch, so a failure ends them quietly, possibly with the grid half changed.
Imports Npgsql
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports NORVEDEX.Web_Update_AtLoad
Imports NORVEDEX.Validation
Imports System.Threading
Imports System.Reflection

Partial Public Class frmSelectionPanel
    Inherits Form

    ''' <summary>
    ''' Resizes the first-tab grid to its visible content and then reruns the main filter by
    ''' clicking btnFilterMain; any failure, such as a first tab without a grid, is swallowed.
    ''' </summary>
    Private Sub btnAutoSizeColumns_Click(sender As Object, e As EventArgs) Handles btnAutoSizeColumns.Click
        Try
            Dim i As DataGridView = DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView)

            ' AutoResizeColumns is a one-time resize of the columns, measured only on the rows now
            ' on screen.
            i.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            ' Unlike the column call, this sets a lasting mode, so row heights keep adjusting as
            ' other rows scroll into view.
            i.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            btnFilterMain.PerformClick()
        Catch ex As Exception

        Finally
        End Try
    End Sub

    ' Note: NULL = "no entry**"
    Private Sub btnFormatNull_Click(sender As Object, e As EventArgs) Handles btnFormatNull.Click
        ' The button text holds the toggle state: "Back" means the marker is shown and the next
        ' click removes it; any other text means the next click adds it.
        Dim nR As Integer
        Dim nC As Integer
        Try
            If btnFormatNull.Text = "Back" Then
                btnFormatNull.Text = "Empty"
                ' Bound cells holding a database null carry DBNull, whose ToString is "", so they
                ' count as empty here; a cell whose Value is Nothing throws on ToString, and the
                ' Catch then ends the pass at that cell.
                For nR = 0 To DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows.Count - 1
                    For nC = 0 To DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ColumnCount - 1
                        If DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(nR).Cells(nC).Value.ToString = "no entry**" Then
                            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(nR).Cells(nC).Value = ""
                            ' Restored cells take the user's font colour, face, zoom size and
                            ' style from My.Settings, undoing the red italic marker style set
                            ' below.
                            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(nR).Cells(nC).Style.ForeColor = My.Settings.FontColor_User
                            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(nR).Cells(nC).Style.Font = New Font(My.Settings.Font_User,
                                                                                                           My.Settings.Str_Value_Zoom,
                                                                                                           My.Settings.FontStyle_User)
                        End If
                    Next
                Next
            Else
                btnFormatNull.Text = "Back"
                For nR = 0 To DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows.Count - 1
                    For nC = 0 To DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ColumnCount - 1
                        ' Only cells whose text is exactly "" are marked; a cell of spaces stays
                        ' as it is.
                        If DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(nR).Cells(nC).Value.ToString = "" Then
                            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(nR).Cells(nC).Value = "no entry**"
                            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(nR).Cells(nC).Style.ForeColor = Color.Red
                            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(nR).Cells(nC).Style.Font = New Font("Verdana",
                                                                                                                                         8,
                                                                                                                                         FontStyle.Italic)
                        End If
                    Next
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnColHeaderVisible_Click(sender As Object, e As EventArgs) Handles btnColHeaderVisible.Click
        ' Toggles the header row of the first-tab grid; no Try here, so a first tab without a grid
        ' raises the cast error to the caller.
        If DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ColumnHeadersVisible = True Then
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ColumnHeadersVisible = False
        Else
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ColumnHeadersVisible = True
        End If
    End Sub

    ''' <summary>
    ''' sortCol opens or closes the side panel that lists the columns for sorting.
    ''' </summary>
    Private Sub btnSortForm_Click(sender As Object, e As EventArgs) Handles btnSortForm.Click
        sortCol()
    End Sub

    Private Sub btnClearSort_Click(sender As Object, e As EventArgs) Handles btnClearSort.Click
        ' dgc is the grid's currently sorted column, or Nothing when no sort is applied.
        Dim dgc As DataGridViewColumn
        ' dirClear is never assigned, so it keeps Ascending, the enum's default, and only the
        ' first branch below ever runs.
        Dim dirClear As ListSortDirection

        Try
            dgc = DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SortedColumn

            Try
                ' The sort is reapplied only when exactly one column is selected; with none or
                ' several, the glyph and sort-mode reset below still runs.
                If DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns.GetColumnCount(
                    DataGridViewElementStates.Selected) = 1 Then

                    ' With dgc Nothing this call throws, and the inner Catch ends the handler
                    ' without a message.
                    DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(dgc, dirClear)

                End If

                If dirClear = ListSortDirection.Ascending Then
                    dgc.HeaderCell.SortGlyphDirection = SortOrder.Descending
                    ' Switching the column to NotSortable and back to Programmatic leaves it
                    ' sortable only from code, not by header clicks.
                    dgc.SortMode = DataGridViewColumnSortMode.NotSortable
                    dgc.SortMode = DataGridViewColumnSortMode.Programmatic
                    ' Rows change order after a sort, so the row numbers are recomputed before
                    ' leaving.
                    setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
                    Exit Sub
                End If

                If dirClear = ListSortDirection.Descending Then
                    dgc.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    dgc.SortMode = DataGridViewColumnSortMode.NotSortable
                    dgc.SortMode = DataGridViewColumnSortMode.Programmatic
                    setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRefreshDatabase_Click(sender As Object, e As EventArgs) Handles btnRefreshDatabase.Click
        Try
            ' con is the form's shared connection field, replaced on each click and built from the
            ' connection string held in the hidden txthidecnn box.
            con = New NpgsqlConnection(txthidecnn.Text)

            ' The catalog is passed as the @catalog parameter rather than joined into the text, so
            ' the database name in txthidedb cannot alter the query.
            Dim str As String = "Select distinct schema_name as SCHEMA from information_schema.schemata where catalog_name = @catalog"

            Dim comm As NpgsqlCommand
            Dim reader As NpgsqlDataReader

            con.Open()

            comm = New NpgsqlCommand(str, con)
            comm.Parameters.AddWithValue("@catalog", txthidedb.Text)
            reader = comm.ExecuteReader
            ' The list is cleared only after the query runs, so a failed connection leaves the old
            ' schema names in the combo box.
            cboSelectdb.Items.Clear()
            While reader.Read
                cboSelectdb.Items.Add(reader(0))
            End While
            ' Closing the connection also closes the open reader; the close and dispose are
            ' skipped when any earlier step throws.
            con.Close()
            con.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProxySet_Click(sender As Object, e As EventArgs) Handles btnProxySet.Click
        Dim FP As New frmProxy

        FP.ShowDialog()
    End Sub

    Private Sub tmr3_Tick(sender As Object, e As EventArgs) Handles tmr3.Tick
        ' The timer stops at once, so the check below runs only once per timer start.
        tmr3.Stop()

        Dim Day_Today As Integer = DateTime.Now.Day

        ' A stored day of 0 means no date has been recorded yet: today's day, month and year are
        ' saved and nothing else is checked on this tick.
        If My.Settings.Day_Validation = 0 Then
            My.Settings.Day_Validation = Day_Today

            Dim Month As Integer = DateTime.Now.Month
            My.Settings.Month_Validation = Month

            Dim Year_ As Integer = DateTime.Now.Year
            My.Settings.Year_Validation = Year_

            My.Settings.Save()
            Exit Sub
        End If

        ' iDaysInMonth is the length of the stored month, even when today falls in a later month.
        Dim iDaysInMonth As Integer = DateTime.DaysInMonth(My.Settings.Year_Validation,
                                                           My.Settings.Month_Validation)


        ' VB_Days counts the days left in the stored month after the stored day; stored 10 March
        ' gives 31 - 10 = 21, so FP_Days = 30 - 21 = 9.
        Dim VB_Days As Integer = iDaysInMonth - My.Settings.Day_Validation

        Dim FP_Days As Integer = 30 - VB_Days

        If My.Settings.Copy_Activated_Validation = True Then

            ' Example: stored 10 March, today the 25th: value1 = 21 - (31 - 25) = 15, which is at
            ' least 10, so the key checks below run.
            If VB_Days >= 15 Then

                Dim value1 As Integer = VB_Days - (iDaysInMonth - Day_Today)

                ' A value below 10 ends the tick without checking the key, local file or PC name.
                If value1 < 10 Then Exit Sub



                ' Missing Local copy or empty

                If file_local(Pc_Count(My.Settings.Product_Key_Validation) - 1,
                              My.Settings.Product_Key_Validation) = True Then

                    ' This is the dir on the hard drive. May have been deleted
                    If DetectDirectory(My.Settings.Product_Key_Validation) = False Then


                        ' Clearing the flag before the dialog opens means a later check takes the
                        ' not-activated branch unless the dialog sets it again.
                        My.Settings.Copy_Activated_Validation = False

                        MessageBox.Show("Product key supplied may be invalid")

                        Dim f1 As New frmvalidate
                        f1.ShowDialog()

                        Exit Sub

                    End If


                    ' email is used. PC name does not correspond to email.
                    ' Maybe PC name from this com has changed
                    If DetectPCName(Pc_Count(My.Settings.Product_Key_Validation) - 1,
                                    My.Settings.Product_Key_Validation, PeriodPc) = False Then

                        My.Settings.Copy_Activated_Validation = False

                        MessageBox.Show("Product key supplied may be invalid")

                        Dim f2 As New frmvalidate
                        f2.ShowDialog()

                        Exit Sub

                    End If

                End If

            Else '**** second part of the grace period only if VB_Days < 15 Days

                ' Example: stored 20 March gives VB_Days 11 and FP_Days 19; with today the 25th,
                ' value1 = 19 - (30 - 25) = 14, so the checks run.
                If FP_Days < 16 Then Exit Sub
                ' value1
                Dim value1 As Integer = FP_Days - (30 - Day_Today)

                If value1 < 10 Then
                    Exit Sub
                End If

                ' null file file, no activation
                If file_local(Pc_Count(My.Settings.Product_Key_Validation) - 1,
                              My.Settings.Product_Key_Validation) = True Then

                    ' This is the dir on the hard drive. May have been deleted
                    If DetectDirectory(My.Settings.Product_Key_Validation) = False Then

                        My.Settings.Copy_Activated_Validation = False

                        MessageBox.Show("Product key supplied may be invalid")

                        Dim f3 As New frmvalidate
                        f3.ShowDialog()

                        Exit Sub
                    End If


                    ' email is used. PC name does not correspond to email.
                    ' Maybe PC name from this com has changed
                    If DetectPCName(Pc_Count(My.Settings.Product_Key_Validation) - 1,
                                    My.Settings.Product_Key_Validation, PeriodPc) = False Then

                        My.Settings.Copy_Activated_Validation = False

                        MessageBox.Show("Product key supplied may be invalid")

                        Dim f4 As New frmvalidate
                        f4.ShowDialog()

                        Exit Sub
                    End If


                End If
            End If
        Else 'if the user has not a genuine product key

            ' GracePeriod_PC returning True means the grace period is over, and the validation
            ' dialog opens in place of the update check.
            If GracePeriod_PC(PeriodPc, "PeriodGrace") = True Then

                MessageBox.Show("Grace period has finished. A product key must be provided to continue")

                Dim f As New frmvalidate
                f.ShowDialog()


            ElseIf My.Settings.Copy_Activated_Validation = False Then

                ' In this branch the flag is False, so this is the path taken whenever the grace
                ' period has not ended.
                Web_Update_AtLoad.Main()

            Else

                Web_Update_AtLoad.Main()
                LinkLabel2.Text = "The product is activated"

            End If


        End If

    End Sub

    ''' <summary>
    ''' Each pair of listed keys maps to one number, rising from 5 to 50; callers subtract 1 from
    ''' the result before using it.
    ''' </summary>
    Private Function Pc_Count(ByVal key As String) As Integer

        Select Case key

            Case "<PRODUCT_KEY_01>"
                ' Assigning an Integer to the String parameter stores its text, which CInt turns
                ' back into a number on return.
                key = 5

            Case "<PRODUCT_KEY_02>"
                key = 5

            Case "<PRODUCT_KEY_03>"
                key = 10

            Case "<PRODUCT_KEY_04>"
                key = 10

            Case "<PRODUCT_KEY_05>"
                key = 20

            Case "<PRODUCT_KEY_06>"
                key = 20

            Case "<PRODUCT_KEY_07>"
                key = 30

            Case "<PRODUCT_KEY_08>"
                key = 30

            Case "<PRODUCT_KEY_09>"
                key = 40

            Case "<PRODUCT_KEY_10>"
                key = 40

            Case "<PRODUCT_KEY_11>"
                key = 50

            Case "<PRODUCT_KEY_12>"
                key = 50

        End Select

        ' A key matching no Case reaches CInt as its own text, so only numeric text converts
        ' without throwing.
        Return CInt(key)

    End Function

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim frm As New frmActivationInfo

        frm.ShowDialog(Me)
    End Sub

    Private Sub btnOpenChart_Click(sender As Object, e As EventArgs) Handles btnOpenChart.Click

        Dim fdc As New frmchart

        fdc.ShowDialog(Me)

    End Sub

    ' Mono: a box the pointer reached over its caption is not selected, and its open drop-down kept Enter's key-up from it.
    Private Sub tstxtHowMuch_GotFocus(sender As Object, e As EventArgs) Handles tstxtHowMuch.GotFocus, tstxtHowManyFromMenu.GotFocus
        ' Calling Select on the tool-strip item gives it the selection, so the Enter key-up
        ' handled below reaches it.
        DirectCast(sender, ToolStripItem).Select()
    End Sub

    ' Mono: Enter in an open drop-down clicks its selected box and closes it: the box gets only the key-up.
    Private Sub tstxtHowMuch_Click(sender As Object, e As KeyEventArgs) Handles tstxtHowMuch.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                Dim X As Integer
                ' CDbl accepts decimal text, and CInt rounds half to even, so "2.5" gives an upper
                ' bound of CInt(2.5) = 2. Non-numeric text throws and shows the message. A value
                ' of 0 or less runs no iteration and shows nothing.
                For X = 1 To CInt(CDbl(tstxtHowMuch.Text))
                    ' Each pass adds one row through the binding navigator's add button, then
                    ' renumbers the grid so the new row shows its number.
                    BindingNavigatorAddNewItem.PerformClick()
                    setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
                Next
            End If
        Catch ex As Exception
            MessageBox.Show("Please write a positive number", "Add row info", MessageBoxButtons.OK, MessageBoxIcon.None)
        End Try
    End Sub

    Private Sub CreateToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CreateToolStripMenuItem1.Click
        Dim fdb As New db_new

        fdb.ShowDialog()
    End Sub

    Private Sub DeleteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem1.Click
        Dim fdb_del As New db_delete

        fdb_del.ShowDialog()
    End Sub

    Private Sub CreateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateToolStripMenuItem.Click
        Dim fnt As New table_new

        fnt.ShowDialog()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim ftd As New table_delete

        ftd.ShowDialog()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        Dim ftu As New table_update

        ftu.ShowDialog()
    End Sub

    Private Sub CreateChangeDeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateChangeDeleteToolStripMenuItem.Click
        Dim f_main As New frm_adduser

        f_main.ShowDialog()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        Dim f_s As New frmSettings

        f_s.ShowDialog(Me)
    End Sub

    Private Sub RunAtStartupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunAtStartupToolStripMenuItem.Click
        ' Saves the current settings, disposes the form and ends this thread's message loop.
        My.Settings.Save()

        ' Settings are saved first because ExitThread ends this thread's message loop without
        ' calling Close on the forms. Under Mono, while the main form's start-up still runs (splash up),
        ' ExitThread leaves the program running; disposing the form ends the application's context.
        Dispose()
        Application.ExitThread()
    End Sub

    Private Sub nti1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles nti1.MouseDoubleClick
        ' Double-clicking the tray icon toggles the form: a hidden form is shown, restored to
        ' normal size and brought to the front; a visible one is minimised and hidden.
        If Me.Visible = False Then
            Me.Visible = True

            Me.WindowState = FormWindowState.Normal

            Me.Activate()
            ' The cursor is reset on restore in case a wait cursor was left set while the form was
            ' hidden.
            Cursor = Cursors.Default
        ElseIf Me.Visible = True Then
            Me.WindowState = FormWindowState.Minimized
            Me.Visible = False
        End If
    End Sub

    Private Sub btnFeedback_Click(sender As Object, e As EventArgs) Handles btnFeedback.Click
        Dim frm As New frmFeedback

        frm.ShowDialog(Me)
    End Sub

    Private Sub ShowHideColumnToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ShowHideColumnToolStripMenuItem1.Click
        showHide()
    End Sub

    Private Sub cbShowAgain_CheckedChanged(sender As Object, e As EventArgs) Handles cbShowAgain.CheckedChanged
        ' The choice is saved at once, so it holds even if the program does not close normally.
        If cbShowAgain.Checked = True Then
            My.Settings.Show_Welcome_Msg = True
        Else
            My.Settings.Show_Welcome_Msg = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub llActivate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llActivate.LinkClicked
        Dim f As New frmvalidate
        f.ShowDialog(Me)
    End Sub

    Private Sub llKnow_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llKnow.LinkClicked
        Dim frm As New frmActivationInfo

        frm.ShowDialog(Me)
    End Sub

    Private Sub llemail_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llEmail.LinkClicked
        Dim frm As New frmEmail

        frm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The help file is expected beside the executable; Process.Start opens it through the shell's
    ''' file association, and no Catch here means a missing file or association raises its error to
    ''' the caller.
    ''' </summary>
    Private Sub llRead_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llRead.LinkClicked
        ' Open a doc.
        Dim chemin As String = Application.StartupPath & "\dochelp.chm"

        Process.Start(chemin)
    End Sub

    Private Sub btnShowHow_Click(sender As Object, e As EventArgs) Handles btnShowHow.Click
        Dim frm As New frmHowTo

        frm.ShowDialog(Me)
    End Sub

    Private Sub llFeedback_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llFeedback.LinkClicked
        Dim frm As New frmFeedback

        frm.ShowDialog(Me)
    End Sub

    Private Sub btnFloatingTable_Click(sender As Object, e As EventArgs) Handles btnFloatingTable.Click
        ' The current table name goes into My.Settings before the floating window is created, and
        ' Show does not block, so several can be open at once.
        My.Settings.Login_Table_Cnn = txthidetable.Text

        Dim FM As New frmFloatTable

        FM.Show()
    End Sub

    ''' <summary>
    ''' Opens a window for the grid's current row when its current cell is selected; with no current
    ''' cell the access throws and the Catch ends the handler quietly.
    ''' </summary>
    Private Sub btnRowInWindow_Click(sender As Object, e As EventArgs) Handles btnRowInWindow.Click
        Try
            Dim iRowN__ As Integer

            If DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.Selected = True Then
                iRowN__ = DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentRow.Index
                ' send the indx __  to the form frmRowInWindow

                My.Settings.ds_Row_in_Windows = ds

                ' The row index is stored as text; the DataSet and its first table are stored next
                ' to it, all before the window is created.
                My.Settings.int_Row_in_Window = CStr(iRowN__)

                dt = ds.Tables(0)
                My.Settings.str_Row_in_Window = dt

                Dim fr As New frmRownInWindow

                fr.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ' Mono: on the key-up, as tstxtHowMuch.
    Private Sub tstxtHowManyFromMenu_Click(sender As Object, e As KeyEventArgs) Handles tstxtHowManyFromMenu.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then

                Dim X As Integer

                ' Same rule as tstxtHowMuch: decimal text is rounded by CInt, a value of 0 or less
                ' adds no rows, and non-numeric text shows the message.
                For X = 1 To CInt(CDbl(tstxtHowManyFromMenu.Text))
                    BindingNavigatorAddNewItem.PerformClick()
                    setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
                Next
            End If
        Catch ex As Exception

            MessageBox.Show("Please write a positive number", "Add row info", MessageBoxButtons.OK, MessageBoxIcon.None)

        End Try
    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        Dim f As New frmExportOption

        f.ShowDialog()
    End Sub

    Private Sub ImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportToolStripMenuItem.Click
        Dim f As New frmWizard

        f.ShowDialog(Me)
    End Sub

    Private Sub VisualizationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VisualizationToolStripMenuItem.Click
        Dim f1 As New frmchart

        f1.ShowDialog(Me)
    End Sub

    Private Sub tmrMainSave_Tick(sender As Object, e As EventArgs) Handles tmrMainSave.Tick

        Me.Cursor = Cursors.WaitCursor

        ' The timer stops first, so one start gives exactly one save attempt.
        tmrMainSave.Stop()

        ' GetChanges returns Nothing when ds has no added, changed or deleted rows, which ends the
        ' tick with a message.
        Dim dsChanges As DataSet = ds.GetChanges

        If dsChanges Is Nothing Then
            'data not changed
            MsgBox("No changes found!", MsgBoxStyle.Exclamation, "Save info")
            Me.Cursor = Cursors.Default
            ' A white save button shows that there is nothing unsaved.
            btnSave1.BackColor = Color.White
            Exit Sub
        End If

        pbSaving.Maximum = 100
        pbSaving.Visible = True
        pbSaving.Value = 1

        If tsddbMessage.Visible = True Then
            ' The bar counts from 1 to 100 in 99 steps of 25 ms, about 2.5 seconds on the UI
            ' thread, before any data is saved; it does not track the save itself.
            While pbSaving.Value < 100
                pbSaving.Value += 1
                Thread.Sleep(25)
            End While

            pbSaving.Visible = False
            tsddbMessage.Visible = True
        Else

            While pbSaving.Value < 100
                pbSaving.Value += 1
                Thread.Sleep(25)
            End While

            pbSaving.Visible = False
        End If

        ' ds is stored in My.Settings just before save_changes_table runs.
        My.Settings.ds_Row_in_Windows = ds

        save_changes_table()

        ' The cursor is reset only when the save returns normally; an exception leaves the wait
        ' cursor showing.
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnChartData_Click(sender As Object, e As EventArgs) Handles btnChartData.Click
        Dim f As New frmchart

        f.ShowDialog(Me)
    End Sub

    Private Sub LoadAnImageOnTheCellToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadAnImageOnTheCellToolStripMenuItem.Click
        Dim diagOpen As New OpenFileDialog
        With diagOpen
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            .RestoreDirectory = True
            .Multiselect = False
            .DefaultExt = ".png"
            .Filter = "Image Files (*.png)|*.png|JPG (*.jpg)|*.jpg|BMP (*.bmp)|*.bmp|GIF (*.gif)|*.gif|All files (*.*)|*.*"
        End With
        If diagOpen.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The whole file becomes a byte array written into the current cell, so that cell's
            ' column must accept binary data.
            Dim bytPhoto As Byte() = GetPhoto(diagOpen.FileName)

            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.Value = bytPhoto
        End If
    End Sub

    ''' <summary>
    ''' Shared, so it uses no form state: it reads the whole file into memory in one call.
    ''' </summary>
    Public Shared Function GetPhoto(filePath As String) As Byte()
        Dim photo As Byte()
        Dim fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
        Dim reader As New BinaryReader(fs)
        ' CInt of the stream length limits this to files under 2 GB; larger lengths overflow and
        ' throw.
        photo = reader.ReadBytes(CInt(fs.Length))
        reader.Close()
        fs.Close()

        Return photo
    End Function

    Private Sub AdvancedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedToolStripMenuItem.Click
        Dim frm As New frmAddRow

        frm.ShowDialog(Me)
    End Sub

    Private Sub AdvancedToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AdvancedToolStripMenuItem1.Click
        Dim frm As New frmRemoveRow

        frm.ShowDialog(Me)
    End Sub

    Private Sub btnTableOfChanges_Click(sender As Object, e As EventArgs) Handles btnTableOfChanges.Click
        ' The dialog is created only after ds is stored in My.Settings.
        My.Settings.ds_Row_in_Windows = ds '  must be saved before comparison

        Dim frm As New frmComparisonChanges

        frm.ShowDialog(Me)
    End Sub

    Private Sub BrowserRowInWindowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrowserRowInWindowsToolStripMenuItem.Click
        Try
            Dim iRowN__ As Integer

            ' Same hand-over as btnRowInWindow, started from the menu: the row index, ds and its
            ' first table are stored in My.Settings before the row window is created.
            If DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.Selected = True Then
                iRowN__ = DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentRow.Index

                My.Settings.ds_Row_in_Windows = ds
                ' send the indx __  to the form frmRowInWindow
                My.Settings.int_Row_in_Window = CStr(iRowN__)

                dt = ds.Tables(0)
                My.Settings.str_Row_in_Window = dt

                Dim fr As New frmRownInWindow

                fr.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click

        ' ds is copied into My.Settings before the backup dialog is created.
        My.Settings.ds_Row_in_Windows = ds

        Dim f As New frmBackup

        f.ShowDialog(Me)
    End Sub

    Private Sub btnCalculation_Click(sender As Object, e As EventArgs) Handles btnCalculation.Click

        ' ds is copied into My.Settings before the calculation dialog is created.
        My.Settings.ds_Row_in_Windows = ds

        Dim fc As New frmCalculation

        fc.ShowDialog(Me)

    End Sub

    Private Sub btnTopDuplicate_Click(sender As Object, e As EventArgs) Handles btnTopDuplicate.Click

        My.Settings.DataTable_value = dt ' this is a Datatable which must be converted into Dataset

        Dim fd As New frmTopDuplicates

        fd.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Acts as a toggle: an open side panel is closed and the method exits; a closed one is opened
    ''' and the column list is refilled.
    ''' </summary>
    Private Sub sortCol()
        If scMainTabControl.Panel2Collapsed = True Then
            scMainTabControl.Panel2Collapsed = False
            ' Mono does not open Panel2 when Panel1 collapses; the show/hide panel may have collapsed it.
            scSideRigth.Panel2Collapsed = False
            ' Panel2 is opened before Panel1 collapses, because a SplitContainer must keep at
            ' least one panel shown.
            scSideRigth.Panel1Collapsed = True
        Else
            scMainTabControl.Panel2Collapsed = True

            Exit Sub
        End If

        ' The list is rebuilt from dt's columns on each opening, all unchecked, so earlier ticks
        ' are lost and new columns appear.
        clb2.Items.Clear()

        For Each i As DataColumn In dt.Columns
            clb2.Items.Add(i.ColumnName, False)
        Next
    End Sub

    Private Sub lblToolTips_Click(sender As Object, e As EventArgs) Handles lblToolTips.Click

        ' Only Yes opens the backup dialog, after ds is copied into My.Settings; No closes the
        ' message and nothing else happens.
        Dim result As DialogResult = MessageBox.Show("Note that you can make a backup to protect data" & vbCrLf &
                                                     "Do you want to continue?", "Backup of Table",
                                                     MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            My.Settings.ds_Row_in_Windows = ds

            Dim f As New frmBackup

            f.ShowDialog(Me)
            Exit Sub
        End If
    End Sub
End Class
