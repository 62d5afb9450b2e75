' TEMPORARY scaffold (issue 5)
Public Class db_new
Inherits Form
End Class
Public Class table_new
Inherits Form
End Class
Public Class frmPrimaryKey
Inherits Form
End Class
Public Class frmAddRow
Inherits Form
End Class
