Imports System.IO

Public Class FormTextrechnungen
    ''' <summary>
    ''' Set by GetLizenzstatus and read by LoadText, which enables the group combo box only when
    ''' this is True; the constructor therefore has to call GetLizenzstatus before LoadText.
    ''' </summary>
    Private lizenzstatus As Boolean

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim computername As String = My.Computer.Name
        lblPCName.Text = computername
        ' Only a starting value, because every branch of GetLizenzstatus overwrites it.
        lizenzstatus = True

        GetLizenzstatus(computername)
        ' Fills the group list and the task count; it reads lizenzstatus, so it must run after the
        ' license check.
        LoadText(True)
        ShowHideAdminFelder(False)
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim dlgHilfe As New HilfeDialog
        dlgHilfe.ShowDialog(Me)
        dlgHilfe.Dispose()
    End Sub

    Private Sub btnTextfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextfile.Click
        Dim Name As String
        Name = txtName.Text
        ' An empty name falls back to a fixed default name, so the file name below is never
        ' missing its name part.
        If Len(Name) = 0 Then
            Name = "Fremder"
        End If
        Dim myFile As String
        Try
            ' The name the user typed becomes part of the file name, e.g. "Anna" gives
            ' RechenQuizErgebnisliste_Anna.txt in the RechenQuiz folder under My Documents.
            myFile = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments(), "RechenQuiz\RechenQuizErgebnisliste_" + Name + ".txt")
            ' If the file does not exist, Process.Start throws, and the Catch block reports it and
            ' puts the cursor back in the name box.
            Process.Start(myFile)
        Catch ex As Exception
            MessageBox.Show("Keine Datei vorhanden. Versuche es mit einem anderen Namen ('Dein Name')!", "Fehler")
            txtName.Focus()
        End Try
    End Sub

    Private Sub btnstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstart.Click
        ' Fallback if the combo text is not a whole number: CInt then throws, the empty Catch
        ' swallows it, and 10 is kept.
        Dim count As Integer = 10
        Try
            count = CInt(comboanzahlrechnungen.Text)
        Catch ex As Exception

        End Try

        Dim dlgRechnen As New RechnenDialog
        dlgRechnen.ShowDialog(Me)

        ' Stops without opening the quiz when the dialog's cancel flag is set.
        If dlgRechnen.cancel Then Exit Sub

        ' CBool of a CheckState gives False only for Unchecked (0); Indeterminate counts as True.
        ' The last argument is the number of groups without the leading "Alle" entry.
        Dim dlgTextrechnungen As New TextrechnungenForm(comboTextrechnungen.Text, count, txtName.Text, CBool(checkrichtigesergebnis.CheckState), CBool(checkzahlengott.CheckState), comboTextrechnungen.Items.Count - 1)
        dlgTextrechnungen.Show()
        Me.Close()
    End Sub

    Private Sub btnAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAB.Click
        ' Same parsing and fallback to 10 as in btnstart_Click.
        Dim count As Integer = 10
        Try
            count = CInt(comboanzahlrechnungen.Text)
        Catch ex As Exception

        End Try
        Dim dlgAB As New AB_TextForm(comboTextrechnungen.Text, count, comboTextrechnungen.Items.Count - 1, "Übungsblatt")
        dlgAB.ShowDialog(Me)
    End Sub

    Private Sub btnRechentafel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechentafel.Click
        Dim secondForm As FormRechentafel = New FormRechentafel
        secondForm.Show()
        Me.Close()
    End Sub

    Private Sub btnRechnungsarten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechnungsarten.Click
        Dim secondForm As FormGrundrechnungsarten = New FormGrundrechnungsarten
        secondForm.Show()
        Me.Close()
    End Sub

    Private Sub btnEditTextrechnungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTextrechnungen.Click
        Dim name As String
        name = txtName.Text
        ' The check is case-sensitive; if the name box does not hold exactly "Admin", the user is
        ' asked once more, and cancelling the InputBox returns an empty string, which fails the
        ' second check.
        If name <> "Admin" Then
            name = InputBox("Bitte Name eingeben!" + ControlChars.NewLine + "Groß- und Kleinschreibung beachten!", "Name erforderlich")
        End If
        If name <> "Admin" Then
            MessageBox.Show("Bitte vorher Benutzernamen eingeben (siehe Info)!", "Eingabefehler")
            Exit Sub
        End If

        Dim dlgEditTextrechnungen As New TextrechnungenDialog
        dlgEditTextrechnungen.ShowDialog(Me)
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' btnAB is shown only while the name box holds exactly "Admin".
        If txtName.Text = "Admin" Then
            ShowHideAdminFelder(True)
        Else
            ShowHideAdminFelder(False)
        End If
    End Sub

    ''' <summary>
    ''' Builds a code from the first and last character, the sum of all character codes and the
    ''' second character. For "PC1": 80+67+49 = 196, giving "P1-196-C"; a one-character name such as
    ''' "A" gives "AA-65-", because Mid past the end returns an empty string.
    ''' </summary>
    Private Function EncryptName(ByVal computername As String) As String
        Dim ch As String
        Dim i As Integer
        Dim x As Integer = 0
        Dim out As String

        i = 1
        ch = ""
        For i = 1 To Len(computername)
            ch = Mid(computername, i, 1)
            x += Asc(ch)
        Next
        out = ""
        out += Mid(computername, 1, 1)
        out += Mid(computername, Len(computername), 1)
        out = out + "-" + x.ToString + "-" + Mid(computername, 2, 1)
        Return out
    End Function

    Private Sub GetLizenzstatus(ByVal computername As String)
        Dim lizenzcode As String = ""

        lizenzcode = EncryptName(computername)

        Dim mylizenzcode As String = My.Settings.Lizenzcode.ToString
        ' A match with the code computed for this computer means licensed.
        If mylizenzcode = lizenzcode Then
            ' The title shows only the first four characters of the application version string.
            Me.Text = "prinonix - RechenQuiz V" + Mid(My.Application.Info.Version.ToString(), 1, 4)
            lizenzstatus = True
        ElseIf mylizenzcode = "nF!M3tK3" Then
            Me.Text = "prinonix - RechenQuiz V" + Mid(My.Application.Info.Version.ToString(), 1, 4)
            My.Settings.Lizenzcode = lizenzcode
            My.Settings.Save()
            lizenzstatus = True
        Else
            ' Any other stored value gives demo mode, with a suffix on the title and the group
            ' choice locked.
            Me.Text = "prinonix - RechenQuiz V" + Mid(My.Application.Info.Version.ToString(), 1, 4).ToString + "_Demo"
            lizenzstatus = False
        End If
    End Sub

    Private Sub ShowHideAdminFelder(ByVal show As Boolean)
        btnAB.Visible = show
    End Sub

    Private Sub LoadText(ByVal check As Boolean)
        Dim arr As ArrayList
        arr = New ArrayList()
        Dim filename As String
        Dim gruppe As String = ""
        ' The folder is taken from this path by cutting at the last backslash, both for creating
        ' it and for listing its files.
        filename = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments(), "RechenQuiz\RechenQuizTextrechnungen.txt")
        ' Creates the folder and an empty question file, so the default group always has a file.
        If Not My.Computer.FileSystem.FileExists(filename) Then
            My.Computer.FileSystem.CreateDirectory(Mid(filename, 1, InStrRev(filename, "\") - 1))
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        comboTextrechnungen.Items.Clear()
        ' "Alle" is always entry 0, which is why callers subtract one from Items.Count.
        comboTextrechnungen.Items.Add("Alle")

        Dim myfiles As String
        For Each myfiles In My.Computer.FileSystem.GetFiles(Mid(filename, 1, InStrRev(filename, "\") - 1), FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
            myfiles = Path.GetFileName(myfiles)
            ' InStr compares case-sensitively here, so RechenQuizTextrechnungen.txt matches while
            ' the RechenQuizErgebnisliste_ files do not.
            If InStr(myfiles, "Textrechnung") > 0 Then
                If InStr(myfiles, "_") = 0 Then
                    gruppe = "Allgemein"
                Else
                    ' The group is the text after the first underscore without the last four
                    ' characters, e.g. Textrechnung_Bruch.txt gives "Bruch"; a file without an
                    ' underscore counts as "Allgemein".
                    gruppe = Mid(myfiles, InStr(myfiles, "_") + 1)
                    gruppe = Mid(gruppe, 1, Len(gruppe) - 4)
                End If
                comboTextrechnungen.Items.Add(gruppe)
            End If
        Next

        ' The default group is preselected, and in demo mode the disabled box keeps it.
        comboTextrechnungen.Text = "Allgemein"
        If Not lizenzstatus Then
            comboTextrechnungen.Enabled = False
        Else
            comboTextrechnungen.Enabled = True
        End If

        ' The Integer is converted implicitly to the text "5".
        comboanzahlrechnungen.Text = 5
    End Sub

    Private Sub btnstart_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnstart.MouseHover
        ' Each hover colour is reset to white by the matching MouseLeave handler.
        btnstart.ForeColor = Color.FromArgb(0, 192, 0)
    End Sub

    Private Sub btnstart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnstart.MouseLeave
        btnstart.ForeColor = Color.White
    End Sub

    Private Sub btnInfo_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.MouseHover
        btnInfo.ForeColor = Color.Orange
    End Sub

    Private Sub btnInfo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.MouseLeave
        btnInfo.ForeColor = Color.White
    End Sub

    Private Sub btnTextfile_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTextfile.MouseHover
        btnTextfile.ForeColor = Color.Orange
    End Sub

    Private Sub btnTextfile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTextfile.MouseLeave
        btnTextfile.ForeColor = Color.White
    End Sub

    Private Sub btnclose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclose.MouseHover
        btnclose.ForeColor = Color.Red
    End Sub

    Private Sub btnclose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclose.MouseLeave
        btnclose.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Only reachable while btnAB is visible, that is, while the name is "Admin".
    ''' </summary>
    Private Sub btnAB_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAB.MouseHover
        btnAB.ForeColor = Color.Orange
    End Sub

    Private Sub btnAB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAB.MouseLeave
        btnAB.ForeColor = Color.White
    End Sub

End Class
