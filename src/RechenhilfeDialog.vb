''' <summary>
''' Collects a result digit by digit: the constructor shows only as many digit boxes as ergebnis has
''' characters, and OK joins the filled boxes into the text box passed in.
''' </summary>
Public Class RechenhilfeDialog
    Private _txtbox As TextBox
    Public Sub New(ByVal txtbox As TextBox, ByVal ergebnis As Integer, ByVal art As String, Optional ByVal rechnung As String = "Textrechnung")
        InitializeComponent()
        Dim anzahlTextboxen As Integer = 0
        For Each textbox As Control In Me.Controls
            If TypeOf textbox Is TextBox Then
                If textbox.Name <> "txtRechenweg" Then
                    ' A box stays visible when its TabIndex is at most the character count of
                    ' ergebnis, so for 345 (count 3) TabIndex 0 to 3 show.
                    If textbox.TabIndex < Len(Trim(CStr(ergebnis))) + 1 Then
                        textbox.Visible = True
                        textbox.Text = ""
                    Else
                        textbox.Visible = False
                        textbox.Text = ""

                        ' Each hidden box shifts the button and label 27 pixels left to close the
                        ' gap.
                        btnOK.Left = btnOK.Left - 27
                        lblEinerstelle.Left = lblEinerstelle.Left - 27
                    End If
                End If
            End If
        Next
        _txtbox = txtbox
        Me.Text = rechnung
    End Sub
    Private Sub RechenhilfeDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim _ergebnis As String = ""
        For Each textbox As Control In Me.Controls
            If TypeOf textbox Is TextBox Then
                If textbox.Name <> "txtRechenweg" Then
                    If textbox.Text <> "" Then
                        ' Prepending builds the string in reverse Controls order, and empty boxes
                        ' are skipped.
                        _ergebnis = textbox.Text & _ergebnis
                    End If
                End If
            End If
        Next
        ' Replaces the whole text of the box given to the constructor.
        _txtbox.Text = _ergebnis
        Me.Close()
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
