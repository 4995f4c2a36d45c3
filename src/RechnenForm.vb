' PLACEHOLDER (issue 4)
Public Class RechnenForm
    Inherits Form
    Public Sub New(ByVal anzahlrechnungen As Integer, ByVal zahlenbereich As Integer, ByVal addition As Integer, ByVal subtraktion As Integer, ByVal multiplikation As Integer, ByVal division As Integer, ByVal reihen As String, ByVal reihendiv As String, ByVal spieler As String, ByVal richtigesergebnis As Boolean, ByVal zahlengott As Boolean, ByVal additionArt As String, ByVal subtraktionArt As String)
    End Sub
End Class
