' Logging in through frmLogin, switching to a saved session, the connection status.
Public Class LoginTests
    ''' <summary>
    ''' The saved-sessions file under the user's application data; tests delete it to see what a
    ''' login writes.
    ''' </summary>
    Private ReadOnly sessions As String = NORVEDEX.My.MyProject.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\DataUsers\UsersSessionsPostgreSQL.xml"

    ''' <summary>
    ''' Host, port and database come from the test connection string; db, when given, replaces only
    ''' the database.
    ''' </summary>
    Private Sub Fill(f As frmLogin, user As String, pw As String, Optional db As String = Nothing)
        Dim b As New NpgsqlConnectionStringBuilder(TestApp.Cnn)
        f.txtServer.Text = b.Host
        f.txtPort.Text = b.Port.ToString()
        f.txtDatabase.Text = If(db, b.Database)
        f.txtUser.Text = user
        f.txtPassword.Text = pw
    End Sub

    ''' <summary>
    ''' The handler is registered before the dialog opens, so it runs on the next frmLogin shown and
    ''' clicks Connect for it.
    ''' </summary>
    Private Sub LoginAs(user As String, pw As String, Optional db As String = Nothing)
        TestApp.OnDialog(Of frmLogin)(Sub(f)
                                          Fill(f, user, pw, db)
                                          f.btnConnect.PerformClick()
                                      End Sub)
    End Sub

    ''' <summary>
    ''' CREATE ROLE has no IF NOT EXISTS in PostgreSQL, so the check sits in a DO block and the call
    ''' can be repeated.
    ''' </summary>
    Private Sub OtherRole()
        TestApp.Sql("DO $$BEGIN IF NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname = 'h3_other') THEN CREATE ROLE h3_other LOGIN PASSWORD 'h3pw'; END IF; END$$")
    End Sub

    <Test>
    Public Sub FirstStartLogsInThroughDialogAndListsSchemas()
        ' An empty saved connection, with the sessions file removed too, makes this a first start.
        TestApp.Settings.Login_Main_Cnn = ""
        TestApp.Settings.Save()
        File.Delete(sessions)
        LoginAs("norvedex", "norvedex")
        TestApp.Main.Show()
        TestApp.WaitFor(Function() TestApp.Main.cboSelectdb.Items.Contains("public"), 20000)
        Assert.AreEqual("norvedex", TestApp.Main.lblshowuser.Text)
        ' Single fails unless exactly one item was saved, and that item must be the user who
        ' logged in.
        Assert.AreEqual("norvedex", XDocument.Load(sessions).Root.Elements("item").Single().Attribute("UserName").Value)
    End Sub

    <Test>
    Public Sub CancelAtFirstStartLeavesAnEmptyMainWindow()
        TestApp.Settings.Login_Main_Cnn = ""
        TestApp.Settings.Save()
        TestApp.OnDialog(Of frmLogin)(Sub(f) f.btnCancel.PerformClick())
        TestApp.Main.Show()
        TestApp.Pump(500)
        Assert.IsTrue(TestApp.Main.Visible)
        ' The schema list stays empty, since no connection was made.
        Assert.AreEqual(0, TestApp.Main.cboSelectdb.Items.Count)
    End Sub

    <Test>
    Public Sub WrongPasswordShowsErrorAndWritesNothing()
        TestApp.Login()
        File.Delete(sessions)
        ' Kept to prove that the failed login leaves the saved connection as it was.
        Dim saved = TestApp.Settings.Login_Main_Cnn
        Dim f As New frmLogin
        f.Show()
        Fill(f, "norvedex", "wrong")
        TestApp.AnswerMessageBoxes()
        f.btnConnect.PerformClick()
        ' Exactly one message box, and it names the password.
        Assert.AreEqual(1, TestApp.Messages.Count)
        StringAssert.Contains("password", TestApp.Messages(0))
        Assert.IsTrue(f.Visible)
        ' Reload reads the stored setting back rather than the in-memory copy.
        TestApp.Settings.Reload()
        Assert.AreEqual(saved, TestApp.Settings.Login_Main_Cnn)
        Assert.IsFalse(File.Exists(sessions))
    End Sub

    <Test>
    Public Sub CtrlAlt1LogsInModelessAndReconnectsMainWindow()
        OtherRole()
        TestApp.StartMain()
        TestApp.AnswerMessageBoxes(DialogResult.Yes)
        ' Calls the main window's key handler by name with Ctrl+Alt+1; any message box it shows is
        ' answered Yes.
        TestApp.Raise(TestApp.Main, "frmCustomerDetails_KeyDown", TestApp.Main, New KeyEventArgs(Keys.Control Or Keys.Alt Or Keys.D1))
        Dim f = Application.OpenForms.OfType(Of frmLogin)().Single()
        ' The main window hides while the login is open and shows again once the new user is
        ' connected.
        Assert.IsFalse(TestApp.Main.Visible)
        Fill(f, "h3_other", "h3pw")
        f.btnConnect.PerformClick()
        TestApp.WaitFor(Function() TestApp.Main.lblshowuser.Text = "h3_other", 20000)
        Assert.IsTrue(TestApp.Main.Visible)
    End Sub

    ' The other user's session is on another database: its schemas are listed and opened there.
    <Test>
    Public Sub UserSessionsSwitchesToSessionSavedByLogin()
        OtherRole()
        ' The test database's name with "_b" added: for a database x this is x_b. CREATE DATABASE
        ' has no IF NOT EXISTS, so the next line checks pg_database first.
        Dim db = New NpgsqlConnectionStringBuilder(TestApp.Cnn).Database & "_b"
        If TestApp.Table("SELECT 1 FROM pg_database WHERE datname = '" & db & "'").Rows.Count = 0 Then TestApp.Sql("CREATE DATABASE " & db)
        File.Delete(sessions)
        TestApp.StartMain()
        LoginAs("h3_other", "h3pw", db)
        ' Each modal login, answered by the handler set just before it, saves one session, so the
        ' file ends up holding h3_other's on x_b and norvedex's.
        Call New frmLogin().ShowDialog(TestApp.Main)
        LoginAs("norvedex", "norvedex")
        Call New frmLogin().ShowDialog(TestApp.Main)
        TestApp.OnDialog(Of frmUserSessions)(Sub(s)
                                                 s.lv1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "h3_other").Selected = True
                                                 s.btnApply.PerformClick()
                                             End Sub)
        ' The sign-in link's handler, raised by name with no event args, leads to frmUserSessions,
        ' where the handler above picks h3_other and applies.
        TestApp.Raise(TestApp.Main, "LinkLabel1_LinkClicked", TestApp.Main.llSignInOut, Nothing)
        TestApp.WaitFor(Function() TestApp.Main.lblshowuser.Text = "h3_other", 20000)
        StringAssert.Contains("h3_other", TestApp.Main.txthidecnn.Text)
        Assert.Contains("public", TestApp.Main.cboSelectdb.Items)
        ' The trailing semicolon keeps a longer database name from matching.
        StringAssert.Contains("Database=" & db & ";", TestApp.Main.txthidecnn.Text)
    End Sub

    <Test>
    Public Sub CnnStatusShowsServerVersion()
        TestApp.StartMain()
        Dim shown As New Dictionary(Of String, String)
        ' Each list row's text and first sub-item go into the dictionary; a repeated text keeps
        ' its last value.
        TestApp.OnDialog(Of frmCnnSatus)(Sub(d)
                                             For Each i As ListViewItem In d.lv1.Items
                                                 shown(i.Text) = i.SubItems(1).Text
                                             Next
                                             d.btnClose.PerformClick()
                                         End Sub)
        TestApp.Main.tsbCnnStatus.PerformClick()
        ' Compares against the server's own version() string and the schema the main window holds.
        Assert.AreEqual(TestApp.Scalar("SELECT version()"), shown("Server version"))
        Assert.AreEqual(TestApp.Main.txthideSchema.Text, shown("Schema"))
    End Sub
End Class
