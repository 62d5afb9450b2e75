' TEMPORARY scaffold (issue 3) - delete when the real classes exist
Public Class frmLogin
Inherits Form
End Class
Public Class frmCnnSatus
Inherits Form
End Class
