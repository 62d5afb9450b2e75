' The main window calls main as it closes (frmSelectionPanel.InitialFill.vb); nothing here is read back.
Public Class Get_Ip
    Public Shared Sub main()
    End Sub
End Class
