' Lets the user set the row height of the grid on the selection panel and saves it in the
' settings. Checking cb1 puts the default height into the text box, and editing the text unchecks
' it again. OK applies the text to each row, saves the parsed height, and passes it to FitRows.
Imports System.Globalization

Public Class frmRowHeight
    ''' <summary>
    ''' The default height of 17 is kept as invariant-culture text, compared with the saved height
    ''' on load, and written to the box through cb1.
    ''' </summary>
    Private parse As String = String.Format(CultureInfo.InvariantCulture, "{0}", 17)

    Private Sub frmRowHeight_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmRowHeight_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        txtHeight.Text = My.Settings.RowHeight.ToString(CultureInfo.InvariantCulture)
        If My.Settings.RowHeight = CDbl(parse) Then
            cb1.Checked = True
        End If
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Try
            Dim table As DataGridView = frmSelectionPanel.FndRep
            table.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            table.AllowUserToResizeRows = False
            For Each row As DataGridViewRow In table.Rows
                ' The text is converted implicitly here, before the parse below, so a non-numeric
                ' entry throws into the Catch and the height is not saved.
                row.MinimumHeight = txtHeight.Text
            Next

            ' Invariant parsing expects a period as the decimal separator, whatever the user's
            ' culture.
            My.Settings.RowHeight = Single.Parse(txtHeight.Text, NumberStyles.Float, CultureInfo.InvariantCulture)
            My.Settings.Save()
            ' The rows take the height the next load gives them.
            frmSelectionPanel.FitRows(table, My.Settings.RowHeight)
        Catch ex As Exception
            ' The parse error is reported here, and the form stays open so the value can be
            ' corrected.
            MessageBox.Show("Error parsing value" & vbCrLf & ex.Message, "Row Height", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub cb1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb1.CheckedChanged
        If cb1.Checked = True Then
            txtHeight.Text = Single.Parse(parse, NumberStyles.Float, CultureInfo.InvariantCulture)
            ' Setting the text clears the checkbox, so it is checked again here.
            cb1.Checked = True
        End If
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtHeight_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtHeight.TextChanged
        cb1.Checked = False
    End Sub
End Class
