' Jobs 17-20: saving, autosave, discarding and the overview of pending changes.
Public Class SaveTests
    Private Shared Sub OpenItems()
        Settings.Str_Rows_Show = "1000"
        Settings.DataSourceBindingSource = Nothing
        MakeTable("h10_save", "a:1", "b:2", "c:3")
        StartMain()
        TestApp.Main.cboSelectdb.SelectedItem = "public"
        WaitFor(Function() FindNode(TestApp.Main.TCTreev, "h10_save") IsNot Nothing, 20000)
        OpenTable("h10_save")
    End Sub

    ' The rows the grid shows, as the grid's edits reach them.
    Private Shared Function View() As DataView
        Return DirectCast(DirectCast(Grid().DataSource, BindingSource).List, DataView)
    End Function

    Private Shared Sub SetName(i As Integer, value As Object)
        View()(i)("name") = value
        View()(i).EndEdit()
    End Sub

    Private Shared Function DbNames() As String()
        Return Table("SELECT name FROM public.h10_save ORDER BY id").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray()
    End Function

    ' Job 17: Main "Save" writes the edited row to the table.
    <Test>
    Public Sub SaveWritesEditToDatabase()
        OpenItems()
        SetName(1, "saved")
        AnswerMessageBoxes()
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() DbNames()(1) = "saved", 20000)
        Assert.IsNull(View().Table.GetChanges())
    End Sub

    ' Job 17 rules: nothing to save is said so; a save the database refuses is reported and the edit
    ' stays pending; opening a table again offers to save pending edits first.
    <Test>
    Public Sub SaveWithNothingRefusedAndOnReopen()
        OpenItems()
        Sql("ALTER TABLE public.h10_save ADD CHECK (name <> 'bad')")
        AnswerMessageBoxes(DialogResult.Yes)
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() Messages.Count = 1, 10000)
        Assert.AreEqual("No changes found!", Messages(0))

        SetName(0, "bad")
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() Messages.Count = 2, 20000)
        StringAssert.Contains("could not be updated", Messages(1))
        Assert.AreEqual("a", DbNames()(0))
        Assert.IsNotNull(View().Table.GetChanges())

        SetName(0, "good")
        OpenTable("h10_save")
        WaitFor(Function() DbNames()(0) = "good", 20000)
        StringAssert.Contains("Do you want to save them?", Messages(2))
    End Sub
End Class
