''' <summary>
''' Fills a help dialog with usage instructions and shows whether the program is licensed on this
''' computer. On load, EncryptName turns the machine name into an expected code, which is compared
''' with the code stored in the application settings. The result label then shows either the
''' licensed code or a demo notice with the machine name. The code button writes the text box back
''' to the settings, so the next load compares against that value.
''' </summary>
Public Class HilfeDialog

    ''' <summary>
    ''' Builds the help text line by line; a doubled vbNewLine leaves an empty line between
    ''' sections.
    ''' </summary>
    Private Sub InfoDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Textinhalte setzen
        Dim Text As String = "- Du kannst alle Grundrechnungsarten, Rechentafeln und Textrechnungen üben."
        Text += vbNewLine & "   Wähle aus dem linken Menü."
        Text += vbNewLine & vbNewLine & "- Namen in das Textfeld 'Dein Name' eingeben."
        Text += vbNewLine & vbNewLine & "- Zahlenbereich auswählen oder als Zahl eingeben."
        Text += vbNewLine & "  - Der Zahlenbereich begrenzt das Ergebnis bei Multiplikationen"
        Text += vbNewLine & "  - und die größte Zahl für Subtraktion und Division."
        Text += vbNewLine & "- Rechnungsart(en) durch Anklicken auswählen."
        Text += vbNewLine & "  - Für das Üben von Malreihen eine Zahl aus dem Auswahlfeld neben 'Multiplikation' auswählen."
        Text += vbNewLine & "  - Für das Üben beliebiger Multiplikationen das Auswahlfeld auf 'alle' belassen."
        Text += vbNewLine & "  - Für das Üben von Textbeispielen, kann die Art im Auswahlfeld gewählt werden."
        Text += vbNewLine & "- Anzahl der Rechnungen auswählen oder als Zahl eingeben."
        Text += vbNewLine & vbNewLine & "- Das richtige Ergebnis kann bei einer falschen Rechnung angezeigt werden."
        Text += vbNewLine & "- Das Punktesystem kann durch Anklicken 'verschärft' werden."
        Text += vbNewLine & "  - Für jedes richtige Ergebnis gibt es Punkte abhängig von der Dauer für die Lösung und dem Zahlenbereich."
        Text += vbNewLine & "- Die Rechnungen werden zufällig zusammengestellt."
        Text += vbNewLine & vbNewLine & "- Am Ende kann die Ergebnisdatei angezeigt werden. (~Eigene Dateien/RechenQuiz/RechenQuizErgebnis.txt)"
        Text += vbNewLine & "- Alle Ergebnisse werden in einer Liste je Spieler gespeichert. Namen eintragen!"
        Text += vbNewLine & "  (~Eigene Dateien/RechenQuiz/RechenQuizErgebnisliste[_Name].txt)"
        Text += vbNewLine & vbNewLine & "- Textrechnungen können je ausgewählter Kategorie über den Button 'bearbeiten' angelegt, geändert und gelöscht werden. "
        Text += vbNewLine & "   (Dafür 'Admin' als Namen eingeben!)"
        Text += vbNewLine & "-  Für jede Kategorie wird eine Datei angelegt: ~Eigene Dateien/RechenQuiz/RechenQuizTextrechnungen[_Kategorie].txt"
        Label1.Text = Text

        Dim dName As String = My.Computer.Name
        Dim code As String
        ToolStripLabel1.Text = dName


        Dim scode As String = ""
        ' The expected code depends only on the computer name, so a stored code matches only on
        ' the machine it was derived for.
        code = Me.EncryptName(dName)
        scode = My.Settings.Lizenzcode.ToString

        ' Either the name-derived code or one fixed code counts as licensed; with the fixed code,
        ' that code is displayed instead of the derived one.
        If scode = code Or scode = "nF!M3tK3" Then
            If scode = "nF!M3tK3" Then code = scode
            txtCode.Text = "lizensiert: " & code
        Else
            txtCode.Text = "Demo: " & dName
        End If

        Label2.Text = "RechenQuiz V" & My.Application.Info.Version.ToString(2)

    End Sub

    Private Sub btnstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstart.Click
        Me.Close()
    End Sub

    Private Sub btnCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCode.Click
        Try
            ' Stores the entire text box content, including any prefix written on load. Any
            ' exception is swallowed, so the success message appears only if both saves complete.
            My.Settings("Lizenzcode") = txtCode.Text
            My.Settings.Save()

            Dim [set] As New My.MySettings()
            [set].Save()
            MessageBox.Show("Lizenzcode erfolgreich geändert!", "Lizenzcode")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Joins the first character, the last character, a dash, the sum of all character codes, a
    ''' dash and the second character. For "PC1": 80+67+49=196, giving "P1-196-C". A one-character
    ''' name such as "A" gives "AA-65-".
    ''' </summary>
    Private Function EncryptName(computername As String) As String
        Dim sum As Integer = 0
        Dim i As Integer = 1
        Dim s As String = ""
        For i = 1 To Len(computername)
            s = Mid(computername, i, 1)
            sum += Asc(s)
        Next
        Dim v As String
        v = ""
        v += Mid(computername, 1, 1)
        v += Mid(computername, Len(computername), 1)
        v = v & "-" & sum.ToString & "-" & Mid(computername, 2, 1)
        Return v
    End Function

End Class
