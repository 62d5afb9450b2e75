Imports System.Threading

' What the tests share: the test database, the program's settings and its main window, a message
' pump, and answers to the dialogs and message boxes that the program opens modally.
Module TestApp
    Public ReadOnly Cnn As String = If(Environment.GetEnvironmentVariable("NORVEDEX_TEST_CNN"),
        "Server=127.0.0.1;Port=5432;Database=norvedex_test; UiD= norvedex; Pwd= norvedex")
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly handlers As New List(Of Func(Of Form, Boolean))
    Private WithEvents poll As New System.Windows.Forms.Timer With {.Interval = 100}

    Public ReadOnly Property Settings As NORVEDEX.My.MySettings
        Get
            Return NORVEDEX.My.MySettings.Default
        End Get
    End Property

    Public ReadOnly Property Main As frmSelectionPanel
        Get
            Return NORVEDEX.My.MyProject.Forms.frmSelectionPanel
        End Get
    End Property

    Public Sub Sql(text As String)
        Using c As New NpgsqlConnection(Cnn)
            c.Open()
            Using cmd As New NpgsqlCommand(text, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Table(text As String) As DataTable
        Dim dt As New DataTable
        Using da As New NpgsqlDataAdapter(text, Cnn)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Public Function Scalar(text As String) As Object
        Return Table(text).Rows(0)(0)
    End Function

    ' A table t_name (id serial key, name, qty, price) in public with the given rows ("name:qty").
    Public Sub MakeTable(name As String, ParamArray rows As String())
        Sql("DROP TABLE IF EXISTS public." & name & " CASCADE")
        Sql("CREATE TABLE public." & name & " (id serial PRIMARY KEY, name varchar(50), qty integer, price numeric(10,2))")
        For Each r In rows
            Dim p = r.Split(":"c)
            Sql("INSERT INTO public." & name & " (name, qty, price) VALUES ('" & p(0) & "', " & p(1) & ", " & p(1) & ".5)")
        Next
    End Sub

    ' Stores the test database as the saved connection, in the form the program writes it.
    Public Sub Login()
        Dim b As New NpgsqlConnectionStringBuilder(Cnn)
        Dim enc = New frmSelectionPanel()
        Settings.Login_Server_Cnn = "Server=" & b.Host & ";Port=" & b.Port
        Settings.Login_Database_Cnn = ";Database=" & b.Database
        Settings.Login_User_Cnn = enc.Encrypt("; UiD= " & b.Username, "ntcpx8502")
        Settings.Login_Password_Cnn = enc.Encrypt("; Pwd= " & b.Password, "ujmx6072")
        Settings.Login_Main_Cnn = enc.Encrypt(Cnn, "wcmx7432")
        Settings.NoLogin_Server = b.Host
        Settings.NoLogin_Database = b.Database
        Settings.NoLogin_Schema = "public"
        Settings.Login_Table_Cnn = ""
        Settings.Show_Welcome_Msg = True
        Settings.Save()
        enc.Dispose()
    End Sub

    ' Settings of a PC whose trial (counted from the given day) is not activated, talking to a freshly started
    ' refusing licence server.
    Public Sub FreshTrial(Optional day As Integer = 0, Optional month As Integer = 0, Optional year As Integer = 0)
        Settings.Licence_Server_FTP = "ftp://127.0.0.1:" & LicenceServer.LicenceServer.Start(0) & "/"
        Settings.Update_Server_Url = "http://127.0.0.1:1/"
        Settings.Copy_Activated_Validation = False
        Settings.Product_Key_Validation = ""
        Settings.Proxy_Bool_FTP = False
        Settings.Day_Validation = day
        Settings.Month_Validation = month
        Settings.Year_Validation = year
        Settings.Save()
    End Sub

    ' The main window as the program starts it, connected to the test database.
    Public Function StartMain() As frmSelectionPanel
        Login()
        Main.Show()
        WaitFor(Function() Main.cboSelectdb.Items.Count > 0, 20000)
        Pump(300)
        Return Main
    End Function

    ' The public schema selected in the main window, and the table's node in its tree.
    Public Sub ShowPublic(name As String)
        If Main.cboSelectdb.Text <> "public" Then Main.cboSelectdb.SelectedItem = "public"
        WaitFor(Function() FindNode(Main.TCTreev, name) IsNot Nothing, 20000)
    End Sub

    ' Opens a table of the public schema in the main window's current tab, as a double-click does (the
    ' main window started first if it is not showing).
    Public Sub OpenTable(name As String)
        If Not Main.Visible Then StartMain()
        ShowPublic(name)
        Dim node = FindNode(Main.TCTreev, name)
        node.TreeView.SelectedNode = node
        Main.txttableshow.Text = name
        Main.tmr2.Start()
        WaitFor(Function() Not Main.tmr2.Enabled AndAlso Main.txthidetable.Text = name AndAlso Grid() IsNot Nothing AndAlso Grid().Rows.Count > 0, 20000)
        Pump(300)
    End Sub

    Public Function FindNode(c As Control, text As String) As TreeNode
        For Each tv In AllControls(c).OfType(Of TreeView)()
            Dim q As New Queue(Of TreeNode)(tv.Nodes.Cast(Of TreeNode)())
            While q.Count > 0
                Dim n = q.Dequeue()
                If n.Text = text Then Return n
                For Each ch As TreeNode In n.Nodes : q.Enqueue(ch) : Next
            End While
        Next
        Return Nothing
    End Function

    Public Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each ch As Control In c.Controls
            Yield ch
            For Each d In AllControls(ch) : Yield d : Next
        Next
    End Function

    ' The data grid of the table tab that is showing.
    Public Function Grid() As DataGridView
        Return Main.FndRep
    End Function

    ' The rows the table grid shows, as the grid's edits reach them.
    Public Function View() As DataView
        Return DirectCast(DirectCast(Grid().DataSource, BindingSource).List, DataView)
    End Function

    ' The name column of the grid's rows (the table grid's if none is given), the new row left out.
    Public Function GridNames(Optional g As DataGridView = Nothing) As String()
        Return If(g, Grid()).Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("name").Value)).ToArray()
    End Function

    Public Sub Pump(ms As Integer)
        Dim w = Stopwatch.StartNew()
        While w.ElapsedMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Public Sub WaitFor(cond As Func(Of Boolean), ms As Integer)
        Dim w = Stopwatch.StartNew()
        While Not cond()
            If w.ElapsedMilliseconds > ms Then Throw New TimeoutException("condition not met in " & ms & " ms")
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ' Runs act on the next shown form of type T (a modal dialog the code opens), once; given a type name,
    ' on the next form of that name (Mono's file, font and colour dialogs are its internal DialogForm).
    Public Sub OnDialog(Of T As Form)(act As Action(Of T), Optional typeName As String = Nothing)
        handlers.Add(Function(f)
                         If TypeOf f Is T AndAlso f.Visible AndAlso If(typeName, f.GetType().Name) = f.GetType().Name Then act(DirectCast(f, T)) : Return True
                         Return False
                     End Function)
        poll.Start()
    End Sub

    ' Answers the next file dialog (Mono's, open or save) with the given file.
    Public Sub AnswerFileDialog(file As String)
        Dim bf = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        OnDialog(Of Form)(Sub(f)
                              Dim fd = f.GetType().GetField("owner", bf).GetValue(f)
                              CType(GetType(FileDialog).GetField("fileNameComboBox", bf).GetValue(fd), ComboBox).Text = file
                              CType(GetType(FileDialog).GetField("openSaveButton", bf).GetValue(fd), Button).PerformClick()
                          End Sub, "DialogForm")
    End Sub

    ' Calls a protected or private method of the object (a control's On... method, as the window system raises it).
    Public Function Raise(target As Object, method As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Function

    ' A key pressed on the control, as its KeyDown gets it.
    Public Sub Press(c As Control, k As Keys)
        Raise(c, "OnKeyDown", New KeyEventArgs(k))
        Pump(100)
    End Sub

    ' Clicks a button as a user does: its tab pages shown first (a hidden button does not click).
    Public Sub Click(b As Button)
        For Each page In AllControls(b.FindForm()).OfType(Of TabPage)().Where(Function(t) t.Contains(b))
            DirectCast(page.Parent, TabControl).SelectedTab = page
        Next
        Pump(100)
        b.PerformClick()
    End Sub

    ' Posts a window message to c, as the window system sends it (at c's point 5,5 unless given): a dialog's loop ends
    ' after a message it dispatches, not after a timer's tick.
    Public Sub Post(c As Control, msg As Integer, wParam As Integer, Optional at As Point = Nothing)
        Dim msgType = GetType(Form).Assembly.GetType("System.Windows.Forms.Msg")
        GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static, Nothing, New Type() {GetType(IntPtr), msgType, GetType(IntPtr), GetType(IntPtr)}, Nothing).
            Invoke(Nothing, New Object() {c.Handle, [Enum].ToObject(msgType, msg), New IntPtr(wParam), New IntPtr(If(at.IsEmpty, 5 << 16 Or 5, at.Y << 16 Or at.X))})
    End Sub

    ' Real X events (xdotool), as the mouse and keyboard send them: a click at the middle of the rectangle
    ' of c (xdotool's click arguments: "3" right, "--repeat 2 1" double, "" none), or the given xdotool command. They
    ' are then handled for half a second by Mono's message loop itself: its DoEvents skips what the loop does
    ' first (an open menu takes the keys).
    Public Sub XClick(c As Control, r As Rectangle, Optional click As String = "1")
        Dim p = c.PointToScreen(New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        XDo("mousemove " & p.X & " " & p.Y & If(click = "", "", " click " & click))
    End Sub
    Public Sub XDo(command As String)
        Process.Start(New ProcessStartInfo("xdotool", command) With {.UseShellExecute = False}).WaitForExit()
        Dim quit As New System.Windows.Forms.Timer With {.Interval = 500, .Enabled = True}
        AddHandler quit.Tick, Sub()
                                  quit.Dispose()
                                  GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("PostQuitMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {0})
                              End Sub
        Application.Run(New ApplicationContext)
    End Sub

    ' The dark pixels (the text), or those that match, that the screen shows inside the cell.
    Public Function Ink(c As DataGridViewCell, Optional match As Func(Of Color, Boolean) = Nothing) As List(Of Integer)
        Dim r = c.DataGridView.GetCellDisplayRectangle(c.ColumnIndex, c.RowIndex, False)
        r.Inflate(-2, -2)
        Dim dark As New List(Of Integer)
        Using b As New Bitmap(r.Width, r.Height), g = Graphics.FromImage(b)
            g.CopyFromScreen(c.DataGridView.PointToScreen(r.Location), Point.Empty, r.Size)
            For i = 0 To r.Width * r.Height - 1
                If If(match, Function(p) p.GetBrightness() < 0.3)(b.GetPixel(i Mod r.Width, i \ r.Width)) Then dark.Add(i)
            Next
        End Using
        Return dark
    End Function

    ' A left click on the grid's cell: mouse down and up posted at it.
    Public Sub ClickCell(c As DataGridViewCell)
        Dim r = c.DataGridView.GetCellDisplayRectangle(c.ColumnIndex, c.RowIndex, False)
        Post(c.DataGridView, &H201, 1, New Point(r.X + 5, r.Y + 5))
        Post(c.DataGridView, &H202, 0, New Point(r.X + 5, r.Y + 5))
        Pump(200)
    End Sub

    ' A key struck on the control that has the keys, as Mono's message loop sends it: PreProcessControlMessage, then
    ' key down and its character (if any), then key up; Ctrl is held in Mono's X11 key state and let go before the up,
    ' as xdotool strikes Ctrl+key.
    Public Sub Strike(k As Keys, Optional ch As Char = Nothing)
        Dim kb = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("Keyboard", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Dim state = DirectCast(kb.GetType().GetField("key_state_table", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(kb), Byte())
        state(Keys.ControlKey) = If((k And Keys.Control) = Keys.Control, &H80, 0)
        If SendKey(&H100, k And Keys.KeyCode) AndAlso ch <> Nothing Then SendKey(&H102, AscW(ch))
        state(Keys.ControlKey) = 0
        SendKey(&H101, k And Keys.KeyCode)
        Pump(100)
    End Sub

    ' The message to the focused control of the main window; False if no control there takes it.
    Private Function SendKey(msg As Integer, wParam As Integer) As Boolean
        Dim c = AllControls(Main).FirstOrDefault(Function(x) x.Focused)
        If c Is Nothing Then Return False ' the keys went to another window
        Dim m = Message.Create(c.Handle, msg, New IntPtr(wParam), IntPtr.Zero)
        If c.PreProcessControlMessage(m) = PreProcessControlState.MessageProcessed Then Return False
        Raise(c, "WndProc", m)
        Return True
    End Function

    ' Answers every message box from now on with the given button, keeping its text in Messages.
    Public Sub AnswerMessageBoxes(Optional answer As DialogResult = DialogResult.OK)
        answerWith = answer
        poll.Start()
    End Sub
    Private answerWith As DialogResult = DialogResult.None

    Private Sub poll_Tick(sender As Object, e As EventArgs) Handles poll.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso answerWith <> DialogResult.None Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = answerWith
                f.Close()
                Continue For
            End If
            For Each h In handlers.ToList()
                If h(f) Then handlers.Remove(h) : Exit For
            Next
        Next
    End Sub

    ' Between tests: every window goes, the main window's default instance with it.
    Public Sub CloseAll()
        handlers.Clear()
        answerWith = DialogResult.None
        Messages.Clear()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            Try
                f.Dispose()
            Catch
            End Try
        Next
        NORVEDEX.My.MyProject.Forms.frmSelectionPanel = Nothing
        Pump(50)
    End Sub
End Module
