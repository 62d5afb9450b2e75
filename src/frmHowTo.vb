''' <summary>
''' The quick-start guide opened from "How it works ..." on the welcome page.
''' </summary>
Public Class frmHowTo

    ''' <summary>
    ''' The form sees Escape pressed in its controls only when KeyPreview is on.
    ''' </summary>
    Private Sub frmHowTo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' The guide is plain text rebuilt on every load, with a blank line (two vbCrLf) between steps.
    ''' Its menu names and shortcuts are only text, so renaming a menu or changing a shortcut needs
    ''' a matching edit here.
    ''' </summary>
    Private Sub frmHowTo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        ' The doubled quotes inside the literal print quote marks around Current schema.
        rtbHowTo.Text =
            "1. Connect: enter server, port, database, user and password in the login window. The connection is kept for the next start." & vbCrLf & vbCrLf &
            "2. Pick a schema: choose it in the ""Current schema"" combo box. The trees of tables, procedures, views and functions are filled from it." & vbCrLf & vbCrLf &
            "3. Open a table: double-click it in the Tables tree (or right-click > Open > In a new tab)." & vbCrLf & vbCrLf &
            "4. Edit: type in the grid cells, or in the input box under the grid. Add and remove rows from the Main tab or the row menu." & vbCrLf & vbCrLf &
            "5. Save: Ctrl+S writes the changes to the database. Main > Discard reverts them." & vbCrLf & vbCrLf &
            "6. Export: Data > Export to (Ctrl+Alt+E) writes the table to XLSX, TXT, XML or HTML." & vbCrLf & vbCrLf &
            "7. Chart: the Chart buttons of the ribbon draw the loaded data as a chart."
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
