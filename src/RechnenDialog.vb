' PLACEHOLDER (issue 4)
Public Class RechnenDialog
    Inherits Form
    Public cancel As Boolean
End Class
