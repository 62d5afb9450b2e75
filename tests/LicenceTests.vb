Imports System.Reflection

' The trial and activation against the refusing licence-server stand-in; frmProxy.
Public Class LicenceTests
    <Test>
    Public Sub FirstStartKeepsTrialAndTryGoesOnToMainWindow()
        ' With no arguments this is the first start the comment below relies on; the other tests
        ' pass today's date instead.
        FreshTrial()
        StartMain()
        ' At a first start tmr3 only records the day; it opens no frmvalidate.
        WaitFor(Function() Settings.Day_Validation = Date.Now.Day, 10000)
        Assert.IsFalse(Application.OpenForms.OfType(Of frmvalidate)().Any())
        TestApp.Main.tsmiTrial.PerformClick()
        Dim v = Application.OpenForms.OfType(Of frmvalidate)().Single()
        ' A fresh trial shows all 30 days.
        Assert.AreEqual("Remaining day(s) of trial : 30", v.lblRemainingDays.Text)
        v.btnTrial.PerformClick()
        Pump(200)
        ' Either closing or hiding the form counts.
        Assert.IsTrue(v.IsDisposed OrElse Not v.Visible)
        Assert.IsTrue(TestApp.Main.Visible)
    End Sub

    <Test>
    Public Sub ActivatingThroughRefusingServerShowsErrorAndStaysInactive()
        FreshTrial(Date.Now.Day, Date.Now.Month, Date.Now.Year)
        Try
            Dim v As New frmvalidate
            v.Show()
            ' The key is the first entry of the form's own private keys array, read by reflection,
            ' so the click gets as far as the server.
            v.txtProductKey.Text = CType(GetType(frmvalidate).GetField("keys", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(v), String())(0)
            ' Queued before the click so the box does not block it and its text lands in Messages.
            AnswerMessageBoxes()
            v.btnActive.PerformClick()
            Assert.Contains("Server cannot be reached. Try to use Proxy Settings", Messages)
            Assert.IsFalse(Settings.Copy_Activated_Validation)
            ' Still enabled after the failure, so activation can be tried again.
            Assert.IsTrue(v.btnActive.Enabled)
        Finally
            ' In Finally so a failed assert still leaves no product key for later tests.
            Settings.Product_Key_Validation = ""
            Settings.Save()
        End Try
    End Sub

    <Test>
    Public Sub ProxyDialogSavesProxySettings()
        FreshTrial(Date.Now.Day, Date.Now.Month, Date.Now.Year)
        Try
            Dim p As New frmProxy
            p.Show()
            p.chkUseProxy.Checked = True
            p.txtServerPort.Text = "127.0.0.1:3128"
            p.btnOK.PerformClick()
            ' Validation.Ftp gives its requests a proxy from these two settings.
            Settings.Reload()
            ' Reload rereads the stored values, so these asserts prove that btnOK saved them, not
            ' just set them in memory.
            Assert.IsTrue(Settings.Proxy_Bool_FTP)
            Assert.AreEqual("127.0.0.1:3128", Settings.ServerPort_Proxy)
        Finally
            ' Reset even on failure so later tests run without a proxy.
            Settings.Proxy_Bool_FTP = False
            Settings.ServerPort_Proxy = ""
            Settings.Save()
        End Try
    End Sub
End Class
