Imports Npgsql

''' <summary>
''' Reads connection details from the owner form and the live database into a two-column list.
''' </summary>
Public Class frmCnnSatus

    Private Sub frmCnnSatus_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The list gets four rows copied from the owner's text boxes, then the user and server version
    ''' read from the database; if the connection or query fails, a Status row carries the error
    ''' message instead.
    ''' </summary>
    Private Sub frmCnnSatus_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        ' The form must be shown with a frmSelectionPanel as its owner; otherwise this line or the
        ' next throws, outside the Try below.
        Dim main As frmSelectionPanel = Me.Owner
        lv1.Items.Add("Server").SubItems.Add(main.txthidesv.Text)
        lv1.Items.Add("Database").SubItems.Add(main.txthidedb.Text)
        lv1.Items.Add("Schema").SubItems.Add(main.txthideSchema.Text)
        lv1.Items.Add("Table").SubItems.Add(main.txttableshow.Text)
        Try
            Using c As New NpgsqlConnection(main.txthidecnn.Text)
                c.Open()
                Using cmd As New NpgsqlCommand("SELECT current_user, version()", c)
                    Using r As NpgsqlDataReader = cmd.ExecuteReader()
                        ' The query always returns exactly one row, so the result of Read is not
                        ' checked.
                        r.Read()
                        lv1.Items.Add("User").SubItems.Add(r.GetString(0))
                        lv1.Items.Add("Server version").SubItems.Add(r.GetString(1))
                    End Using
                End Using
            End Using
        Catch ex As Exception
            lv1.Items.Add("Status").SubItems.Add(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
