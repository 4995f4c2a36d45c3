''' <summary>
''' Closes the dialog and records the choice in cancel, which stays True unless start was pressed,
''' even when closed another way.
''' </summary>
Public Class RechnenDialog
    Public cancel As Boolean = True

    Private Sub btnstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstart.Click
        cancel = False
        Me.Close()
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        cancel = True
        Me.Close()
    End Sub
End Class
