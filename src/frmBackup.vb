' Exports data from a DataSet kept in application settings, in one of five modes chosen with three
' radio buttons and two check boxes. Load takes the first table into dt and selects rb1.
' btnBackup_Click asks for a target file and dispatches on the chosen mode. rb1, rb2 and rb3 write
' comma-separated text through originalRows, deletedRows and ModifiedRows, reading each row's
' Original version, while the check boxes write either the XML schema alone or the schema with
' data for the whole DataSet. The CheckedChanged handlers keep all five choices mutually
' exclusive.
Imports System.IO
Imports System.Windows
Public Class frmBackup
    ''' <summary>
    ''' The row states in ds decide what each text export finds. After AcceptChanges there would be
    ''' no deleted or modified rows left to report.
    ''' </summary>
    Dim ds As DataSet
    Dim saveFile As SaveFileDialog
    ''' <summary>
    ''' The first table of ds, assigned in Load. The three text exports read only this table, while
    ''' the XML exports cover all of ds.
    ''' </summary>
    Dim dt As DataTable
    '/*********************Code added by Developer*********************/
    Private Sub frmBackup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'Close form
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmBackup_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "32")
    End Sub

    ''' <summary>
    ''' Load must run before any export, because ds and dt are assigned only here. Setting rb1 fires
    ''' rb1_CheckedChanged, which clears the other choices.
    ''' </summary>
    Private Sub frmBackup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ds = My.Settings.ds_Row_in_Windows
        dt = ds.Tables(0)
        rb1.Checked = True
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        ' Any exception from the dialog, the file writing or the settings data is shown in a
        ' message box instead of propagating.
        Try
            ' The branches are tested in order, so only the first checked choice is used.
            ' Cancelling any dialog exits without writing a file.
            If rb1.Checked = True Then
                saveFile = New SaveFileDialog()
                saveFile.FileName = "MyBackup"
                saveFile.DefaultExt = ".txt"
                saveFile.Filter = "ELRANEX SQL Backup (*.txt)|*.txt"
                saveFile.RestoreDirectory = True
                If saveFile.ShowDialog() = DialogResult.OK Then
                    Dim file As String = saveFile.FileName
                    originalRows(file)
                    saveFile.Dispose()
                Else
                    Exit Sub
                End If
            ElseIf rb2.Checked = True Then
                saveFile = New SaveFileDialog()
                saveFile.FileName = "MyBackup"
                saveFile.DefaultExt = ".txt"
                saveFile.Filter = "ELRANEX SQL Backup (*.txt)|*.txt"
                saveFile.RestoreDirectory = True
                If saveFile.ShowDialog() = DialogResult.OK Then
                    Dim file As String = saveFile.FileName
                    deletedRows(file)
                    saveFile.Dispose()
                Else
                    Exit Sub
                End If
            ElseIf rb3.Checked = True Then
                saveFile = New SaveFileDialog()
                saveFile.FileName = "MyBackup"
                saveFile.DefaultExt = ".txt"
                saveFile.Filter = "ELRANEX SQL Backup (*.txt)|*.txt"
                saveFile.RestoreDirectory = True
                If saveFile.ShowDialog() = DialogResult.OK Then
                    Dim file As String = saveFile.FileName
                    ModifiedRows(file)
                    saveFile.Dispose()
                Else
                    Exit Sub
                End If
            ElseIf cbOnlyStructure.Checked = True Then
                saveFile = New SaveFileDialog()
                saveFile.FileName = "MyBackup"
                saveFile.DefaultExt = ".xml"
                saveFile.Filter = "ELRANEX SQL Backup (*.xml)|*.xml"
                saveFile.RestoreDirectory = True
                If saveFile.ShowDialog() = DialogResult.OK Then
                    Dim file As String = saveFile.FileName
                    ' Clone copies the structure without any rows, so only the schema is written.
                    Dim mainTable As DataSet = ds.Clone()
                    mainTable.WriteXmlSchema(file)
                    saveFile.Dispose()
                Else
                    Exit Sub
                End If
            Else
                ' If none of the five choices is checked, the click does nothing.
                If cbStructureAndData.Checked = True Then
                    saveFile = New SaveFileDialog()
                    saveFile.FileName = "MyBackup"
                    saveFile.DefaultExt = ".xml"
                    saveFile.Filter = "ELRANEX SQL Backup (*.xml)|*.xml"
                    saveFile.RestoreDirectory = True
                    If saveFile.ShowDialog() = DialogResult.OK Then
                        Dim file As String = saveFile.FileName
                        ' Copy takes both structure and rows. XmlWriteMode.WriteSchema puts the
                        ' schema inline ahead of the data, so the file can be read back with its
                        ' column types.
                        Dim mainTable As DataSet = ds.Copy()
                        mainTable.WriteXml(file, XmlWriteMode.WriteSchema)
                        saveFile.Dispose()
                    Else
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each handler acts only when its own control becomes checked. Unchecking the others raises
    ''' their handlers, which skip their bodies. For example, checking rb2 while rb1 is checked sets
    ''' rb1 to False; rb1_CheckedChanged then runs but does nothing.
    ''' </summary>
    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged
        If rb1.Checked = True Then
            rb2.Checked = False
            rb3.Checked = False
            cbStructureAndData.Checked = False
            cbOnlyStructure.Checked = False
        End If
    End Sub

    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged
        If rb2.Checked = True Then
            rb1.Checked = False
            rb3.Checked = False
            cbStructureAndData.Checked = False
            cbOnlyStructure.Checked = False
        End If
    End Sub

    Private Sub rb3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3.CheckedChanged
        If rb3.Checked = True Then
            rb1.Checked = False
            rb2.Checked = False
            cbStructureAndData.Checked = False
            cbOnlyStructure.Checked = False
        End If
    End Sub

    Private Sub cbOnlyStructure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOnlyStructure.CheckedChanged
        If cbOnlyStructure.Checked = True Then
            rb1.Checked = False
            rb2.Checked = False
            rb3.Checked = False
            cbStructureAndData.Checked = False
        End If
    End Sub

    Private Sub cbStructureAndData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStructureAndData.CheckedChanged
        If cbStructureAndData.Checked = True Then
            rb1.Checked = False
            rb2.Checked = False
            rb3.Checked = False
            cbOnlyStructure.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Deleted rows have no current version, so every value is read through
    ''' DataRowVersion.Original. The StreamWriter creates the file before any check, so an empty
    ''' file remains when nothing is found.
    ''' </summary>
    Private Sub deletedRows(ByVal fileName As String)
        Dim itm As DataRow
        Using writer As TextWriter = New StreamWriter(fileName)
            ' Get the array of deleted rows.
            Dim rowDeleted() As System.Data.DataRow
            rowDeleted = dt.Select(Nothing, Nothing, DataViewRowState.Deleted)

            ' GetChanges returns Nothing when ds holds no deleted rows, and that chooses the
            ' message branch. The rows themselves come from rowDeleted.
            Dim rowDel As DataSet = ds.GetChanges(DataRowState.Deleted)
            If Not (rowDel Is Nothing) Then
                ' The header line joins the column names with commas and leaves no trailing comma.
                ' For example, columns Id and Name give "Id,Name".
                For k As Integer = 0 To (dt.Columns.Count - 1)
                    writer.Write(dt.Columns(k).ColumnName)
                    If Not (k = dt.Columns.Count - 1) Then
                        writer.Write(",")
                    End If
                Next
                writer.WriteLine()
                For Each itm In rowDeleted
                    For k As Integer = 0 To (dt.Columns.Count - 1)
                        ' Values are written unquoted. A DBNull formats as an empty string, so a
                        ' row (1, DBNull) writes "1,".
                        writer.Write(String.Format("{0}", itm(k, DataRowVersion.Original)))
                        If Not (k = dt.Columns.Count - 1) Then
                            writer.Write(",")
                        End If
                    Next
                    writer.WriteLine()
                Next
                ' Closing here flushes the file before the user is told the backup succeeded.
                writer.Close()
                MessageBox.Show("The backup has been successfully done", "Backup of Table", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                writer.Close()
                MessageBox.Show("No deleted row(s) found")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' ModifiedOriginal returns edited rows with their values from before the edits, so the file
    ''' records the prior data, not the changes.
    ''' </summary>
    Private Sub ModifiedRows(ByVal fileName As String)
        Using writer As TextWriter = New StreamWriter(fileName)
            Dim modifiedOrig() As System.Data.DataRow
            modifiedOrig = dt.Select(Nothing, Nothing, DataViewRowState.ModifiedOriginal)

            ' This serves only as a check for modified rows anywhere in ds. The rows that are
            ' written come from dt.
            Dim rowModif As DataSet = ds.GetChanges(DataRowState.Modified)
            If Not (rowModif Is Nothing) Then
                For k As Integer = 0 To (dt.Columns.Count - 1)
                    writer.Write(dt.Columns(k).ColumnName)
                    If Not (k = dt.Columns.Count - 1) Then
                        writer.Write(",")
                    End If
                Next
                writer.WriteLine()
                For Each itm2 In modifiedOrig
                    For k As Integer = 0 To (dt.Columns.Count - 1)
                        writer.Write(String.Format("{0}", itm2(k, DataRowVersion.Original)))
                        If Not (k = dt.Columns.Count - 1) Then
                            writer.Write(",")
                        End If

                    Next
                    writer.WriteLine()
                Next
                writer.Close()
                MessageBox.Show("The backup has been successfully done", "Backup of Table", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                writer.Close()
                MessageBox.Show("No modified row(s) found")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' OriginalRows covers unchanged, modified and deleted rows but leaves out added ones. Reading
    ''' the Original version therefore gives the table as it stood at the last accepted state.
    ''' </summary>
    Private Sub originalRows(ByVal fileName As String)
        Using writer As TextWriter = New StreamWriter(fileName)
            Dim originalRow() As System.Data.DataRow
            originalRow = dt.Select(Nothing, Nothing, DataViewRowState.OriginalRows)

            ' The body is written when at least one row with an original version was selected above.
            If originalRow.Length > 0 Then
                For k As Integer = 0 To (dt.Columns.Count - 1)
                    writer.Write(dt.Columns(k).ColumnName)
                    If Not (k = dt.Columns.Count - 1) Then
                        writer.Write(",")
                    End If
                Next
                writer.WriteLine()
                For Each itm2 In originalRow
                    For k As Integer = 0 To (dt.Columns.Count - 1)
                        writer.Write(String.Format("{0}", itm2(k, DataRowVersion.Original)))
                        If Not (k = dt.Columns.Count - 1) Then
                            writer.Write(",")
                        End If

                    Next
                    writer.WriteLine()
                Next
                writer.Close()
                MessageBox.Show("The backup has been successfully done", "Backup of Table", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                writer.Close()
                MessageBox.Show("No modified row(s) found")
            End If
        End Using
    End Sub
End Class
