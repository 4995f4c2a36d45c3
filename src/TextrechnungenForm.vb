' PLACEHOLDER (issue 6)
Public Class TextrechnungenForm
    Inherits Form
    Public Sub New(ByVal kategorie As String, ByVal anzahlrechnungen As Integer, ByVal spieler As String, ByVal richtigesergebnis As Boolean, ByVal zahlengott As Boolean, ByVal countkategorien As Integer)
    End Sub
End Class
