' TEMPORARY scaffold (issue 4)
Public Class frmchart
Inherits Form
End Class
Public Class frmTSQL
Inherits Form
End Class
