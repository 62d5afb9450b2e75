Imports Microsoft.Win32

' "Run at start-up" writes the program into HKCU ...\CurrentVersion\Run (Mono's registry).
Public Class SettingsTests
    <Test>
    Public Sub StartUpWritesRunKey()
        Dim f As New frmSettings
        f.Show()
        f.cb1.Checked = True
        AnswerMessageBoxes()
        Click(f.btnStartUp)
        ' Messages holds the text of every message box the poll answered, so its last entry is the
        ' box that btnStartUp's click opened.
        Assert.AreEqual("Your changes have been saved!", Messages.Last())
        Using k = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
            Assert.AreEqual(Application.ExecutablePath, k.GetValue(Application.ProductName))
        End Using
        ' Unticking and clicking again must remove the value, so afterwards the Run key holds
        ' nothing under the product name.
        f.cb1.Checked = False
        Click(f.btnStartUp)
        Using k = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
            Assert.IsNull(k.GetValue(Application.ProductName))
        End Using
    End Sub
End Class
