' PLACEHOLDER (issue 7)
Public Class TextrechnungenDialog
    Inherits Form
End Class
