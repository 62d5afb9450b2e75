' Frm_adduser, opened from the tray menu "User > Create/Change/Delete", creates a user with a
' validity date and privileges, and its third tab drops it.
Public Class UserTests
    <Test>
    Public Sub CreateThenDropUserThroughFrmAddUser()
        ' Errors are ignored, so a missing user does not fail the test and one left from an
        ' earlier run is removed.
        Try : Sql("DROP USER h5_user") : Catch : End Try
        Login()
        ' Yes answers every confirmation the create and drop steps ask.
        AnswerMessageBoxes(DialogResult.Yes)
        ' The fields are filled and Add clicked once the handler has returned, so the form is
        ' fully shown first.
        OnDialog(Of frm_adduser)(Sub(f) f.BeginInvoke(Sub()
                                                          f.txtusername.Text = "h5_user"
                                                          f.txtpassword.Text = "pw"
                                                          f.rbValidUntil.Checked = True
                                                          f.DateTimePicker1.Value = New Date(2031, 5, 17)
                                                          f.btnAdd.PerformClick()
                                                          f.Close()
                                                      End Sub))
        TestApp.Main.CreateChangeDeleteToolStripMenuItem.PerformClick()
        Dim r = Table("SELECT rolcreatedb, rolcreaterole, rolvaliduntil FROM pg_roles WHERE rolname = 'h5_user'")
        Assert.AreEqual(1, r.Rows.Count, "user created")
        ' No privilege box is ticked here, so both flags come from the form's defaults. The
        ' validity timestamp is compared by its date part only, formatted yyyy-MM-dd.
        Assert.AreEqual("True|True|2031-05-17", r.Rows(0)(0) & "|" & r.Rows(0)(1) & "|" & CDate(r.Rows(0)(2)).ToString("yyyy-MM-dd"))
        OnDialog(Of frm_adduser)(Sub(f) f.BeginInvoke(Sub()
                                                          ' Index 2 is the third tab, the one that drops a
                                                          ' user.
                                                          f.TabControl1.SelectedIndex = 2
                                                          f.txtuserdelete.Text = "h5_user"
                                                          f.btnDeleteUser.PerformClick()
                                                          f.Close()
                                                      End Sub))
        TestApp.Main.CreateChangeDeleteToolStripMenuItem.PerformClick()
        ' count(*) returns bigint, read as a Long, hence 0L.
        Assert.AreEqual(0L, Scalar("SELECT count(*) FROM pg_roles WHERE rolname = 'h5_user'"))
    End Sub
End Class
