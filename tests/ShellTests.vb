' Jobs 58, 59 and 61: exit from the tray; an error in a handler (PowerShell missing) reaching the error dialog.
' Named to run after every other test class: a My.Application.Run under Mono leaves the splash unshown
' in later runs and this run's disposed main window behind.
Public Class WindowExitTests
    ' Runs the program as My.Application starts it; act gets the main window once it is on the saved connection.
    Friend Shared Sub RunProgram(act As Action(Of frmSelectionPanel))
        TestApp.Login()
        Dim done = False
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim m = Application.OpenForms.OfType(Of frmSelectionPanel)().FirstOrDefault()
                               If Not done AndAlso m IsNot Nothing AndAlso m.Visible AndAlso m.cboSelectdb.Items.Count > 0 Then
                                   done = True
                                   t.Stop()
                                   act(m)
                               End If
                           End Sub
        t.Start()
        Dim app = NORVEDEX.My.MyProject.Application
        app.GetType().GetMethod("Run", New Type() {GetType(String())}).Invoke(app, New Object() {New String() {}})
        Assert.IsTrue(done, "main window reached")
    End Sub

    <Test>
    Public Sub TrayExitEndsTheProgram()
        ' If Exit leaves the program running, the main window is disposed after 20 s and the test fails.
        Dim stuck = False
        Dim watch As New Timer With {.Interval = 20000}
        AddHandler watch.Tick, Sub()
                                   watch.Stop()
                                   stuck = True
                                   Application.OpenForms.OfType(Of frmSelectionPanel)().First().Dispose()
                               End Sub
        RunProgram(Sub(m)
                       watch.Start()
                       m.RunAtStartupToolStripMenuItem.PerformClick()
                   End Sub)
        watch.Stop()
        Assert.IsFalse(stuck, "program still running after Exit")
    End Sub
End Class

' Runs after WindowExitTests: after this error path a later My.Application.Run meets its disposed main window.
Public Class WindowsErrorTests
    ' Job 61 through job 58: File > Open > Powershell throws here (no powershell.exe on this machine);
    ' the error reaches the application's handler, which logs it and shows it in frmExceptionMsg.
    <Test>
    Public Sub ErrorInHandlerShowsInErrorDialog()
        TestApp.Settings.ErrorEvent_Log = ""
        Dim shown As String = Nothing
        WindowExitTests.RunProgram(Sub(m)
                       TestApp.OnDialog(Of frmExceptionMsg)(Sub(f)
                                                                shown = f.txtError.Text
                                                                f.btnIgnoreError.PerformClick()
                                                                m.BeginInvoke(Sub() m.RunAtStartupToolStripMenuItem.PerformClick())
                                                            End Sub)
                       m.PowershellToolStripMenuItem.PerformClick()
                   End Sub)
        StringAssert.Contains("Cannot find the specified file", shown)
        StringAssert.Contains("PowershellToolStripMenuItem_Click", shown)
        Assert.AreEqual(shown, TestApp.Settings.ErrorEvent_Log)
    End Sub
End Class
