Imports System.IO

Public Class FormGrundrechnungsarten
    ''' <summary>
    ''' Licence flag: True when the stored licence code matches this computer or was just created,
    ''' False in demo mode; LoadGrundrechnungsarten reads it to decide whether the question count
    ''' and number range can be changed.
    ''' </summary>
    Dim lizenzstatus As Boolean

    Public Sub New()

        Dim hinweis, lizenz As String

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        hinweis = ""
        ' The same hint text goes on both the number-range combo box and its label, so hovering
        ' over either shows it.
        hinweis = "Höchstes Ergebnis für Additionen (Plus) und Multiplikationen (Mal)"
        hinweis = hinweis & vbCrLf & "und größte Zahl für Subtraktion (Minus) und Division (Durch)"
        ToolTip1.SetToolTip(combozahlenbereich, hinweis)
        ToolTip1.SetToolTip(Label1, hinweis)

        hinweis = "Auswahl 'alle' für beliebige Multiplikationen,"
        hinweis = hinweis & vbCrLf & "Auswahl einer Zahl zum Üben von Mal-Reihen."
        ToolTip1.SetToolTip(comboMultiplikation, hinweis)


        ''''''''''''''''''''''''''''''''''''''''''''''''''
        '           Lizenzerkennung
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        lizenz = My.Computer.Name
        lblPCName.Text = lizenz
        ' GetLizenzstatus always overwrites this value; it must run before
        ' LoadGrundrechnungsarten, which reads the flag to lock the combo boxes in demo mode.
        lizenzstatus = True

        GetLizenzstatus(lizenz)

        LoadGrundrechnungsarten(True)
        ' The worksheet button stays hidden until the name field contains exactly "Admin" (see
        ' txtName_TextChanged).
        ShowHideAdminFelder(False)

    End Sub



    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim hilfe As HilfeDialog
        hilfe = New HilfeDialog
        hilfe.ShowDialog(Me)
        hilfe.Dispose()
    End Sub
    Private Sub btnTextfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextfile.Click
        Dim selectedfilename, name As String
        name = txtName.Text
        ' An empty name falls back to "Fremder", so the file name is never just the prefix.
        If Len(name) = 0 Then name = "Fremder"
        Try
            selectedfilename = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "RechenQuiz\" & "RechenQuizErgebnisliste_" & name & ".txt")
            ' Opens the result list with whatever program the system associates with .txt; if the
            ' file for this name does not exist, the exception is caught below and the user is
            ' asked to try another name.
            Process.Start(selectedfilename)

        Catch ex As Exception
            MessageBox.Show("Keine Datei vorhanden. Versuche es mit einem anderen Namen ('Dein Name')!", "Fehler")
            txtName.Focus()

        End Try
    End Sub

    Private Sub btnstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstart.Click

        Dim rechnform As RechnenForm
        Dim rechndialog As RechnenDialog
        Dim anzahlrechnung, zahlenbereich As Integer
        Dim add, subtr, mult, divis As Integer


        ' These defaults of 10 questions and range 10 stay in effect only if the combo box text
        ' below cannot be converted to an integer; the exceptions are swallowed on purpose.
        anzahlrechnung = 10
        zahlenbereich = 10
        add = 0
        subtr = 0
        mult = 0
        divis = 0


        ' Each arithmetic type is passed on as a 0/1 flag rather than a Boolean.
        If checkaddition.Checked = True Then add = 1
        If checksubtraktion.Checked = True Then subtr = 1
        If checkmultiplikation.Checked = True Then mult = 1
        If checkdivision.Checked = True Then divis = 1

        'für frische Anwendung
        Try
            anzahlrechnung = CInt(comboanzahlrechnungen.Text)
        Catch ex As Exception

        End Try
        Try
            zahlenbereich = CInt(combozahlenbereich.Text)
        Catch ex As Exception

        End Try


        'Setting für Quiz und Zahlengötter
        rechndialog = New RechnenDialog
        rechndialog.ShowDialog(Me)

        ' The dialog's cancel field decides whether the quiz starts at all; on cancel this form
        ' stays open unchanged.
        If rechndialog.cancel = True Then
            Exit Sub
        End If


        'Quizstart
        rechnform = New RechnenForm(anzahlrechnung, zahlenbereich, add, subtr, mult, divis, comboMultiplikation.Text, comboDivision.Text, txtName.Text, CUInt(checkrichtigesergebnis.CheckState), CUInt(checkzahlengott.CheckState), comboAddition.Text, comboSubtraktion.Text)
        rechnform.Show()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Gathers the same settings as btnstart_Click but skips the settings dialog and the two
    ''' check-state options. It opens the worksheet form modally with the title "Übungsblatt", so
    ''' this form stays open afterwards.
    ''' </summary>
    Private Sub btnAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAB.Click
        Dim aberform As ABForm
        Dim anzahlrechnung As Integer
        Dim zahlenbereich As Integer
        Dim add, subtr, mult, divis As Integer


        anzahlrechnung = 10
        zahlenbereich = 10
        add = 0
        subtr = 0
        mult = 0
        divis = 0


        If checkaddition.Checked = True Then add = 1
        If checksubtraktion.Checked = True Then subtr = 1
        If checkmultiplikation.Checked = True Then mult = 1
        If checkdivision.Checked = True Then divis = 1

        'für frische Anwendung
        Try
            anzahlrechnung = CInt(comboanzahlrechnungen.Text)
        Catch ex As Exception

        End Try
        Try
            zahlenbereich = CInt(combozahlenbereich.Text)
        Catch ex As Exception

        End Try

        aberform = New ABForm(anzahlrechnung, zahlenbereich, add, subtr, mult, divis, comboMultiplikation.Text, comboDivision.Text, txtName.Text, comboAddition.Text, comboSubtraktion.Text, "Übungsblatt")
        aberform.ShowDialog(Me)

    End Sub

    Private Sub btnRechentafel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechentafel.Click
        Dim rechenbuch As FormRechentafel
        rechenbuch = New FormRechentafel
        rechenbuch.Show()
        Me.Close()
    End Sub
    Private Sub btnTextrechnungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextrechnungen.Click
        Dim textrechnungen As FormTextrechnungen
        textrechnungen = New FormTextrechnungen
        textrechnungen.Show()
        Me.Close()
    End Sub


    Private Sub comboAddition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboAddition.SelectedIndexChanged
        ' The combo text is compared numerically, so choosing "über Zehner" lifts any range below
        ' 20 to exactly 20; a range of 20 or more is left alone.
        If comboAddition.Text = "über Zehner" And combozahlenbereich.Text < 20 Then
            combozahlenbereich.Text = 20
        End If
    End Sub
    Private Sub comboSubtraktion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboSubtraktion.SelectedIndexChanged
        If comboSubtraktion.Text = "über Zehner" And combozahlenbereich.Text < 20 Then
            combozahlenbereich.Text = 20
        End If
    End Sub


    Private Sub comboMultiplikation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMultiplikation.SelectedIndexChanged

        ' "alle" leaves the current selection untouched; this also means resetting the combo boxes
        ' to "alle" in LoadGrundrechnungsarten does not clear the checkboxes.
        If comboMultiplikation.Text = "alle" Then Exit Sub

        ' Practising one times table switches the quiz to multiplication only.
        checkaddition.Checked = False
        checksubtraktion.Checked = False
        checkdivision.Checked = False
        checkmultiplikation.Checked = True
        ' For a "zufällig" entry the last two characters are read as the number, so text ending in
        ' "10" gives range 100; otherwise the whole text is the row, for example "7" gives range
        ' 70, which covers that row up to 10 times.
        If InStr(comboMultiplikation.Text, "zufällig") Then
            combozahlenbereich.Text = 10 * CDbl(Mid(comboMultiplikation.Text, Len(comboMultiplikation.Text) - 1))
        Else : combozahlenbereich.Text = CDbl(comboMultiplikation.Text) * 10
        End If

    End Sub
    Private Sub comboDivision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboDivision.SelectedIndexChanged
        If comboDivision.Text = "alle" Then Exit Sub
        ' Mirrors the multiplication handler: a chosen division row leaves only division checked
        ' and sets the range to 10 times the chosen number.
        checkaddition.Checked = False
        checksubtraktion.Checked = False
        checkdivision.Checked = True
        checkmultiplikation.Checked = False
        If InStr(comboDivision.Text, "zufällig") Then
            combozahlenbereich.Text = 10 * CDbl(Mid(comboDivision.Text, Len(comboDivision.Text) - 1))
        Else : combozahlenbereich.Text = CDbl(comboDivision.Text) * 10
        End If

    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' The comparison is exact and case-sensitive, so only "Admin" reveals the worksheet
        ' button.
        If txtName.Text = "Admin" Then
            ShowHideAdminFelder(True)
        Else : ShowHideAdminFelder(False)
        End If
    End Sub

    ''' <summary>
    ''' Builds the licence key from the name's first and last character, the sum of all character
    ''' codes, and the second character. For example, "ABC" gives 65+66+67 = 198 and the key
    ''' "AC-198-B".
    ''' </summary>
    Private Function EncryptName(ByVal computername As String) As String
        Dim asciisumme As Integer = 0
        Dim i As Integer = 1
        Dim buchstabe As String = ""
        Dim key As String = ""
        For i = 1 To Len(computername)
            buchstabe = Mid(computername, i, 1)
            asciisumme = asciisumme + Asc(buchstabe)
        Next
        'erster und letzter Buchstabe
        key = ""
        key = key & Mid(computername, 1, 1)
        key = key & Mid(computername, Len(computername), 1)
        key = key & "-" & asciisumme.ToString & "-" & Mid(computername, 2, 1)


        EncryptName = key
    End Function
    Private Sub GetLizenzstatus(ByVal computername As String)
        Dim newlizenz As String = ""

        newlizenz = EncryptName(computername)

        ' Three cases: the stored code matches this computer (licensed), the stored value is still
        ' the initial setting value (first run), or anything else (demo).
        Dim lizenz As String = My.Settings.Lizenzcode.ToString

        If lizenz = newlizenz Then
            ' The window title shows the first four characters of the assembly version string.
            Me.Text = "prinonix - RechenQuiz V" & Mid(My.Application.Info.Version.ToString, 1, 4)
            lizenzstatus = True
            Exit Sub
        End If

        If lizenz = "LIZENZCODE_PLATZHALTER" Then
            Me.Text = "prinonix - RechenQuiz V" & Mid(My.Application.Info.Version.ToString, 1, 4)
            ' On first run the key for this computer is computed and saved, so later starts on the
            ' same computer take the matching branch above.
            My.Settings.Lizenzcode = newlizenz
            My.Settings.Save()
            lizenzstatus = True
            Exit Sub
        End If

        ' A stored code from a different computer falls through to here; the title gets a "_Demo"
        ' suffix and the flag is cleared.
        Me.Text = "prinonix - RechenQuiz V" & Mid(My.Application.Info.Version.ToString, 1, 4).ToString & "_Demo"
        lizenzstatus = False


    End Sub
    Private Sub ShowHideAdminFelder(ByVal show As Boolean)
        btnAB.Visible = show

    End Sub

    ''' <summary>
    ''' The check argument sets the four arithmetic types and the correct-result option; the
    ''' Zahlengott option is always reset to off whatever the argument.
    ''' </summary>
    Private Sub LoadGrundrechnungsarten(ByVal check As Boolean)

        checkaddition.Checked = check
        checksubtraktion.Checked = check
        checkmultiplikation.Checked = check
        checkdivision.Checked = check
        checkrichtigesergebnis.Checked = check
        checkzahlengott.Checked = False

        combozahlenbereich.Text = 100
        ' Demo mode fixes the quiz at 3 questions and disables both the question count and the
        ' range boxes, so btnstart_Click always reads 3 and 100 there.
        If lizenzstatus = False Then
            comboanzahlrechnungen.Text = 3
            comboanzahlrechnungen.Enabled = False
            combozahlenbereich.Enabled = False
        Else
            comboanzahlrechnungen.Text = 10
            comboanzahlrechnungen.Enabled = True
            combozahlenbereich.Enabled = True
        End If
        ' All four selectors return to "alle", which the SelectedIndexChanged handlers ignore.
        comboMultiplikation.Text = "alle"
        comboAddition.Text = "alle"
        comboSubtraktion.Text = "alle"
        comboDivision.Text = "alle"

    End Sub

    ''' <summary>
    ''' Each hover handler colours its button's text, and the matching MouseLeave handler restores
    ''' white.
    ''' </summary>
    Private Sub btnstart_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnstart.MouseHover
        btnstart.ForeColor = Color.FromArgb(RGB(0, 192, 0))
    End Sub

    Private Sub btnstart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnstart.MouseLeave

        ' White is the resting text colour shared by all the buttons handled here.
        btnstart.ForeColor = Color.White
    End Sub

    Private Sub btnInfo_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.MouseHover
        btnInfo.ForeColor = Color.Orange
    End Sub
    Private Sub btnInfo_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.MouseLeave
        btnInfo.ForeColor = Color.White
    End Sub
    Private Sub btnTextfile_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextfile.MouseHover
        btnTextfile.ForeColor = Color.Orange
    End Sub
    Private Sub btnTextfile_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextfile.MouseLeave
        btnTextfile.ForeColor = Color.White
    End Sub
    Private Sub btnclose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.MouseHover
        btnclose.ForeColor = Color.Red
    End Sub
    Private Sub btnclose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.MouseLeave
        btnclose.ForeColor = Color.White
    End Sub
    Private Sub btnAB_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAB.MouseHover
        btnAB.ForeColor = Color.Orange
    End Sub
    Private Sub btnAB_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAB.MouseLeave
        btnAB.ForeColor = Color.White
    End Sub

End Class
