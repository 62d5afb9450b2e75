' TEMPORARY scaffold (issue 9)
Namespace Global.Microsoft.Office.Interop.Excel
    Public Class Application
Public Workbooks As Object
Public ActiveWorkbook As Object
Public Property Cells(r As Object, c As Object) As Object
Get
Return Nothing
End Get
Set
End Set
End Property
Public Sub Quit()
End Sub
End Class
    Public Class Workbook
Public ActiveSheet As Object
Public Sub SaveAs(f As Object)
End Sub
Public Sub Close(Optional s As Object = Nothing)
End Sub
End Class
    Public Class Worksheet
Public Application As Application
Public Columns As Object
End Class
    Public Class Style
Public Interior As Object
End Class
End Namespace
Namespace Global.Microsoft.Office.Interop.Outlook
    Public Class Application
Public Session As Object
Public Function CreateItem(t As Object) As Object
Return Nothing
End Function
End Class
    Public Class MailItem
Public [To], Subject, SendUsingAccount, Attachments, HTMLBody As Object
Sub Display()
End Sub
End Class
    Public Class Account
Public AccountType As Object
End Class
    Public Enum OlItemType
olMailItem
End Enum
    Public Enum OlAccountType
olExchange
olImap
olPop3
End Enum
End Namespace
