' The import wizard (frmWizard) from a CSV file into a new or an existing table.
Public Class ImportTests
    ''' <summary>
    ''' Runs the wizard once per key option, each into its own table, and asserts what each option
    ''' leaves. With rbKey1 the table gets a third column besides name and qty. With rbkey3 it gets
    ''' no primary key. With rbKey2 it has two columns and one primary key.
    ''' </summary>
    <Test>
    Public Sub CsvIntoNewTableWithColumnKeyGeneratedKeyAndNoKey()
        TestApp.Login()
        Dim csv = WriteCsv("Name,Qty", "apple,3", "pear,5")
        ' Each spelling here must match the literals compared with k in the last two asserts, or
        ' the expected counts fall to the other branch.
        For Each k In {"rbKey2", "rbKey1", "rbkey3"}
            ' Lowercased so the name matches information_schema's table_name, where PostgreSQL
            ' keeps unquoted names folded to lower case; "rbKey2" gives h7_imp_rbkey2.
            Dim t = "h7_imp_" & k.ToLower
            TestApp.Sql("DROP TABLE IF EXISTS public." & t)
            Dim w = OpenWizard(csv)
            ' From the preview this moves to the table-name step; btnNext3 then reaches tab 3,
            ' which RunImport requires.
            w.btnNext1.PerformClick()
            w.txtTableName.Text = t
            CType(w.Controls.Find(k, True)(0), RadioButton).Checked = True
            w.btnNext3.PerformClick()
            RunImport(w)
            Dim dt = TestApp.Table("SELECT name, qty FROM public." & t & " ORDER BY name")
            ' k is the assertion message, so a failure names the variant.
            Assert.AreEqual("apple 3|pear 5", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1))), k)
            Dim cols = TestApp.Table("SELECT column_name FROM information_schema.columns WHERE table_name = '" & t & "'").Rows.Count
            Dim keys = TestApp.Table("SELECT 1 FROM information_schema.table_constraints WHERE table_name = '" & t & "' AND constraint_type = 'PRIMARY KEY'").Rows.Count
            Assert.AreEqual(If(k = "rbKey1", 3, 2), cols, k)
            Assert.AreEqual(If(k = "rbkey3", 0, 1), keys, k)
            ' Each pass opens a new wizard, so the old one is disposed before the next.
            w.Dispose()
        Next
    End Sub

    <Test>
    Public Sub CsvAppendedToExistingTable()
        TestApp.MakeTable("h7_app", "a:1")
        TestApp.Login()
        Dim w = OpenWizard(WriteCsv("name,qty,price", "b,2,2.25"))
        ' With rb2 and a chosen table there is no naming step: one btnNext1 already lands on tab
        ' 3, the step RunImport asserts.
        w.rb2.Checked = True
        w.cboCurrentTables.SelectedItem = "h7_app"
        w.btnNext1.PerformClick()
        RunImport(w)
        Dim dt = TestApp.Table("SELECT id, name, qty, price FROM public.h7_app ORDER BY id")
        ' Every value goes through the invariant culture, so prices read 2.25 whatever the
        ' machine's decimal separator.
        Assert.AreEqual("1 a 1 1.50|2 b 2 2.25", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(x) Convert.ToString(x, Globalization.CultureInfo.InvariantCulture))))))
        ' Lines ended by CR+LF, the last one by nothing: every row comes in, none with a CR.
        TestApp.AnswerMessageBoxes()
        ' Called with no lines only to get a fresh temp path; the next line overwrites its
        ' content.
        Dim crlf = WriteCsv()
        File.WriteAllText(crlf, "name,qty,price" & vbCrLf & "c,3,3.5" & vbCrLf & "d,4,4.5")
        w = OpenWizard(crlf)
        w.rb2.Checked = True
        w.cboCurrentTables.SelectedItem = "h7_app"
        w.btnNext1.PerformClick()
        RunImport(w)
        ' id > 2 keeps just this second import's rows; d, which has no line end, must be there
        ' too.
        Assert.AreEqual("c|d", String.Join("|", TestApp.Table("SELECT name FROM public.h7_app WHERE id > 2 ORDER BY id").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
    End Sub

    <Test>
    Public Sub WrongDelimiterGivesMessageAndCreatesNothing()
        TestApp.Login()
        TestApp.Sql("DROP TABLE IF EXISTS public.h7_wrong")
        TestApp.AnswerMessageBoxes()
        ' preview:=False leaves the delimiter open to change before the preview is built.
        Dim w = OpenWizard(WriteCsv("name,price", "a,1.5"), preview:=False)
        w.cbDelPoint.Checked = True
        w.btnNext.PerformClick()
        w.btnGeneratePreview.PerformClick()
        Assert.IsTrue(TestApp.Messages.Any(Function(m) m.StartsWith("The file cannot be imported")), String.Join("|", TestApp.Messages))
        w.btnNext1.PerformClick()
        ' The wizard stays on tab 1 instead of going on.
        Assert.AreEqual(1, w.tcMain.SelectedIndex)
        w.txtTableName.Text = "h7_wrong"
        w.btnCreateTable.PerformClick()
        TestApp.Pump(300)
        ' count(*) returns a bigint, hence 0L; the pause above lets any creation work run first.
        Assert.AreEqual(0L, TestApp.Scalar("SELECT count(*) FROM information_schema.tables WHERE table_name = 'h7_wrong'"))
    End Sub

    ''' <summary>
    ''' Each call gets its own file, named by a GUID in "N" form. Lines are joined with
    ''' Environment.NewLine and one more is added, so ("a","b") writes a, newline, b, newline, and
    ''' no lines writes just the newline.
    ''' </summary>
    Friend Shared Function WriteCsv(ParamArray lines As String()) As String
        Dim p = Path.Combine(Path.GetTempPath(), "h7_" & Guid.NewGuid().ToString("N") & ".csv")
        File.WriteAllText(p, String.Join(Environment.NewLine, lines) & Environment.NewLine)
        Return p
    End Function

    ' The wizard shown, the file chosen through the CSV button's file dialog, and the preview made.
    Private Shared Function OpenWizard(file As String, Optional preview As Boolean = True) As frmWizard
        Dim w As New frmWizard
        w.Show()
        ' The answer is queued before the click so the dialog the click opens takes this path.
        TestApp.AnswerFileDialog(file)
        w.btnImportCSV.PerformClick()
        Assert.AreEqual(file, w.txtInputFile.Text)
        Assert.AreEqual("CSV", TestApp.Settings.Wizard_Import_Format)
        If preview Then
            w.btnNext.PerformClick()
            w.btnGeneratePreview.PerformClick()
        End If
        Return w
    End Function

    Private Shared Sub RunImport(w As frmWizard)
        Assert.AreEqual(3, w.tcMain.SelectedIndex)
        ' Every timer is set to 1 ms so the timer-driven import steps pass without their waits.
        For Each t In {w.tmr1, w.tmr2, w.tmr3, w.tmr4} : t.Interval = 1 : Next
        w.btnCreateTable.PerformClick()
        ' A run that never shows the congratulation label fails here after 60 000 ms.
        TestApp.WaitFor(Function() w.lblCongratulation.Visible, 60000)
    End Sub
End Class
