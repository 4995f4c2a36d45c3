' Runs a word-problem quiz form. The constructor turns a category into a file path under
' MyDocuments, and Load calls LadeFragenset, which parses blank-line-separated problem entries
' from one file or from every matching file and fills _frageliste. ErstelleFrage then shows one
' problem at a time. Each later call first grades the previous answer through GetErgebnis, which
' scores right answers by speed through Zeitpunkte and adds a line to Ergebnisliste. After the
' last problem Beenden saves and reports the round and closes the form, and every close opens
' FormTextrechnungen again.
Imports System.IO

''' <summary>
''' Word-problem quiz: one question at a time from the files in MyDocuments\RechenQuiz, picked as in
''' AB_TextForm. The answer is right when it equals the number after "#Lösung:".
''' </summary>
Public Class TextrechnungenForm
    ''' <summary>
    ''' Holds a path relative to MyDocuments, or the literal "Alle", which LadeFragenset treats as
    ''' every problem file.
    ''' </summary>
    Public _kategorie As String
    Public _anzahlrechnungen As Integer
    Public _spieler As String
    Public _richtigesergebnis As Boolean
    Public _zahlengott As Boolean
    Public _countkategorien As Integer
    ''' <summary>
    ''' _myarray is scratch space for the entries of the file being read, _hilfliste collects the
    ''' "Alle" picks before they are shuffled, and _frageliste is the final order in which
    ''' ErstelleFrage asks.
    ''' </summary>
    Public _myarray As New ArrayList
    Public _frageliste As New ArrayList
    Public _hilfliste As New ArrayList
    Public _countall As Integer
    Dim _Antwort As Integer
    ''' <summary>
    ''' Counts the problems shown so far; GetErgebnis derives the index of the answered problem from
    ''' it.
    ''' </summary>
    Private NummerRechnung As Integer
    Dim beginnzeit As DateTime
    Dim endzeit As DateTime
    Dim AnzahlRichtig As Integer
    Dim punkte As Integer
    Dim AnzahlBeantwortet As Integer
    Dim Ergebnisliste As String
    Private Shared _zufall As New System.Random

#Region "Constructor und Form Load"
    Public Sub New(ByVal kategorie As String, ByVal anzahlrechnungen As Integer, ByVal spieler As String, ByVal richtigesergebnis As Boolean, ByVal zahlengott As Boolean, ByVal countkategorien As Integer)
        InitializeComponent()

        _anzahlrechnungen = anzahlrechnungen
        _countkategorien = countkategorien
        _spieler = spieler
        ' The fallback name is also used in the player's result file name in Beenden.
        If Len(_spieler) = 0 Then _spieler = "Fremder"
        _richtigesergebnis = richtigesergebnis
        _zahlengott = zahlengott
        ' For example, a category "Geld" maps to "RechenQuiz\RechenQuizTextrechnungen_Geld.txt".
        Select Case kategorie
            Case "Allgemein"
                _kategorie = "RechenQuiz\RechenQuizTextrechnungen.txt"
            Case "Alle"
                _kategorie = "Alle"
            Case Else
                _kategorie = "RechenQuiz\RechenQuizTextrechnungen_" + kategorie + ".txt"
        End Select
    End Sub

    Private Sub TextrechnungenForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LadeFragenset()
    End Sub

    Private Sub TextrechnungenForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This runs on every close, including the closes in LadeFragenset and Beenden.
        Dim secondForm As FormTextrechnungen = New FormTextrechnungen
        secondForm.Show()
    End Sub
#End Region

    Private Sub LadeFragenset()

        Dim Pfad As String = ""
        Dim filepath As String
        Dim Anzahl As String = ""
        Dim rest As Integer = 0
        Dim i As Integer = 0

        ' Because _hilfliste also acts as the skip list, every list starts empty.
        _frageliste.Clear()
        _myarray.Clear()
        _hilfliste.Clear()
        _countall = 0

        If _kategorie <> "Alle" Then
            ' The single-file path needs no merging, so ErstelleFragenkatalog writes straight into
            ' _frageliste.
            filepath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, _kategorie)
            ErstelleFragenkatalog(filepath)
        Else
            Pfad = "RechenQuiz\RechenQuizTextrechnungen_"
            filepath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "RechenQuiz\RechenQuizTextrechnungen.txt")
            Dim myfiles As New ArrayList

            ' With 10 problems and 3 categories, each file gets 3. _countkategorien must be above
            ' zero here.
            Anzahl = _anzahlrechnungen \ _countkategorien
            If Anzahl * _countkategorien < _anzahlrechnungen Then rest = _anzahlrechnungen - (Anzahl * _countkategorien)

            ' The folder is the path cut at its last backslash, MyDocuments\RechenQuiz. Only
            ' top-level .txt files whose path contains "Textrechnung" are used, and that includes
            ' the general file.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
    Mid(filepath, 1, InStrRev(filepath, "\") - 1), FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
                If InStr(foundFile, "Textrechnung") > 0 Then myfiles.Add(foundFile)
            Next

            Dim zaehler As Integer = 0
            For i = 0 To myfiles.Count - 1
                _myarray.Clear()
                ' The first pass takes up to Anzahl entries per file and, with True, adds each
                ' file's not-yet-picked entries to _countall.
                zaehler = zaehler + ErstelleFragenkatalogALLE(myfiles(i), Anzahl, True)
            Next

            ' The request can never exceed the number of entries found.
            If _countall < _anzahlrechnungen Then _anzahlrechnungen = _countall

            ' The rest is taken from what was actually drawn. For example, 10 requested with files
            ' giving 3, 3 and 2 leaves 2.
            rest = _anzahlrechnungen - zaehler

            Dim vorher As Integer = 0
            Try
                If rest > 0 Then
                    ' A pass over all files that draws nothing ends this: the first pass may have counted
                    ' entries that are taken by now, such as the same problem in two files.
                    While rest > 0 And rest <> vorher
                        vorher = rest
                        For i = 0 To myfiles.Count - 1
                            _myarray.Clear()
                            ' A file returns 0 when it has nothing left or when _hilfliste already
                            ' holds _anzahlrechnungen entries.
                            Anzahl = ErstelleFragenkatalogALLE(myfiles(i), 1, False)
                            If Anzahl > 0 Then
                                rest = rest - 1
                                zaehler = zaehler + 1
                            End If
                            If rest = 0 Then Exit For
                        Next
                    End While
                End If
            Catch ex As Exception

            End Try
            Dim str As String = ""
            While _hilfliste.Count > 0

                ' Removing a random index each time shuffles the picks. The upper bound is
                ' exclusive, so i is always a valid index.
                i = ErzeugeZahl(0, _hilfliste.Count)
                str = _hilfliste(i)
                _hilfliste.RemoveAt(i)
                _frageliste.Add(str)
            End While

            ' This branch runs only when more problems were gathered than requested. ErstelleFrage
            ' stops at _anzahlrechnungen, so any extras at the end are never asked.
            If _anzahlrechnungen < _frageliste.Count Then
                If _countall >= _anzahlrechnungen Then
                    Do Until _anzahlrechnungen = zaehler
                        For i = 0 To myfiles.Count
                            _myarray.Clear()
                            Anzahl = ErstelleFragenkatalogALLE(myfiles(i), 1, False)
                            If Anzahl > 0 Then
                                zaehler = zaehler + 1
                            End If
                        Next
                    Loop
                End If

                ' New picks are shuffled and placed behind the ones already in _frageliste.
                While _hilfliste.Count > 0

                    i = ErzeugeZahl(0, _hilfliste.Count)
                    str = _hilfliste(i)
                    _hilfliste.RemoveAt(i)
                    _frageliste.Add(str)
                End While
            End If

        End If
        ' With no questions, the form closes instead of showing an empty quiz.
        If _frageliste.Count = 0 Then
            MessageBox.Show("Fehler beim Erstellen des Fragesets!", "Fehler")
            Me.Close()
        Else
            ' The displayed total and the end of the round follow the real list size.
            If _frageliste.Count < _anzahlrechnungen Then _anzahlrechnungen = _frageliste.Count
            Call ErstelleFrage()
            beginnzeit = System.DateTime.Now()
        End If
    End Sub
#Region "Fragenkatalog erstellen"

    ''' <summary>
    ''' Random.Next excludes the upper bound, so (0, 100) yields 0 to 99 and "&gt; 49" hits 50 of
    ''' those 100 values.
    ''' </summary>
    Private Function ErzeugeZahl(Optional ByVal untergrenze As Integer = 0, Optional ByVal obergrenze As Integer = 1) As Object
        ' return the random Integer
        Return _zufall.Next(untergrenze, obergrenze)
    End Function


    ''' <summary>
    ''' Reads one file into _myarray, leaving out entries already in _hilfliste, and then moves up
    ''' to anzahl random entries into _hilfliste. It returns how many it moved.
    ''' </summary>
    Private Function ErstelleFragenkatalogALLE(ByVal filepath As String, ByVal anzahl As Integer, Optional ByVal countall As Boolean = False) As Integer
        'Datei in eine Liste laden
        '******************************************
        Dim strReader As New StreamReader(filepath)
        Dim j As Integer = 0
        Dim Zeile As String = ""
        Dim Lesezeile As String
        Dim NrRechnung As Integer = 0
        Dim sicherung As Integer = 0
        Dim i As Integer = 1
        While True
            Lesezeile = strReader.ReadLine
            If Lesezeile Is Nothing Then
                If Zeile <> "" Then

                    ' The last entry may end at end of file without a blank line, so it is stored
                    ' here.
                    If _hilfliste.Contains(Zeile) = False Then
                        Me._myarray.Add(Zeile)
                    End If

                End If
                Exit While

            Else
                If Lesezeile <> "" Then
                    ' A line containing "#Angabe" starts a new entry. The lines after it are
                    ' joined with no separator, so a continuation needs its own leading space. A
                    ' blank line closes the entry.
                    If InStr(Lesezeile, "#Angabe") > 0 Then
                        Zeile = Lesezeile
                    Else
                        Zeile = Zeile & Lesezeile
                    End If
                Else
                    Try
                        If Zeile <> "" And _hilfliste.Contains(Zeile) = False Then
                            Me._myarray.Add(Zeile)
                        End If
                    Catch ex As Exception

                    End Try
                    Zeile = ""
                End If
            End If
            i += 1
            ' Reading stops after about a million lines, and anything later is ignored.
            If i > 1000000 Then Exit While
        End While
        strReader.Close()
        ' Only the first pass in LadeFragenset sets this flag, so _countall counts each file's
        ' offer once.
        If countall = True Then
            _countall = _countall + _myarray.Count
        End If
        If _myarray.Count = 0 Then
            NrRechnung = 0
            Return NrRechnung
        Else
            ' For example, a request of 3 from a file with 2 fresh entries becomes 2.
            If _myarray.Count < anzahl Then anzahl = _myarray.Count

            'Zufallsauswahl treffen
            '**********************************************
            j = 1
            ' If _hilfliste is already full, the loop body never runs and the function returns 0.
            Do While _hilfliste.Count < _anzahlrechnungen
                Try
                    'Erstelle Fragenliste mit Zufallsauswahl
                    For i = _myarray.Count - 1 To 0 Step -1


                        'Jede Zahl hat 50% Wahrscheinlichkeit
                        If ErzeugeZahl(0, 100) > 49 Then
                            ' j starts at 1, so at most anzahl entries are taken. With anzahl 3,
                            ' the fourth hit leaves the pass.
                            If j < anzahl + 1 Then
                                Me._hilfliste.Add(_myarray(i))
                                Me._myarray.RemoveAt(i)
                                j = j + 1
                                NrRechnung = NrRechnung + 1
                            Else
                                Exit For
                            End If
                        Else
                            sicherung = sicherung + 1
                            ' After 100000 misses the current entry is taken anyway, which ensures
                            ' the function still returns.
                            If sicherung > 100000 Then
                                If j < anzahl + 1 Then
                                    Me._hilfliste.Add(_myarray(i))
                                    Me._myarray.RemoveAt(i)
                                    j = j + 1
                                    NrRechnung = NrRechnung + 1
                                    sicherung = 0
                                Else
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                Catch ex As Exception

                End Try

                ' Without this exit, a pass that ends short repeats until the quota is met.
                If j > anzahl Then
                    Exit Do
                End If
            Loop
            Return NrRechnung
        End If
    End Function

    ''' <summary>
    ''' This is the single-file variant. It also resets NummerRechnung and fills _frageliste
    ''' directly, which the caller has emptied.
    ''' </summary>
    Private Sub ErstelleFragenkatalog(ByVal filepath As String)
        'Datei in eine Liste laden
        '******************************************
        Dim strReader As New StreamReader(filepath)
        Dim j As Integer = 0
        Dim Zeile As String = ""
        Dim Lesezeile As String
        NummerRechnung = 0
        Dim i As Integer = 1
        While True
            Lesezeile = strReader.ReadLine
            If Lesezeile Is Nothing Then
                If Zeile <> "" Then
                    _myarray.Add(Zeile)
                End If
                Exit While

            Else
                If Lesezeile <> "" Then
                    If InStr(Lesezeile, "#Angabe") > 0 Then
                        Zeile = Lesezeile
                    Else
                        Zeile = Zeile & Lesezeile
                    End If
                Else
                    Try
                        If Zeile <> "" Then _myarray.Add(Zeile)
                    Catch ex As Exception

                    End Try
                    Zeile = ""
                End If
            End If
            i += 1

            If i > 1000000 Then Exit While 'zur Sicherheit, wenn kein Dateiende erkannt wird

        End While
        strReader.Close()

        'Zufallsauswahl treffen
        '**********************************************
        If _myarray.Count < _anzahlrechnungen Then
            ' When there are too few entries, the count is lowered and every entry is taken in
            ' file order.
            _anzahlrechnungen = _myarray.Count
            For i = 0 To _myarray.Count - 1
                _frageliste.Add(_myarray(i))
            Next i
        Else

            ' Each pass offers every remaining entry with a 50% chance, from the last to the first,
            ' so that a pick taken out does not move the next one; picks are not shuffled afterwards.
            Do While _frageliste.Count < _anzahlrechnungen
                Try
                    'Erstelle Fragenliste mit Zufallsauswahl
                    For i = _myarray.Count - 1 To 0 Step -1
                        'Jede Zahl hat 50% Wahrscheinlichkeit
                        If ErzeugeZahl(0, 100) > 49 Then
                            ' Because _frageliste started empty, j equals its count here.
                            If j < _anzahlrechnungen Then
                                _frageliste.Add(_myarray(i))
                                _myarray.RemoveAt(i)
                                j = j + 1
                            Else
                                Exit For
                            End If
                        End If
                    Next i
                Catch ex As Exception

                End Try

            Loop
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Each call after the first grades the answer now in the box and then shows the next problem.
    ''' The call after the last problem grades it and ends the round.
    ''' </summary>
    Public Sub ErstelleFrage()
        Dim Fragezeile As String = ""
        Dim Ergebniszeile As String = ""
        Dim Elementpos As Integer = 0
        Dim Antwortpos As Integer = 0
        Dim Antwortsatz As Integer = 0

        Try

            ' For example, with 5 problems the sixth call takes the Else branch. There
            ' NummerRechnung becomes 6, and GetErgebnis grades index 4.
            If NummerRechnung + 1 <= _anzahlrechnungen Then
                NummerRechnung = NummerRechnung + 1
                If NummerRechnung > 1 Then
                    Call GetErgebnis()
                End If

                ' An entry must start with an 8-character "#Angabe:" marker, so the question
                ' begins at character 9. The solution begins 8 characters after "#L", and the
                ' answer pattern 9 characters after "#Antwort:". For "#Angabe:Wie
                ' viel?#Lösung:7#Antwort:", "#L" is at 18, giving the question Mid(s, 9, 9) and
                ' the solution Mid(s, 26, 1) = "7".
                Fragezeile = _frageliste(NummerRechnung - 1).ToString
                Elementpos = InStr(Fragezeile, "#L")
                Antwortpos = InStr(Fragezeile, "#Antwort:")
                Antwortsatz = InStr(Fragezeile, "#Antwortsatz:")
                ' The solution is kept for the Rechenhilfe; the answer pattern stands beside the box.
                _Antwort = Mid(Fragezeile, Elementpos + 8, Antwortpos - Elementpos - 8)
                Ergebniszeile = Mid(Fragezeile, Antwortpos + 9, Antwortsatz - Antwortpos - 9)
                Fragezeile = Mid(Fragezeile, 9, Elementpos - 9)

                lblFrage.Text = Fragezeile
                lblAntwort.Text = Ergebniszeile
                lblStand.Text = "Aufgabe " & NummerRechnung & " von " & _anzahlrechnungen
                txtErgebnis.Text = ""
                txtErgebnis.Focus()
            Else
                ' Advancing once more keeps the minus-2 index in GetErgebnis pointing at the last
                ' problem.
                NummerRechnung = NummerRechnung + 1
                Call GetErgebnis()
                Call Beenden()
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Grades the answer in txtErgebnis against the problem just shown, updates score and labels,
    ''' and starts timing the next problem.
    ''' </summary>
    Private Sub GetErgebnis()
        Dim Fragezeile As String = ""
        Dim Ergebnissatz As String = ""
        Dim Antwortmodell As Integer = 0
        Dim Elementpos1 As Integer = 0
        Dim Elementpos2 As Integer = 0
        Dim Antwortsatz As Integer = 0

        'Antwortgebnis suchen
        '**********************************************
        endzeit = System.DateTime.Now()
        AnzahlBeantwortet = AnzahlBeantwortet + 1
        ' The caller has already advanced NummerRechnung, so minus 2 addresses the answered question.
        Fragezeile = _frageliste(NummerRechnung - 2).ToString
        Elementpos1 = InStr(Fragezeile, "#L")
        Elementpos2 = InStr(Fragezeile, "#Antwort:")
        Antwortsatz = InStr(Fragezeile, "#Antwortsatz:")
        Antwortmodell = Mid(Fragezeile, Elementpos1 + 8, Elementpos2 - Elementpos1 - 8)
        ' 13 is the length of "#Antwortsatz:", so the answer sentence runs from there to the end
        ' of the entry.
        Ergebnissatz = Mid(Fragezeile, Antwortsatz + 13)
        Fragezeile = Mid(Fragezeile, 9, Elementpos1 - 9)

        ' btnpruefen has already checked IsNumeric. CInt rounds decimals to the nearest integer
        ' with halves to even, so 6.5 counts as 6.
        If CInt(txtErgebnis.Text) = Antwortmodell Then
            AnzahlRichtig = AnzahlRichtig + 1
            ' Only right answers score, by the whole seconds since beginnzeit. That time is set
            ' when the quiz starts and after each grading.
            punkte = punkte + Zeitpunkte(DateDiff(DateInterval.Second, beginnzeit, endzeit))
            lblErgebnis.Text = "Richtig!"
        Else
            lblErgebnis.Text = "Leider falsch!"
            ' Because the If is on one line, the Else belongs to it. The answer sentence is
            ' therefore cleared only for wrong answers when the solution is not to be shown.
            If _richtigesergebnis Then lblErgebnis.Text = "Leider falsch! Richtig ist: " & Antwortmodell Else Ergebnissatz = ""
        End If
        lblAntwortsatz.Text = Ergebnissatz
        lblPunkte.Text = "Punkte: " & punkte
        Ergebnisliste = Ergebnisliste & Fragezeile & " Antwort: " & txtErgebnis.Text & "   (richtig: " & Antwortmodell & ")" & vbCrLf
        ' The time for the next problem includes reading the feedback.
        beginnzeit = System.DateTime.Now()
    End Sub

    ''' <summary>
    ''' Writes the round to RechenQuizErgebnis.txt and appends it to the player's list, shows the
    ''' result, offers the file and closes, which opens the Textrechnungen screen again.
    ''' </summary>
    Private Sub Beenden()
        Dim Ordner As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "RechenQuiz")
        Dim Runde As String = "Datum: " & Now.ToString & "   Name: " & _spieler & vbCrLf & Ergebnisliste & _
            "Richtig: " & AnzahlRichtig & " von " & AnzahlBeantwortet & "   Punkte: " & punkte & vbCrLf & vbCrLf
        ' CreateDirectory does nothing when the folder exists, so both writes have a target.
        My.Computer.FileSystem.CreateDirectory(Ordner)
        ' RechenQuizErgebnis.txt is overwritten with this round only, while the player's list is
        ' appended to.
        My.Computer.FileSystem.WriteAllText(Ordner & "\RechenQuizErgebnis.txt", Runde, False)
        My.Computer.FileSystem.WriteAllText(Ordner & "\RechenQuizErgebnisliste_" & _spieler & ".txt", Runde, True)

        MessageBox.Show("Du hast " & AnzahlRichtig & " von " & AnzahlBeantwortet & " richtig!" & vbCrLf & "Punkte: " & punkte, "Ergebnis")
        If MessageBox.Show("Möchtest du die Ergebnisdatei anzeigen?", "Ergebnis", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' Opens the file with its associated program. A failure is ignored and the form
                ' still closes.
                Process.Start(Ordner & "\RechenQuizErgebnis.txt")
            Catch ex As Exception
            End Try
        End If
        ' Closing triggers FormClosed, which opens FormTextrechnungen.
        Me.Close()
    End Sub

    ''' <summary>
    ''' This turns zeit into 10 down to 1 points. Normally 3 gives 10, 12 gives 7 and 31 gives 1.
    ''' With _zahlengott the bands are tighter, so 3 gives 8 and 7 gives 4.
    ''' </summary>
    Private Function Zeitpunkte(ByVal zeit As Integer)
        Dim Sieg As Boolean = True
        Dim punkte As Integer = 0
        Select Case _zahlengott
            Case False
                Select Case zeit
                    ' In the normal table, times 21 to 25 give 4 points, 26 to 30 give 2 and 31 or more
                    ' give 1. _zahlengott selects the stricter table.
                    Case Is < 5
                        punkte = 10
                    Case Is < 8
                        punkte = 9
                    Case Is < 11
                        punkte = 8
                    Case Is < 16
                        punkte = 7
                    Case Is < 21
                        punkte = 6
                    Case Is < 26
                        punkte = 4
                    Case Is < 31
                        punkte = 2
                    Case Else
                        punkte = 1
                End Select
            ' In the strict table, under 2 seconds gives 10, 5 seconds gives 6, and 16 or more
            ' gives 1.
            Case True
                Select Case zeit
                    Case Is < 2
                        punkte = 10
                    Case Is < 3
                        punkte = 9
                    Case Is < 4
                        punkte = 8
                    Case Is < 5
                        punkte = 7
                    Case Is < 6
                        punkte = 6
                    Case Is < 11
                        punkte = 4
                    Case Is < 16
                        punkte = 2
                    Case Else
                        punkte = 1
                End Select
        End Select

        Return punkte

    End Function

    Private Sub btnpruefen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpruefen.Click
        ' An empty or non-numeric answer is not counted; the problem stays.
        If Not IsNumeric(txtErgebnis.Text) Then
            MessageBox.Show("Bitte eine Zahl als Antwort eingeben!", "Eingabefehler")
            txtErgebnis.Focus()
            Exit Sub
        End If
        ' A numeric answer is graded, and the next problem or the end of the round follows.
        Call ErstelleFrage()
    End Sub

    Private Sub btnRechenhilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechenhilfe.Click
        ' The dialog gets the answer box and the solution of the current problem that
        ' ErstelleFrage stored in _Antwort.
        Dim dlgRechenhilfe As New RechenhilfeDialog(txtErgebnis, _Antwort, "")
        dlgRechenhilfe.ShowDialog(Me)
        txtErgebnis.Focus()
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        ' Closing here skips Beenden, so nothing from this round is saved. FormClosed still
        ' reopens FormTextrechnungen.
        Me.Close()
    End Sub
End Class
