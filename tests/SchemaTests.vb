' The Management "Schema" dialogs, opened from the tray menu, create and drop a
' schema of the test database.
Public Class SchemaTests

    Private Function SchemaCount(name As String) As Long
        Return CLng(Scalar("SELECT count(*) FROM information_schema.schemata WHERE schema_name = '" & name & "'"))
    End Function

    ' Db_new lists the schemas and creates the one typed, quoted as typed.
    <Test>
    Public Sub CreateSchemaThroughDbNew()
        Sql("DROP SCHEMA IF EXISTS ""h5 New"" CASCADE")
        Login()
        AnswerMessageBoxes()
        Dim listed = False
        ' Later, in the dialog's own loop, so that the poll answers the message boxes it opens.
        OnDialog(Of db_new)(Sub(f) f.BeginInvoke(Sub()
                                                     listed = FindNode(f, "public") IsNot Nothing
                                                     f.txtSchema.Text = "h5 New"
                                                     f.btnCreate.PerformClick()
                                                     f.Close()
                                                 End Sub))
        TestApp.Main.CreateToolStripMenuItem1.PerformClick()
        Assert.IsTrue(listed, "existing schemas listed")
        Assert.AreEqual(1L, SchemaCount("h5 New"))
        Sql("DROP SCHEMA ""h5 New""")
    End Sub

    ' Db_delete drops the chosen schema with CASCADE, objects and all.
    <Test>
    Public Sub DeleteSchemaThroughDbDelete()
        Sql("DROP SCHEMA IF EXISTS h5_gone CASCADE")
        Sql("CREATE SCHEMA h5_gone")
        Sql("CREATE TABLE h5_gone.t (x integer)")
        Login()
        AnswerMessageBoxes(DialogResult.Yes)
        OnDialog(Of db_delete)(Sub(f) f.BeginInvoke(Sub()
                                                        f.TreeView1.SelectedNode = FindNode(f, "h5_gone")
                                                        f.btnDelete.PerformClick()
                                                        f.Close()
                                                    End Sub))
        TestApp.Main.DeleteToolStripMenuItem1.PerformClick()
        Assert.AreEqual(0L, SchemaCount("h5_gone"))
    End Sub
End Class
