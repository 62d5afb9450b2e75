' File > Open > Powershell starts powershell.exe from the PATH (here the stand-in in stubs/PowerShell).
Public Class PowerShellTests
    <Test>
    Public Sub PowershellMenuStartsPowerShell()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", IO.Path.GetFullPath("stubs/PowerShell") & ":" & path)
        ' Mono names a process by its command line.
        Dim terminals = Function() Process.GetProcesses().Where(Function(p) p.ProcessName.EndsWith("xterm")).ToArray()
        Try
            TestApp.StartMain()
            TestApp.Main.PowershellToolStripMenuItem.PerformClick()
            TestApp.WaitFor(Function() terminals().Any(), 10000)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
            For Each p In terminals() : p.Kill() : Next
        End Try
    End Sub
End Class
