' Exit from the tray; an error in a handler (PowerShell missing, or in a modal dialog) reaching the error
' dialog, whose Close ends the program; a run-out trial, whose dialog ends the program when closed.
' Named to run after every other test class: a run through My.Application leaves the framework's state
' (its context, the disposed main window) behind.
Public Class WindowExitTests
    ' Runs the program as My.Application starts it; act gets the main window once it is on the saved connection
    ' and must end the program: if it is still running 20 s later, the test ends it (a loop each 20 s) and fails.
    Private Sub RunProgram(act As Action(Of frmSelectionPanel))
        TestApp.Login()
        Dim app = NORVEDEX.My.MyProject.Application
        Dim done = False, stuck = False
        Dim watch As New Timer With {.Interval = 20000}
        AddHandler watch.Tick, Sub()
                                   stuck = True
                                   For Each f In Application.OpenForms.Cast(Of Form)().ToList() : f.Dispose() : Next
                                   app.ApplicationContext.MainForm = Nothing
                                   app.ApplicationContext.ExitThread()
                               End Sub
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim m = Application.OpenForms.OfType(Of frmSelectionPanel)().FirstOrDefault()
                               If Not done AndAlso m IsNot Nothing AndAlso m.Visible AndAlso m.cboSelectdb.Items.Count > 0 AndAlso app.SplashScreen Is Nothing Then
                                   done = True
                                   t.Stop()
                                   watch.Start()
                                   act(m)
                               End If
                           End Sub
        t.Start()
        ' The framework shows the splash once a process; every run shows it, as a start of the program does.
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetField("splashShown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(app, Nothing)
        app.GetType().GetMethod("Run", New Type() {GetType(String())}).Invoke(app, New Object() {New String() {}})
        watch.Stop()
        Assert.IsTrue(done, "main window reached")
        Assert.IsFalse(stuck, "program still running")
    End Sub

    ' The window closed to the tray, Exit chosen from the tray icon's menu.
    <Test>
    Public Sub TrayExitEndsTheProgram()
        RunProgram(Sub(m)
                       Post(m, &H10, 0) ' WM_CLOSE, as its close box sends
                       TestApp.WaitFor(Function() m.nti1.Visible, 5000)
                       Raise(m.nti1, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
                       m.RunAtStartupToolStripMenuItem.PerformClick()
                   End Sub)
    End Sub

    ' The same in a process of its own, with a tray the icon docks into: the process ends with no error at its exit.
    <Test>
    Public Sub TrayExitPrintsNoError()
        Dim tray = Process.Start("sh", "-c 'exec trayer 2>/dev/null'")
        Dim p = Process.Start(New ProcessStartInfo("sh", "-c 'exec mono --debug """ & GetType(Runner).Assembly.Location & """ WindowExitTests.TrayExitEndsTheProgram 2>&1'") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = p.StandardOutput.ReadToEndAsync()
        Dim ended = p.WaitForExit(30000)
        If Not ended Then p.Kill()
        tray.Kill()
        Assert.IsTrue(ended, "process ended")
        StringAssert.Contains("1 passed, 0 failed", output.Result)
        StringAssert.DoesNotContain("FATAL UNHANDLED EXCEPTION", output.Result)
    End Sub

    ' The trial counted from day 1 of another month a year ago has run out. At start tmr3_Tick asks only
    ' the licence server (its list of PCs whose grace period ended), which refuses here, so the dialog is opened
    ' as a user opens it.
    <Test>
    Public Sub RunOutTrialDisablesTryAndClosingEndsTheProgram()
        FreshTrial(1, If(Date.Now.Month = 1, 3, 1), Date.Now.Year - 1)
        Dim tryEnabled = True
        RunProgram(Sub(m)
                       TestApp.OnDialog(Of frmvalidate)(Sub(v)
                                                            tryEnabled = v.btnTrial.Enabled
                                                            Post(v, &H10, 0) ' WM_CLOSE, as its close box sends
                                                        End Sub)
                       ' "Activate the product now!"
                       Raise(m.LinkLabel2, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(m.LinkLabel2.Links(0)))
                   End Sub)
        Assert.IsFalse(tryEnabled, "Try enabled")
    End Sub

    ' File > Open > Powershell throws here (no powershell.exe on this machine);
    ' the error reaches the application's handler, which logs it and shows it in frmExceptionMsg.
    <Test>
    Public Sub ErrorInHandlerShowsInErrorDialogWhoseCloseEndsTheProgram()
        TestApp.Settings.ErrorEvent_Log = ""
        Dim shown As String = Nothing
        RunProgram(Sub(m)
                       TestApp.OnDialog(Of frmExceptionMsg)(Sub(f)
                                                                shown = f.txtError.Text
                                                                Post(f.btnClose, &H201, 1) ' mouse down and up
                                                                Post(f.btnClose, &H202, 0)
                                                            End Sub)
                       ' Clicked from a window message, as a user's click is, so the error takes the program's own path.
                       Dim b As New Button With {.Parent = m}
                       AddHandler b.Click, Sub() m.PowershellToolStripMenuItem.PerformClick()
                       Post(b, &H201, 1)
                       Post(b, &H202, 0)
                   End Sub)
        StringAssert.Contains("Cannot find the specified file", shown)
        StringAssert.Contains("PowershellToolStripMenuItem_Click", shown)
        Assert.AreEqual(shown, TestApp.Settings.ErrorEvent_Log)
    End Sub

    ' From inside a modal dialog: "Get a discount of 20 %" > "Buy now" throws here (no browser); Close ends
    ' the program all the same, and the settings are saved (the error log read back from the file).
    <Test>
    Public Sub ErrorInModalDialogShowsInErrorDialogWhoseCloseEndsTheProgram()
        TestApp.Settings.ErrorEvent_Log = ""
        RunProgram(Sub(m)
                       TestApp.OnDialog(Of frmPromotionalCode)(Sub(d)
                                                                   Post(d.btnBuy, &H201, 1)
                                                                   Post(d.btnBuy, &H202, 0)
                                                               End Sub)
                       TestApp.OnDialog(Of frmExceptionMsg)(Sub(f)
                                                                Post(f.btnClose, &H201, 1)
                                                                Post(f.btnClose, &H202, 0)
                                                            End Sub)
                       m.tsmiGetDiscount.PerformClick()
                   End Sub)
        TestApp.Settings.Reload()
        StringAssert.Contains("btnBuy_Click", TestApp.Settings.ErrorEvent_Log)
    End Sub
End Class
