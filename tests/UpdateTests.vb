' The update check at start-up (tmr3) and by hand, against the update-server stand-in.
Public Class UpdateTests
    <Test>
    Public Sub NewerVersionShowsNewVersionAvailableEqualDoesNot()
        ' The running program's version. When the server reports it back unchanged, no notice is
        ' shown.
        Dim v = NORVEDEX.My.MyProject.Application.Info.Version
        FreshTrial(Date.Now.Day, Date.Now.Month, Date.Now.Year)
        ' The value Start returns is placed after the host as the port of the version URL.
        Settings.Update_Server_Url = "http://127.0.0.1:" & UpdateServer.UpdateServer.Start(v.ToString, 0) & "/version"
        StartMain()
        ' Pumped long enough for the start-up check to run.
        Pump(3500)
        Assert.IsFalse(TestApp.Main.tsmiNewVersion.Available, "equal version")
        ' One major version higher, e.g. 2.3.1 becomes 3.0, which the message at the end quotes as
        ' "(3.0)".
        Settings.Update_Server_Url = "http://127.0.0.1:" & UpdateServer.UpdateServer.Start(New Version(v.Major + 1, 0).ToString, 0) & "/version"
        TestApp.Main.tmr3.Start()
        WaitFor(Function() TestApp.Main.tsmiNewVersion.Available, 10000)
        AnswerMessageBoxes()
        TestApp.Main.btnUpdatemenu.PerformClick()
        StringAssert.StartsWith("A new version (" & (v.Major + 1) & ".0) is available.", Messages.Single())
    End Sub
End Class
