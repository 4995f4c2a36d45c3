' PLACEHOLDER (issue 5)
Public Class RechentafelForm
    Inherits Form
    Public Sub New(ByVal rechenart As String, ByVal zahlenbereich As Integer, ByVal rechenzeichen As String, ByVal spieler As String, ByVal zahlengott As Boolean)
    End Sub
End Class
