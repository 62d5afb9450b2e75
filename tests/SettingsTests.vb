Imports Microsoft.Win32

' Job 51: "Run at start-up" writes the program into HKCU ...\CurrentVersion\Run (Mono's registry).
Public Class SettingsTests
    <Test>
    Public Sub StartUpWritesRunKey()
        Dim f As New frmSettings
        f.Show()
        f.cb1.Checked = True
        AnswerMessageBoxes()
        Click(f)
        Assert.AreEqual("Your changes have been saved!", Messages.Last())
        Using k = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
            Assert.AreEqual(Application.ExecutablePath, k.GetValue(Application.ProductName))
        End Using
        f.cb1.Checked = False
        Click(f)
        Using k = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
            Assert.IsNull(k.GetValue(Application.ProductName))
        End Using
    End Sub

    ' btnStartUp sits on a tab page that is not showing, where PerformClick does nothing.
    Private Sub Click(f As frmSettings)
        f.GetType().GetMethod("btnStartUp_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f.btnStartUp, EventArgs.Empty})
    End Sub
End Class
