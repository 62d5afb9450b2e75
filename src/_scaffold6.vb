' TEMPORARY scaffold (issue 6)
Public Class DataGridViewAutoFilterColumnHeaderCell
Inherits DataGridViewColumnHeaderCell
    Public Sub New(c As DataGridViewColumnHeaderCell)
End Sub
    Public Sub ShowDropDownList()
End Sub
    Public Shared Function GetFilterStatus(d As DataGridView) As String
Return ""
End Function
    Public Shared Sub RemoveFilter(d As DataGridView)
End Sub
End Class
Public Class ValidatedFields
    Public Enum ValidationType
Not_Null
Only_Email
End Enum
    Public Shared Sub AssignValidation(t As TextBox, k As ValidationType)
End Sub
End Class
Public Class frmAddNameView
Inherits Form
End Class
Public Class frmImageProperties
Inherits Form
End Class
Public Class frmHowTo
Inherits Form
End Class
