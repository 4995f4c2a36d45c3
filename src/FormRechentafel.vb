''' <summary>
''' Start form of an arithmetic practice program. The user picks one operation with checkboxes that
''' behave like radio buttons, a difficulty per operation and a number range, then opens a practice
''' sheet, a worksheet dialog or one of the other exercise forms. The constructor sets the tooltips,
''' shows the computer name and derives the licence status from that name before LoadTafel runs.
''' That order matters because LoadTafel enables or locks the selection combos according to
''' lizenzstatus. Typing the exact name "Admin" reveals the worksheet button, which
''' ShowHideAdminFelder otherwise keeps hidden.
''' </summary>
Public Class FormRechentafel
    ''' <summary>
    ''' Written only by GetLizenzstatus and read by LoadTafel; False locks every selection combo at
    ''' the defaults LoadTafel sets.
    ''' </summary>
    Dim lizenzstatus As Boolean

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim computername As String
        Dim tooltiptext As String


        tooltiptext = ""
        tooltiptext = "Höchstes Ergebnis für Additionen (Plus) und Multiplikationen (Mal)"
        tooltiptext = tooltiptext & vbCrLf & "und größte Zahl für Subtraktion (Minus) und Division (Durch)"
        ToolTip1.SetToolTip(combozahlenbereich, tooltiptext)
        ToolTip1.SetToolTip(Label1, tooltiptext)

        tooltiptext = "Auswahl 'alle' für beliebige Multiplikationen,"
        tooltiptext = tooltiptext & vbCrLf & "Auswahl einer Zahl zum Üben von Mal-Reihen."
        ToolTip1.SetToolTip(comboMultiplikation, tooltiptext)

        computername = My.Computer.Name
        lblPCName.Text = computername

        ' Every branch of GetLizenzstatus overwrites this value, so the True here does not decide
        ' the result.
        lizenzstatus = True
        GetLizenzstatus(computername)

        ' Addition starts checked and the worksheet button starts hidden until txtName reads
        ' "Admin".
        LoadTafel(True)
        ShowHideAdminFelder(False)

    End Sub

    Private Sub btnclose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim hilfe_popup As HilfeDialog

        hilfe_popup = New HilfeDialog
        hilfe_popup.ShowDialog(Me)
        ' ShowDialog blocks until the help window closes; a form shown modally is not disposed on
        ' close, hence the explicit Dispose.
        hilfe_popup.Dispose()
    End Sub

    Private Sub btnTextfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTextfile.Click
        Dim textfilename As String
        Dim spielername As String

        spielername = txtName.Text
        ' An empty name falls back to "Fremder", so the file looked for becomes
        ' RechenQuizErgebnisliste_Fremder.txt.
        If Len(spielername) = 0 Then
            spielername = "Fremder"
        End If

        Try
            ' Resolves to Documents\RechenQuiz\RechenQuizErgebnisliste_<name>.txt, and
            ' Process.Start opens it with its associated program. Any exception, not only a
            ' missing file, shows the same message and returns focus to the name box.
            textfilename = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "RechenQuiz\" & "RechenQuizErgebnisliste_" & spielername & ".txt")
            System.Diagnostics.Process.Start(textfilename)
        Catch ea As Exception
            MessageBox.Show("Keine Datei vorhanden. Versuche es mit einem anderen Namen ('Dein Name')!", "Fehler")
            txtName.Focus()
        End Try
    End Sub


    Private Sub btnstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstart.Click
        Dim rechenart As String
        Dim zahlenbereich As Integer = 10
        Dim rechenzeichen As String
        Dim rechentafelblatt As RechentafelForm
        Dim rechndialog As RechnenDialog

        'Rechnungsarteninfos
        Try
            ' If the combo text is not an integer, CInt throws and the default of 10 stays; for
            ' example, "abc" gives 10.
            zahlenbereich = CInt(combozahlenbereich.Text)
        Catch ex As Exception
        End Try

        rechndialog = New RechnenDialog
        rechndialog.ShowDialog(Me)
        ' When the dialog reports cancel, nothing happens and this form stays open.
        If rechndialog.cancel = True Then

        Else
            rechenart = ""
            rechenzeichen = ""

            ' The checks run in order, so the last checked box wins; division is tested last and
            ' overrides any other. If nothing is checked, both strings stay empty and are passed
            ' on as they are.
            If checkaddition.Checked = True Then
                rechenart = comboAddition.Text
                rechenzeichen = "+"
            End If
            If checkmultiplikation.Checked = True Then
                rechenart = comboMultiplikation.Text
                rechenzeichen = "x"
            End If
            If checksubtraktion.Checked = True Then
                rechenart = comboSubtraktion.Text
                rechenzeichen = "-"
            End If
            If checkdivision.Checked = True Then
                rechenart = comboDivision.Text
                rechenzeichen = "/"
            End If

            ' Unlike btnTextfile, an empty name is passed unchanged; the new form is shown before
            ' this one closes.
            rechentafelblatt = New RechentafelForm(rechenart, zahlenbereich, rechenzeichen, txtName.Text, checkzahlengott.CheckState)
            rechentafelblatt.Show()

            Me.Close()
        End If

    End Sub

    Private Sub btnAB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAB.Click
        Dim rechnungen As Integer = 10
        ' Division has no code here, so a division-only selection leaves zeichen at 0. If several
        ' boxes are checked, multiplication beats subtraction, which beats addition.
        Dim zeichen As Integer = 0      '0=kein Rechenzeichen, 1=Plus, 2=Minus, 3=Mal
        Dim rechenart As String = ""
        Dim zahlenbereich As Integer = 100
        Dim arbeitsblatt As AB_TafelForm

        If checkaddition.Checked = True Then zeichen = 1
        If checksubtraktion.Checked = True Then zeichen = 2
        If checkmultiplikation.Checked = True Then zeichen = 3

        Try
            zahlenbereich = CInt(combozahlenbereich.Text)
        Catch ex As Exception
        End Try

        Try
            Select Case zeichen
                Case 1
                    rechenart = comboAddition.Text
                Case 2
                    rechenart = comboSubtraktion.Text
                Case 3
                    rechenart = comboMultiplikation.Text
            End Select

            ' Difficulties "2x2" to "5x5" map to 2 to 5 tasks; any other text, including the empty
            ' string when zeichen is 0, keeps 10. For example, "4x4" gives rechnungen = 4.
            Select Case rechenart
                Case "2x2"
                    rechnungen = 2
                Case "3x3"
                    rechnungen = 3
                Case "4x4"
                    rechnungen = 4
                Case "5x5"
                    rechnungen = 5
            End Select
        Catch ex As Exception
        End Try

        ' The worksheet opens modally with "Übungsblatt" as its last argument.
        arbeitsblatt = New AB_TafelForm(rechnungen, zahlenbereich, zeichen, "Übungsblatt")
        arbeitsblatt.ShowDialog(Me)

    End Sub

    Private Sub btnRechnungsarten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRechnungsarten.Click
        Dim rechnungen As FormGrundrechnungsarten

        ' Each of these buttons hands over to another form and closes this one.
        rechnungen = New FormGrundrechnungsarten
        rechnungen.Show()
        Me.Close()
    End Sub

    Private Sub btnTextrechnungen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextrechnungen.Click
        Dim textrechnungen As FormTextrechnungen

        textrechnungen = New FormTextrechnungen
        textrechnungen.Show()
        Me.Close()
    End Sub

    Private Sub comboAddition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboAddition.SelectedIndexChanged
        Dim rechenart As String

        ' Checking the box fires its CheckedChanged handler, which clears the other operations.
        ' The range text is compared numerically and raised to a minimum: "3x3" needs 20 and "4x4"
        ' or "5x5" need 50. For example, a range of 10 with "4x4" becomes 50, while 100 stays 100.
        checkaddition.Checked = True
        rechenart = comboAddition.Text
        Select Case rechenart
            Case "3x3"
                If combozahlenbereich.Text < 20 Then combozahlenbereich.Text = 20
            Case "4x4"
                If combozahlenbereich.Text < 50 Then combozahlenbereich.Text = 50
            Case "5x5"
                If combozahlenbereich.Text < 50 Then combozahlenbereich.Text = 50
        End Select
    End Sub
    Private Sub comboSubtraktion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboSubtraktion.SelectedIndexChanged
        Dim rechenart As String

        ' Applies the same minimum-range rule as addition, for subtraction.
        checksubtraktion.Checked = True
        rechenart = comboSubtraktion.Text
        Select Case rechenart
            Case "3x3"
                If combozahlenbereich.Text < 20 Then combozahlenbereich.Text = 20
            Case "4x4"
                If combozahlenbereich.Text < 50 Then combozahlenbereich.Text = 50
            Case "5x5"
                If combozahlenbereich.Text < 50 Then combozahlenbereich.Text = 50
        End Select
    End Sub
    Private Sub comboMultiplikation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMultiplikation.SelectedIndexChanged
        Dim rechenart As String

        ' Applies the same minimum-range rule as addition, for multiplication.
        checkmultiplikation.Checked = True
        rechenart = comboMultiplikation.Text
        Select Case rechenart
            Case "3x3"
                If combozahlenbereich.Text < 20 Then combozahlenbereich.Text = 20
            Case "4x4"
                If combozahlenbereich.Text < 50 Then combozahlenbereich.Text = 50
            Case "5x5"
                If combozahlenbereich.Text < 50 Then combozahlenbereich.Text = 50
        End Select
    End Sub

    ''' <summary>
    ''' Checking one box clears the others, giving radio-button behaviour. Unchecking does nothing,
    ''' so all boxes can end up unchecked, which the start handlers treat as no operation.
    ''' </summary>
    Private Sub checkAddition_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkaddition.CheckedChanged
        If checkaddition.Checked Then
            checksubtraktion.Checked = False
            checkdivision.Checked = False
            checkmultiplikation.Checked = False
        End If
    End Sub
    Private Sub checkSubtraktion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checksubtraktion.CheckedChanged
        If checksubtraktion.Checked Then
            checkaddition.Checked = False
            checkdivision.Checked = False
            checkmultiplikation.Checked = False
        End If
    End Sub
    Private Sub checkMultiplikation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkmultiplikation.CheckedChanged
        If checkmultiplikation.Checked Then
            checkaddition.Checked = False
            checksubtraktion.Checked = False
            checkdivision.Checked = False
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' The comparison is exact and case-sensitive: only "Admin" shows the admin button, and any
        ' other text hides it again.
        If txtName.Text = "Admin" Then
            ShowHideAdminFelder(True)
        Else : ShowHideAdminFelder(False)
        End If

    End Sub


    ''' <summary>
    ''' Builds a code from the first character, the last character, the sum of all character codes
    ''' and the second character, laid out as first+last-sum-second. For example, "PC1" gives
    ''' 80+67+49 = 196, so the code is "P1-196-C". A one-letter name "A" yields "AA-65-", because
    ''' Mid past the end returns an empty string.
    ''' </summary>
    Private Function EncryptName(ByVal computername As String) As String
        Dim checkname As String
        Dim checksum As Integer = 0
        Dim i As Integer = 1
        Dim characterstring As String

        checkname = ""
        For i = 1 To Len(computername)
            characterstring = Mid(computername, i, 1)
            checksum = checksum + Asc(characterstring)
        Next

        checkname = ""
        checkname = checkname & Mid(computername, 1, 1)
        checkname = checkname & Mid(computername, Len(computername), 1)

        checkname = checkname & "-" & checksum.ToString & "-" & Mid(computername, 2, 1)

        Return checkname
    End Function

    Private Sub GetLizenzstatus(ByVal computername As String)
        Dim lizenzname As String = ""

        '1.) Lizenzstatus holen
        lizenzname = EncryptName(computername)

        If My.Settings.Lizenzcode.ToString = lizenzname Then
            Me.Text = "prinonix - RechenQuiz V" & Mid(My.Application.Info.Version.ToString, 1, 4)
            lizenzstatus = True
        ElseIf My.Settings.Lizenzcode.ToString = "nF!M3tK3" Then
            Me.Text = "prinonix - RechenQuiz V" & Mid(My.Application.Info.Version.ToString, 1, 4)
            My.Settings.Lizenzcode = lizenzname
            My.Settings.Save()
            lizenzstatus = True

        Else : Me.Text = "prinonix - RechenQuiz V" & Mid(My.Application.Info.Version.ToString, 1, 4).ToString & "_Demo"
            lizenzstatus = False
        End If

    End Sub

    ''' <summary>
    ''' Only btnAB is toggled.
    ''' </summary>
    Private Sub ShowHideAdminFelder(ByVal show As Boolean)
        btnAB.Visible = show
    End Sub 'ShowHideAdminFelder

    ''' <summary>
    ''' Resets every difficulty to "2x2" and the range to 100, the integer being converted to text
    ''' on assignment. The check argument decides whether addition starts selected. Without a
    ''' licence, the five combos are disabled, so these defaults are the only settings the start
    ''' buttons can read.
    ''' </summary>
    Private Sub LoadTafel(ByVal check As Boolean)
        comboAddition.Text = "2x2"
        comboMultiplikation.Text = "2x2"
        comboSubtraktion.Text = "2x2"
        comboDivision.Text = "2x2"
        combozahlenbereich.Text = 100

        checkaddition.Checked = check

        If Not lizenzstatus Then
            combozahlenbereich.Enabled = False
            comboAddition.Enabled = False
            comboMultiplikation.Enabled = False
            comboSubtraktion.Enabled = False
            comboDivision.Enabled = False
        Else
            combozahlenbereich.Enabled = True
            comboAddition.Enabled = True
            comboMultiplikation.Enabled = True
            comboSubtraktion.Enabled = True
            comboDivision.Enabled = True
        End If


    End Sub 'loadTafel

    ''' <summary>
    ''' The hover handlers tint each button's text, and the matching leave handlers restore white.
    ''' </summary>
    Private Sub btnstart_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnstart.MouseHover
        Me.btnstart.ForeColor = System.Drawing.Color.FromArgb(RGB(0, 192, 0))
    End Sub

    Private Sub btnstart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnstart.MouseLeave
        Me.btnstart.ForeColor = System.Drawing.Color.White
    End Sub

    Private Sub btnInfo_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.MouseHover
        Me.btnInfo.ForeColor = System.Drawing.Color.Orange
    End Sub

    Private Sub btnInfo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.MouseLeave
        Me.btnInfo.ForeColor = System.Drawing.Color.White
    End Sub
    Private Sub btnTextfile_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTextfile.MouseHover
        Me.btnTextfile.ForeColor = System.Drawing.Color.Orange
    End Sub

    Private Sub btnTextfile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTextfile.MouseLeave
        Me.btnTextfile.ForeColor = System.Drawing.Color.White
    End Sub

    Private Sub btnclose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclose.MouseHover
        Me.btnclose.ForeColor = System.Drawing.Color.Red
    End Sub

    Private Sub btnclose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclose.MouseLeave
        Me.btnclose.ForeColor = System.Drawing.Color.White
    End Sub

    Private Sub btnAB_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAB.MouseHover
        Me.btnAB.ForeColor = System.Drawing.Color.Orange
    End Sub

    Private Sub btnAB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAB.MouseLeave
        Me.btnAB.ForeColor = System.Drawing.Color.White
    End Sub

End Class
