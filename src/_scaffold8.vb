' TEMPORARY scaffold (issue 8)
Public Module Validation
    Function file_local(i As Integer, k As String) As Boolean
Return False
End Function
    Function DetectDirectory(k As String) As Boolean
Return False
End Function
    Function CreateDirectory(k As String) As Boolean
Return False
End Function
    Function CreateFile(i As Integer, k As String) As Boolean
Return False
End Function
    Function delete_local(n As String) As Boolean
Return False
End Function
    Function DetectPCName(i As Integer, k As String, p As String) As Boolean
Return False
End Function
    Function CountLActivationServer(i As Integer, k As String, m As Integer, k2 As String) As Boolean
Return False
End Function
    Function GracePeriod_PC(p As String, f As String) As Boolean
Return False
End Function
    Function file_local_Grace(f As String) As Boolean
Return False
End Function
    Function AppendDataFTP_Grace(f As String) As Boolean
Return False
End Function
End Module
Public Class frmProxy
Inherits Form
End Class
Public Class frmActivationInfo
Inherits Form
End Class
Public Class frmPromotionalCode
Inherits Form
End Class
Public Class Web_update
Public Shared Sub Main()
End Sub
End Class
Public Class Web_Update_AtLoad
Public Shared Sub Main()
End Sub
End Class
Public Class Get_Ip
Public Shared Sub Main()
End Sub
End Class
