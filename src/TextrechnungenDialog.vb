Imports System.IO

''' <summary>
''' Lets the user keep the word problems of one group file under MyDocuments\RechenQuiz. The whole
''' file is held in _aufgaben and written out again after every add, change or delete.
''' </summary>
Public Class TextrechnungenDialog
    ' Je Aufgabe die vier Teile Angabe, Lösung, Antwort, Antwortsatz
    Private _aufgaben As New List(Of String())

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' The folder is created before GetFiles reads it, so the listing below runs on a folder
        ' that exists.
        Dim ordner As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments(), "RechenQuiz")
        My.Computer.FileSystem.CreateDirectory(ordner)
        comboGruppe.Items.Add("Allgemein")
        Dim gruppe As String
        For Each myfiles As String In My.Computer.FileSystem.GetFiles(ordner, FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
            myfiles = Path.GetFileName(myfiles)
            ' The general file has no underscore, so it is skipped here and appears only as
            ' "Allgemein". For "RechenQuizTextrechnungen_Geld.txt", the "_" is at position 25, Mid
            ' from 26 gives "Geld.txt", and cutting the last 4 characters leaves "Geld".
            If InStr(myfiles, "Textrechnung") > 0 And InStr(myfiles, "_") > 0 Then
                gruppe = Mid(myfiles, InStr(myfiles, "_") + 1)
                comboGruppe.Items.Add(Mid(gruppe, 1, Len(gruppe) - 4))
            End If
        Next
        ' Setting Text raises comboGruppe_TextChanged, which already runs LadeGruppe for this
        ' group.
        comboGruppe.Text = "Allgemein"
        LadeGruppe()
    End Sub

    Private Function GetDateiname() As String
        ' Any other text, including a newly typed name, maps to a "_name.txt" file, which
        ' SchreibeDatei creates on the first save.
        If comboGruppe.Text = "Allgemein" Then
            Return Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments(), "RechenQuiz\RechenQuizTextrechnungen.txt")
        End If
        Return Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments(), "RechenQuiz\RechenQuizTextrechnungen_" + comboGruppe.Text + ".txt")
    End Function

    ' Liest die Datei wie AB_TextForm: ein Block beginnt bei der Zeile mit "#Angabe",
    ' seine Zeilen werden ohne Trennzeichen verbunden, eine Leerzeile beendet ihn.
    Private Sub LadeGruppe()
        _aufgaben.Clear()
        Dim bloecke As New List(Of String)
        Dim filename As String = GetDateiname()
        If My.Computer.FileSystem.FileExists(filename) Then
            Dim Zeile As String = ""
            For Each Lesezeile As String In File.ReadAllLines(filename)
                If Lesezeile <> "" Then
                    If InStr(Lesezeile, "#Angabe") > 0 Then
                        Zeile = Lesezeile
                    Else
                        Zeile = Zeile & Lesezeile
                    End If
                Else
                    If Zeile <> "" Then bloecke.Add(Zeile)
                    Zeile = ""
                End If
            Next
            ' Keeps the last block even when the file has no trailing blank line.
            If Zeile <> "" Then bloecke.Add(Zeile)
        End If

        For Each Zeile As String In bloecke
            ' "#Angabe:" hat 8 Zeichen, nach "#L" folgt die Zahl 8 Zeichen später,
            ' "#Antwort:" hat 9 und "#Antwortsatz:" 13 Zeichen.
            Dim teile() As String = {Mid(Zeile, 9), "", "", ""}
            ' InStr for "#Antwort:" does not match inside "#Antwortsatz:", because an "s" follows
            ' "#Antwort" there.
            Dim l As Integer = InStr(Zeile, "#L")
            Dim a As Integer = InStr(Zeile, "#Antwort:")
            Dim s As Integer = InStr(Zeile, "#Antwortsatz:")
            Try
                ' For "#Angabe:Wie viel?#Lösung:5#Antwort:__ Euro#Antwortsatz:...", l = 18, so the
                ' prompt is Mid(9, 9) = "Wie viel?". The number starts at 26, and a = 27 gives a
                ' length of 1, so it reads "5". If a marker is missing, InStr returns 0 and Mid
                ' gets a negative length and throws. The parts assigned before that point are
                ' kept, and the rest stay empty.
                teile(0) = Mid(Zeile, 9, l - 9)
                teile(1) = Mid(Zeile, l + 8, a - l - 8)
                teile(2) = Mid(Zeile, a + 9, s - a - 9)
                teile(3) = Mid(Zeile, s + 13)
            Catch ex As Exception
            End Try
            _aufgaben.Add(teile)
        Next
        ZeigeListe(-1)
    End Sub

    Private Sub ZeigeListe(ByVal auswahl As Integer)
        lstAufgaben.Items.Clear()
        For Each teile As String() In _aufgaben
            lstAufgaben.Items.Add(teile(0))
        Next
        ' A non-negative index raises SelectedIndexChanged, which fills the text boxes. With -1
        ' the handler exits and the boxes keep their text.
        lstAufgaben.SelectedIndex = auswahl
    End Sub

    Private Sub SchreibeDatei()
        Dim text As String = ""
        For Each teile As String() In _aufgaben
            ' Each task becomes four marker lines and a blank line, the layout LadeGruppe reads
            ' back. Passing False replaces the whole file.
            text += "#Angabe:" & teile(0) & vbCrLf & "#Lösung:" & teile(1) & vbCrLf & "#Antwort:" & teile(2) & vbCrLf & "#Antwortsatz:" & teile(3) & vbCrLf & vbCrLf
        Next
        My.Computer.FileSystem.WriteAllText(GetDateiname(), text, False)
        If Not comboGruppe.Items.Contains(comboGruppe.Text) Then comboGruppe.Items.Add(comboGruppe.Text)
    End Sub

    ' Gibt die Felder als neue Aufgabe zurück, oder Nothing, wenn die Lösung keine ganze Zahl ist.
    Private Function GetFelder() As String()
        Dim loesung As Integer
        ' Only a whole number is accepted, and the stored text is normalized, so "07" is saved as
        ' "7".
        If Not Integer.TryParse(txtLoesung.Text, loesung) Then
            MessageBox.Show("Die Lösung muss eine ganze Zahl sein!", "Eingabefehler")
            txtLoesung.Focus()
            Return Nothing
        End If
        ' Zeilenumbrüche würden den Block teilen
        Return {Replace(Replace(txtAngabe.Text, vbCr, ""), vbLf, " "), loesung.ToString(), txtAntwort.Text, Replace(Replace(txtAntwortsatz.Text, vbCr, ""), vbLf, " ")}
    End Function

    Private Sub comboGruppe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboGruppe.TextChanged
        ' This runs for each typed character. An unknown name reloads as an empty list, but the
        ' file is created only when something is saved.
        LadeGruppe()
    End Sub

    Private Sub lstAufgaben_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAufgaben.SelectedIndexChanged
        If lstAufgaben.SelectedIndex < 0 Then Exit Sub
        Dim teile() As String = _aufgaben(lstAufgaben.SelectedIndex)
        txtAngabe.Text = teile(0)
        txtLoesung.Text = teile(1)
        txtAntwort.Text = teile(2)
        txtAntwortsatz.Text = teile(3)
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim teile() As String = GetFelder()
        If teile Is Nothing Then Exit Sub
        _aufgaben.Add(teile)
        SchreibeDatei()
        ' Selecting the new entry refills the fields from it.
        ZeigeListe(_aufgaben.Count - 1)
    End Sub

    Private Sub btnAendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAendern.Click
        Dim auswahl As Integer = lstAufgaben.SelectedIndex
        If auswahl < 0 Then Exit Sub
        Dim teile() As String = GetFelder()
        If teile Is Nothing Then Exit Sub
        ' The index is taken before GetFelder, and ZeigeListe selects it again after the list is
        ' rebuilt.
        _aufgaben(auswahl) = teile
        SchreibeDatei()
        ZeigeListe(auswahl)
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If lstAufgaben.SelectedIndex < 0 Then Exit Sub
        ' The fields keep the deleted task's text, so pressing Neu would add it back.
        _aufgaben.RemoveAt(lstAufgaben.SelectedIndex)
        SchreibeDatei()
        ZeigeListe(-1)
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
