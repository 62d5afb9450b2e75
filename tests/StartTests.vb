' The program starts as My.Application starts it, on the saved connection.
Public Class StartTests
    <Test>
    Public Sub StartsWithSplashThenMainWindowOnSavedConnection()
        ' Login saves the test database as the connection the program starts on.
        TestApp.Login()
        Dim app = NORVEDEX.My.MyProject.Application
        Dim splashSeen = False, schemas As String() = Nothing
        ' The timer ticks inside the program's own message loop once Run starts. It notes the
        ' splash, and when the main window lists schemas it copies them and disposes the window.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Application.OpenForms.OfType(Of SplashNew)().Any() Then splashSeen = True
                               Dim m = Application.OpenForms.OfType(Of frmSelectionPanel)().FirstOrDefault()
                               If m IsNot Nothing AndAlso m.Visible AndAlso m.cboSelectdb.Items.Count > 0 Then
                                   t.Stop()
                                   schemas = m.cboSelectdb.Items.Cast(Of Object)().Select(Function(x) x.ToString()).ToArray()
                                   m.Dispose()
                               End If
                           End Sub
        t.Start()
        ' Run(String()) is called through reflection with no arguments, starting the program as
        ' My.Application starts it.
        app.GetType().GetMethod("Run", New Type() {GetType(String())}).Invoke(app, New Object() {New String() {}})
        Assert.IsTrue(splashSeen, "splash shown")
        Assert.Contains("public", schemas)
    End Sub
End Class
