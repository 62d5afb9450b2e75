Imports SmtpStandIn

' Mail from the program reaches the Outlook stand-in's file or the SMTP
' stand-in, started here on a free loopback port with the mail settings pointed at it.
Public Class MailTests
    <Test>
    Public Sub ReportABugDeliversToSmtpServer()
        Dim server = StartServer()
        TestApp.StartMain()
        TestApp.AnswerMessageBoxes()
        ' The handler fills the form and queues the send with BeginInvoke, so the click runs after
        ' the handler returns, once the dialog is processing messages.
        TestApp.OnDialog(Of frmEmail)(Sub(f)
                                          f.txtUserName.Text = "Ann"
                                          f.txtUserEmail.Text = "ann@example.org"
                                          f.txtBodyMail.Text = "Grid freezes"
                                          f.BeginInvoke(Sub() f.btnSendMail.PerformClick())
                                      End Sub)
        TestApp.Main.ReportABugToolStripMenuItem.PerformClick()
        Dim mail = Message(server)
        StringAssert.Contains("Subject: ELRANEX SQL - Report Issue", mail)
        ' The body may be base64, so the text is also searched in the decoded parts.
        StringAssert.Contains("Grid freezes", Decoded(mail))
    End Sub

    ' "Add Attach" names the file the dialog returned, and the report carries it.
    <Test>
    Public Sub ReportCarriesFileAddedThroughAttachDialog()
        Dim server = StartServer()
        Dim log = Path.Combine(Path.GetTempPath(), "h15_err.txt")
        File.WriteAllText(log, "trace")
        Dim f As New frmEmail
        f.Show()
        f.txtUserName.Text = "Ann"
        f.txtUserEmail.Text = "ann@example.org"
        f.txtBodyMail.Text = "See log"
        ' Queued before the click so the attach dialog returns the log path.
        TestApp.AnswerFileDialog(log)
        f.btnAddAttach.PerformClick()
        ' The label shows ".../" and the file name only, not the folder.
        Assert.AreEqual(".../h15_err.txt", f.lblPath.Text)
        TestApp.AnswerMessageBoxes()
        f.btnSendMail.PerformClick()
        ' The attachment's MIME header carries the file name.
        StringAssert.Contains("name=h15_err.txt", Message(server))
    End Sub

    <Test>
    Public Sub FeedbackDeliversToSmtpServer()
        Dim server = StartServer()
        TestApp.StartMain()
        TestApp.AnswerMessageBoxes()
        TestApp.OnDialog(Of frmFeedback)(Sub(f)
                                             f.rtb1.Text = "Nice tool"
                                             ' As in the bug report, the send is queued so it runs
                                             ' after the dialog is up.
                                             f.BeginInvoke(Sub() f.btnSend.PerformClick())
                                         End Sub)
        TestApp.Main.OpenFeedbackFormToolStripMenuItem.PerformClick()
        Dim mail = Message(server)
        StringAssert.Contains("Subject: ELRANEX SQL - Feedback", mail)
        StringAssert.Contains("Nice tool", Decoded(mail))
    End Sub

    <Test>
    Public Sub PictureEmailWritesMessageWithImage()
        Dim png = MakePicture("h9_pic", Color.Red)
        TestApp.OpenTable("h9_pic")
        Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Outlook")
        ' Counted before the run, and 0 if the folder does not exist yet, so one new file means
        ' one message.
        Dim before = If(Directory.Exists(dir), Directory.GetFiles(dir).Length, 0)
        ' Registered before the double-click; once frmLoadPictureFromCell opens, its email item is
        ' clicked from the form's message loop.
        TestApp.OnDialog(Of frmLoadPictureFromCell)(Sub(f) f.BeginInvoke(Sub() f.ToolsToolStripMenuItemEmail.PerformClick()))
        DoubleClickPicture()
        ' Sorted by last write time, so Last is the newest file, the one just written.
        Dim files = Directory.GetFiles(dir).OrderBy(Function(x) File.GetLastWriteTime(x)).ToArray()
        Assert.AreEqual(before + 1, files.Length, "message written")
        Dim mail = File.ReadAllText(files.Last())
        StringAssert.Contains("filename=""picTemp.png""", mail)
        ' Takes the text after the first "base64" and blank line, cut at the first "-". Base64 has
        ' no "-", so the cut falls at the MIME boundary that follows.
        Dim b64 = mail.Split(New String() {"base64" & vbCrLf & vbCrLf}, StringSplitOptions.None)(1).Split("-"c)(0)
        Using bm As New Bitmap(New MemoryStream(Convert.FromBase64String(b64)))
            ' Pixel (1,1) lies inside the 4x3 image, which MakePicture filled wholly with the
            ' colour.
            Assert.AreEqual(Color.Red.ToArgb(), bm.GetPixel(1, 1).ToArgb())
        End Using
    End Sub

    ' A table whose picture column holds a NULL is drawn.
    <Test>
    Public Sub TableWithNullPictureIsDrawn()
        MakePicture("h16_pic", Color.Red)
        TestApp.Sql("INSERT INTO public.h16_pic (pic) VALUES (NULL)")
        Dim shown As String = Nothing
        ' shown is set only if an exception form opens; the handler closes it so the test goes on.
        TestApp.OnDialog(Of frmExceptionMsg)(Sub(f)
                                                 shown = f.txtError.Text
                                                 f.Close()
                                             End Sub)
        TestApp.OpenTable("h16_pic")
        ' Nothing means the table opened without the exception form.
        Assert.IsNull(shown)
    End Sub

    ' A table name (id, pic bytea) whose one row holds a 4x3 PNG of the given colour; returns its bytes.
    Friend Shared Function MakePicture(name As String, c As Color) As Byte()
        ' The PNG is built in memory first, so the same bytes go into the row and back to the
        ' caller.
        Dim ms As New MemoryStream
        Using bm As New Bitmap(4, 3)
            Using g = Graphics.FromImage(bm)
                g.Clear(c)
            End Using
            bm.Save(ms, Imaging.ImageFormat.Png)
        End Using
        ' Dropped and recreated, so the table holds just this one row until a test adds more.
        TestApp.Sql("DROP TABLE IF EXISTS public." & name)
        TestApp.Sql("CREATE TABLE public." & name & " (id serial PRIMARY KEY, pic bytea)")
        Using cn As New NpgsqlConnection(TestApp.Cnn)
            cn.Open()
            Using cmd As New NpgsqlCommand("INSERT INTO public." & name & " (pic) VALUES (@p)", cn)
                ' Passed as a parameter, so the bytes are stored as bytea without being written
                ' into the SQL text.
                cmd.Parameters.AddWithValue("p", ms.ToArray())
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return ms.ToArray()
    End Function

    ' Double-clicks the picture cell (row 0, column 1) of the table grid, as the user does.
    Friend Shared Sub DoubleClickPicture()
        Dim g = TestApp.Grid()
        ' CurrentCell and selection are set first, so a handler that reads them sees the picture
        ' cell.
        g.CurrentCell = g.Rows(0).Cells(1)
        g.Rows(0).Cells(1).Selected = True
        ' Raise calls the grid's protected OnCellDoubleClick by name; the args are column 1, then
        ' row 0.
        TestApp.Raise(g, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
    End Sub

    Private Function StartServer() As SmtpServer
        ' The folder is new for each call, so Message counts only this server's mail; the settings
        ' then follow s.Port.
        Dim s As New SmtpServer(0, Path.Combine(Path.GetTempPath(), "h9_mail_" & Guid.NewGuid().ToString("N")))
        TestApp.Settings.Smtp_Server = "127.0.0.1"
        TestApp.Settings.Smtp_Port = s.Port
        TestApp.Settings.Smtp_Ssl = False
        Return s
    End Function

    ' The one message the server stored.
    Private Function Message(s As SmtpServer) As String
        ' Stopped before the folder is read; more or fewer than one file fails the test.
        s.Stop()
        Dim files = Directory.GetFiles(s.Folder)
        Assert.AreEqual(1, files.Length, "messages stored")
        Return File.ReadAllText(files(0))
    End Function

    ' The body parts of the message, decoded from base64 where they are so encoded.
    Private Function Decoded(mail As String) As String
        Dim all = mail
        ' Captures the base64 run after each blank line, CR and LF included, which
        ' FromBase64String skips. The decoded text is appended to the raw mail, so asserts can
        ' match either.
        For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(mail, "base64\r\n\r\n([A-Za-z0-9+/=\r\n]+)")
            all &= System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(1).Value))
        Next
        Return all
    End Function
End Class
