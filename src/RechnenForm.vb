' Runs an arithmetic quiz one task at a time, mixing the chosen operations. The constructor
' resolves random table choices and splits the task count into per-operation quotas, then picks
' the first operation and its numbers. Each valid answer to btnpruefen_Click is scored, logged to
' Ergebnisliste and pushed onto the history strings, after which ErmittleRechnungsart,
' ErmittleRechnungNeu and ZeigeRechnung run in that order. Zahl1, Zahl2, their _old copies, the
' history strings and einsvohanden are shared by these methods and steer repeats. After the last
' task BeendeQuiz saves the round under My Documents and closes the form, and closing opens
' FormGrundrechnungsarten.
Imports System.IO

Public Class RechnenForm

    Public _anzahlrechnungen As Integer
    Public _zahlenbereich As Integer
    ''' <summary>
    ''' _addition to _division are 1 when that operation was chosen; ErmittleAnzahlJeRechnungsart
    ''' and ErmittleRechnungsart compare them with 1.
    ''' </summary>
    Public _addition As Integer
    Public _subtraktion As Integer
    Public _multiplikation As Integer
    Public _division As Integer
    ''' <summary>
    ''' Remaining quota per operation, filled by ErmittleAnzahlJeRechnungsart and lowered by one for
    ''' each task that ErmittleRechnungsart picks.
    ''' </summary>
    Public _anzahladditionen As Integer
    Public _anzahlsubtraktionen As Integer
    Public _anzahldivisionen As Integer
    Public _anzahlmultiplikationen As Integer
    ''' <summary>
    ''' Number of the task on screen, starting at 1; when it reaches _anzahlrechnungen the quiz
    ''' ends.
    ''' </summary>
    Public _rechnung As Integer
    ''' <summary>
    ''' Either a fixed table number as text, or "alle" or empty for free factors; _reihendiv works
    ''' the same way for divisors.
    ''' </summary>
    Public _reihen As String
    Public _reihendiv As String
    Public _spieler As String
    Public _richtigesergebnis As Boolean
    Public _zahlengott As Boolean
    Private _additionArt As String
    Private _subtraktionArt As String
    Private Fertig As Boolean
    ''' <summary>
    ''' Right answer of the current task, set by GetErgebnis.
    ''' </summary>
    Private Ergebnis As Integer
    Private AnzahlRichtig As Integer
    ''' <summary>
    ''' Counts valid submissions only, because ErmittleErgebnis is called after the number check.
    ''' </summary>
    Private AnzahlBeantwortet As Integer
    ''' <summary>
    ''' Operation code of the current task: 1 "+", 2 "-", 3 "x", 4 "/".
    ''' </summary>
    Private Rechnungsart As Integer
    Private strRechnungsart As String
    Private Zahl1 As Integer
    Private Zahl2 As Integer
    Private Zahl1_old As Integer
    ''' <summary>
    ''' Newest-first histories "v#...#" of every earlier Zahl1 and Zahl2 across all operations;
    ''' ZaehleVorkommen counts repeats in them.
    ''' </summary>
    Private Zahlenstring1 As String
    Private Zahlenstring2 As String
    ''' <summary>
    ''' Becomes 1 once a Zahl2 of 1 was drawn; later draws then ask for a Zahl2 above 1.
    ''' </summary>
    Private einsvohanden As Integer
    Private Zahl2_old As Integer
    Private Zahlen As String
    Private punkte As Integer
    Private Ergebnisliste As String
    ''' <summary>
    ''' Set by ZeigeRechnung, so each task is timed from its own display.
    ''' </summary>
    Private Startzeit As Date
    Private zufallsGenerator As New System.Random

    Public Sub New(ByVal anzahlrechnungen As Integer, ByVal zahlenbereich As Integer, ByVal addition As Integer, ByVal subtraktion As Integer, ByVal multiplikation As Integer, ByVal division As Integer, ByVal reihen As String, ByVal reihendiv As String, ByVal spieler As String, ByVal richtigesergebnis As Boolean, ByVal zahlengott As Boolean, ByVal additionArt As String, ByVal subtraktionArt As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        _anzahlrechnungen = anzahlrechnungen
        _zahlenbereich = zahlenbereich
        _addition = addition
        _subtraktion = subtraktion
        _multiplikation = multiplikation
        _division = division
        _spieler = spieler
        _richtigesergebnis = richtigesergebnis
        _zahlengott = zahlengott
        _additionArt = additionArt
        _subtraktionArt = subtraktionArt

        ' Initialisierungen nach dem InitializeComponent()-Aufruf hinzufügen.
        Select Case reihen
            ' ErzeugeZahl(2, 10) gives 2 to 9, and the range becomes ten times the table, so table
            ' 7 gives range 70; when the divisor choice is random as well, the code below
            ' overrides the range.
            Case "zufällig 2-10"
                _reihen = ErzeugeZahl(2, 10).ToString
                _zahlenbereich = CDbl(_reihen) * 10
            Case "zufällig 11-20"
                _reihen = ErzeugeZahl(11, 20).ToString
                _zahlenbereich = CDbl(_reihen) * 10
            Case Else
                _reihen = reihen
        End Select
        Select Case reihendiv
            Case "zufällig 2-10"
                _reihendiv = ErzeugeZahl(2, 10).ToString
                _zahlenbereich = CDbl(_reihendiv) * 10
            Case "zufällig 11-20"
                _reihendiv = ErzeugeZahl(11, 20).ToString
                _zahlenbereich = CDbl(_reihendiv) * 10
            Case Else
                _reihendiv = reihendiv
        End Select

        ' The quotas must exist before the first ErmittleRechnungsart, and the operation must be
        ' fixed before ErmittleRechnungNeu draws numbers for it.
        ErmittleAnzahlJeRechnungsart()
        ' Empty histories and zero old values mean that no earlier task constrains the first draw.
        Zahl1_old = 0 : Zahl2_old = 0
        Zahlenstring1 = "" : Zahlenstring2 = ""
        _rechnung = 1
        ErmittleRechnungsart()
        Call ErmittleRechnungNeu()
        ZeigeRechnung()

    End Sub

    ''' <summary>
    ''' Shows the task and the running totals, clears the input and restarts the timer; for division
    ''' the text reads dividend / divisor.
    ''' </summary>
    Private Sub ZeigeRechnung()
        lblRechnung.Text = Zahl1.ToString & " " & strRechnungsart & " " & Zahl2.ToString & " ="
        lblAnzahl.Text = "Rechnung " & _rechnung & " von " & _anzahlrechnungen
        lblRichtig.Text = "Richtig: " & AnzahlRichtig
        lblPunkte.Text = "Punkte: " & punkte
        txtErgebnis.Text = ""
        txtErgebnis.Focus()
        Startzeit = Now
    End Sub

    Private Sub btnpruefen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpruefen.Click
        ' Seconds from the display to this click; a rejected input below does not reset Startzeit,
        ' so the retry keeps counting time.
        Dim sekunden As Integer = DateDiff(DateInterval.Second, Startzeit, Now)
        Dim antwort As String = Trim(txtErgebnis.Text)

        ' Non-numeric input leaves the task, the counters and the history unchanged.
        If antwort = "" Or Not IsNumeric(antwort) Then
            lblMeldung.Text = "Bitte gib eine Zahl als Ergebnis ein!"
            txtErgebnis.Focus()
            Exit Sub
        End If

        Call ErmittleErgebnis()
        If CDbl(antwort) = Ergebnis Then
            AnzahlRichtig += 1
            ' Same scoring as the table form: 8 s at range 100 become 8 * 0.85 = 6.8, which is
            ' passed as 7 and gives 9 points instead of 8.
            punkte += Zeitpunkte(sekunden * GetMultiplikator(_zahlenbereich))
            lblMeldung.Text = "Richtig!"
        Else
            lblMeldung.Text = "Leider falsch!"
            If _richtigesergebnis Then lblMeldung.Text &= " " & lblRechnung.Text & " " & Ergebnis
        End If
        Ergebnisliste &= lblRechnung.Text & " " & antwort & "   (richtig: " & Ergebnis & ")" & vbCrLf

        ' The last task goes to BeendeQuiz instead of drawing another one.
        If _rechnung >= _anzahlrechnungen Then
            lblRichtig.Text = "Richtig: " & AnzahlRichtig
            lblPunkte.Text = "Punkte: " & punkte
            Call BeendeQuiz()
            Exit Sub
        End If

        ' Die nächste Rechnung wird wie auf dem Arbeitsblatt ermittelt.
        Zahl1_old = Zahl1
        Zahl2_old = Zahl2
        ' Prepending before the next draw lets ErmittleRechnungNeu count the current task among
        ' the repeats it checks.
        Zahlenstring1 = Zahl1.ToString & "#" & Zahlenstring1
        Zahlenstring2 = Zahl2.ToString & "#" & Zahlenstring2
        _rechnung += 1
        ' The operation is chosen first, because ErmittleRechnungNeu branches on Rechnungsart.
        ErmittleRechnungsart()
        ErmittleRechnungNeu()
        ZeigeRechnung()
    End Sub

    Private Sub BeendeQuiz()
        Dim name As String = _spieler
        If Len(name) = 0 Then name = "Fremder"
        Dim ordner As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\RechenQuiz"
        Dim ergebnisdatei As String = ordner & "\RechenQuizErgebnis.txt"
        ' The round text holds the date, the name, every logged task and the totals, where the
        ' answered count includes only valid submissions.
        Dim runde As String = "Datum: " & Now.ToString & "   Name: " & name & vbCrLf & Ergebnisliste & _
            "Richtig: " & AnzahlRichtig & " von " & AnzahlBeantwortet & "   Punkte: " & punkte & vbCrLf & vbCrLf

        MessageBox.Show("Du hast " & AnzahlRichtig & " von " & AnzahlBeantwortet & " richtig!" & vbCrLf & "Punkte: " & punkte, "Ergebnis")
        ' Creating a folder that already exists raises no error, so this runs every time.
        My.Computer.FileSystem.CreateDirectory(ordner)
        ' False overwrites the shared result file, and True appends to the player's own list.
        My.Computer.FileSystem.WriteAllText(ergebnisdatei, runde, False)
        My.Computer.FileSystem.WriteAllText(ordner & "\RechenQuizErgebnisliste_" & name & ".txt", runde, True)

        If MessageBox.Show("Möchtest du die Ergebnisdatei anzeigen?", "Ergebnis", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                Process.Start(ergebnisdatei)
            Catch ex As Exception

            End Try
        End If
        ' Closing raises FormClosed, which opens FormGrundrechnungsarten.
        Me.Close()
    End Sub

    Private Sub btnRechenhilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechenhilfe.Click
        ' Calls GetErgebnis rather than ErmittleErgebnis, so opening the help does not count as an
        ' answer; the dialog receives the input box and the right answer.
        Call GetErgebnis()
        Dim hilfe As New RechenhilfeDialog(txtErgebnis, Ergebnis, strRechnungsart, lblRechnung.Text)
        hilfe.ShowDialog(Me)
        txtErgebnis.Focus()
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub RechnenForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim grundrechnungsarten As FormGrundrechnungsarten
        grundrechnungsarten = New FormGrundrechnungsarten
        grundrechnungsarten.Show()
    End Sub

    ''' <summary>
    ''' Returns an Integer, as Object, from untergrenze to obergrenze - 1, because Random.Next
    ''' excludes the top, with the adjustments below.
    ''' </summary>
    Private Function ErzeugeZahl(Optional ByVal untergrenze As Integer = 1, Optional ByVal obergrenze As Integer = 10)
        Dim Zufallszahl As Integer

        If obergrenze < 0 Then obergrenze = untergrenze
        If obergrenze < untergrenze Then obergrenze = untergrenze
        ' When both bounds are 0, the range falls back to 1 to 9.
        If obergrenze = 0 And untergrenze = 0 Then obergrenze = 10 : untergrenze = 1
        ' A span of 1 is widened so that both ends can occur: (1, 2) becomes Next(1, 3), which
        ' gives 1 or 2.
        If obergrenze - untergrenze = 1 Then obergrenze += 1

        Zufallszahl = zufallsGenerator.Next(untergrenze, obergrenze)
        ' A zero is redrawn, so a lower bound of 0 yields values from 1.
        If Zufallszahl = 0 Then Zufallszahl = ErzeugeZahl(untergrenze, obergrenze)
        Return Zufallszahl
    End Function
    Private Sub ErmittleAnzahlJeRechnungsart()
        Dim anzahlrechnungsarten As Integer = _addition + _subtraktion + _division + _multiplikation
        ' Anzahl jeder einzelnen Rechnungsart wird festgestellt
        Dim i As Integer
        ' Deals the tasks round-robin in the order addition, subtraction, division,
        ' multiplication; i is stepped back once per pass and advanced once per dealt task. Five
        ' tasks with addition and multiplication deal +, x, +, x, +, which gives 3 additions and 2
        ' multiplications.
        For i = 1 To _anzahlrechnungen
            i = i - 1
            If _addition = 1 And i + 1 <= _anzahlrechnungen Then _anzahladditionen += 1 : i += 1
            If _subtraktion = 1 And i + 1 <= _anzahlrechnungen Then _anzahlsubtraktionen += 1 : i += 1
            If _division = 1 And i + 1 <= _anzahlrechnungen Then _anzahldivisionen += 1 : i += 1
            If _multiplikation = 1 And i + 1 <= _anzahlrechnungen Then _anzahlmultiplikationen += 1 : i += 1
        Next i
        Dim anzahl As Integer = _anzahladditionen + _anzahlsubtraktionen + _anzahldivisionen + _anzahlmultiplikationen

    End Sub
    Private Sub ErmittleRechnungsart()
        ' The draw picks which operation is tried first; each branch then falls back in a fixed
        ' order to any operation that still has quota left.
        Dim zufallsart As Integer = ErzeugeZahl(1, 4)
        If zufallsart = 0 Then zufallsart = 1

        Select Case zufallsart
            Case 1
                If _addition = 1 And _anzahladditionen > 0 Then
                    Rechnungsart = 1
                ElseIf _subtraktion = 1 And _anzahlsubtraktionen > 0 Then
                    Rechnungsart = 2
                ElseIf _multiplikation = 1 And _anzahlmultiplikationen > 0 Then
                    Rechnungsart = 3
                ElseIf _anzahldivisionen > 0 Then
                    Rechnungsart = 4
                Else
                    ' Fertig is set only when no quota remains, and Rechnungsart then keeps its
                    ' previous value.
                    Fertig = True
                End If
            Case 2
                If _subtraktion = 1 And _anzahlsubtraktionen > 0 Then
                    Rechnungsart = 2
                ElseIf _addition = 1 And _anzahladditionen > 0 Then
                    Rechnungsart = 1
                ElseIf _multiplikation = 1 And _anzahlmultiplikationen > 0 Then
                    Rechnungsart = 3
                ElseIf _anzahldivisionen > 0 Then
                    Rechnungsart = 4
                Else
                    Fertig = True
                End If
            Case 3
                If _multiplikation = 1 And _anzahlmultiplikationen > 0 Then
                    Rechnungsart = 3
                ElseIf _division = 1 And _anzahldivisionen > 0 Then
                    Rechnungsart = 4
                ElseIf _addition = 1 And _anzahladditionen > 0 Then
                    Rechnungsart = 1
                ElseIf _anzahlsubtraktionen > 0 Then
                    Rechnungsart = 2
                Else
                    Fertig = True
                End If
            Case 4
                If _division = 1 And _anzahldivisionen > 0 Then
                    Rechnungsart = 4
                ElseIf _multiplikation = 1 And _anzahlmultiplikationen > 0 Then
                    Rechnungsart = 3
                ElseIf _addition = 1 And _anzahladditionen > 0 Then
                    Rechnungsart = 1
                ElseIf _anzahlsubtraktionen > 0 Then
                    Rechnungsart = 2
                Else
                    Fertig = True
                End If
        End Select

        ' The chosen quota drops by one, so each quota counts down as its tasks are picked.
        Select Case Rechnungsart
            Case 1
                strRechnungsart = "+"
                _anzahladditionen -= 1
            Case 2
                strRechnungsart = "-"
                _anzahlsubtraktionen -= 1
            Case 3
                strRechnungsart = "x"
                _anzahlmultiplikationen -= 1
            Case 4
                strRechnungsart = "/"
                _anzahldivisionen -= 1
        End Select

    End Sub
    Private Sub ErmittleRechnungNeu()
        Dim Einerzahl As Integer = 1
        Dim Zehnerzahl As Integer = 2
        Dim Diff As Integer = 0
        Dim Diff1 As Integer = 0
        Dim rechnungsText As String = ""
        Dim Anzahlzehner As Integer = 0
        Dim Anzahlpunkt As Integer = 0
        Dim counter As Integer = 0
        Dim anzahlgrenze As Integer = 1
        Dim zufallsmax As Integer = 0


        'Der zweite Versuch
        'es werden immer die Zahlen zufällig angegeben. Dann wird geschaut,
        'ob es bei den Zahlen noch eine Steigerung des Schwierigkeitsgrades gibt oder nicht.


        '1. Zahl Zufällig
        Do While Zahl1 = Zahl1_old
            ' Draws from 2 to _zahlenbereich - 1 until the value differs from the last Zahl1; each
            ' case may replace it.
            Zahl1 = ErzeugeZahl(2, _zahlenbereich)
        Loop

        Select Case Rechnungsart
            Case 1
                ' Addition mit zufälligem Zahlenbereich.
                Dim DiffStart As Integer = 0
                ' Diff starts equal to DiffStart, both 0, which forces one pass; the body must
                ' change Diff before the loop can accept the numbers.
                Do While Zahl2 = Zahl2_old Or Zahl1 = Zahl2 Or Zahl1 + Zahl2 > _zahlenbereich Or Diff = DiffStart Or Zahl2 <= einsvohanden
                    Zahlenstring1 &= ""
                    'die Zahl1 sollte so eingestellt werden, das zur Zahl2 nur noch die Hälfte des
                    'Zahlenbereichs hinzukommt.
                    Do While _zahlenbereich - Zahl1 < Math.Round(_zahlenbereich / 2, 0) Or Zahl1 = Zahl1_old
                        ' For range 20, any Zahl1 above 10 is redrawn from 1 to 9, and Zahl2 below
                        ' then comes from 1 to 19 - Zahl1.
                        Zahl1 = ErzeugeZahl(1, Math.Round(_zahlenbereich / 2, 0))
                    Loop
                    'Hier wird die 2. Zahl erzeugt. die Zahl2 sollte kleiner sein als die Differenz der 1. Zahl
                    'mit dem Zahlenbereich.
                    Zahl2 = ErzeugeZahl(1, _zahlenbereich - Zahl1)


                    Select Case _additionArt
                        Case "im Zehner"
                            ' Mid from the last position yields the units digit. For 27 + 15, 7 +
                            ' 5 = 12 gives an excess of 3, and since 7 is not below 5, Zahl1
                            ' becomes 24, so 24 + 15 adds without a carry.
                            If CInt(Mid(Zahl1.ToString, Len(Zahl1.ToString))) + CInt(Mid(Zahl2.ToString, Len(Zahl2.ToString))) > 9 Then
                                'Zahl2 muss nun neu erzeugt werden.
                                Diff = CInt(Mid(Zahl1.ToString, Len(Zahl1.ToString))) + CInt(Mid(Zahl2.ToString, Len(Zahl2.ToString))) - 9
                                'Der Überschuss wird von der Zahl mit der größeren Einerstelle abgezogen.
                                If CInt(Mid(Zahl1.ToString, Len(Zahl1.ToString))) < CInt(Mid(Zahl2.ToString, Len(Zahl2.ToString))) Then

                                    Zahl2 -= Diff
                                Else
                                    Zahl1 -= Diff
                                End If
                                Diff += 1
                            Else
                                Diff += 1
                            End If

                        Case "über Zehner"
                            'zunächst werden die Einer beider Zahlen ermittelt.
                            Diff = ErzeugeZahl(3, 9)
                            DiffStart = Diff
                            ' Hierbei dürfen nur Zahlen herauskommen, die addiert den Zehner überschreiten.
                            Do While Diff + Diff1 < 11
                                Diff1 = ErzeugeZahl(3, 9)
                            Loop
                            Zahl1 = Diff
                            Zahl2 = Diff1

                            ' der zweite Zahlenbereich. Also die Zehner.
                            Diff = ErzeugeZahl(0, _zahlenbereich \ 10)
                            Diff1 = ErzeugeZahl(0, _zahlenbereich \ 10 - Diff - 1)

                            ' alles zusammen zählen.
                            Zahl1 += Diff * 10
                            Zahl2 += Diff1 * 10

                        Case Else
                            Diff += 1

                    End Select
                Loop

            Case 2
                'hier handelt es sich um die Subtraktionsart..
                Diff = 0
                ' For borrowing tasks the minuend starts at 11.
                If _subtraktionArt = "über Zehner" Then anzahlgrenze = 11
                ' erzeugt eine Zufallszahl
                'Hier wird im Grunde genommen die Zahl1 erzeugt.
                Do While Zahl1 = Zahl1_old Or Zahl1 < anzahlgrenze ' nicht kleiner als die Untergrenze
                    ' zufallsmax stays 0, so the minuend ranges up to _zahlenbereich - 1.
                    Zahl1 = ErzeugeZahl(anzahlgrenze, _zahlenbereich - zufallsmax)
                Loop

                If Zahl1 = 1 Then
                    Zahl2 = 0
                Else
                    ' Zahl2 always stays below Zahl1: Zahl1 12 gives ErzeugeZahl(1, 11), which is
                    ' 1 to 10. After 100 rejected draws Zahl1 is replaced and the count restarts.
                    Do While Zahl2 = Zahl2_old Or Zahl2 <= einsvohanden
                        Anzahlzehner += 1
                        Zahl2 = ErzeugeZahl(1, Zahl1 - 1)


                        If Anzahlzehner = 100 Then
                            Zahl1 = Zahl1_old
                            Do While Zahl1 = Zahl1_old Or Zahl1 < anzahlgrenze ' nicht kleiner als die Untergrenze
                                Zahl1 = ErzeugeZahl(anzahlgrenze, _zahlenbereich - zufallsmax)
                            Loop
                            Anzahlzehner = 0
                        End If
                    Loop
                End If
                Select Case _subtraktionArt
                    Case "im Zehner"
                        ' Swaps the units digits when the subtrahend's are larger, so no borrow is
                        ' needed: 42 - 17 becomes 47 - 12.
                        If CInt(Mid(Zahl2.ToString, Len(Zahl2.ToString))) > CInt(Mid(Zahl1.ToString, Len(Zahl1.ToString))) Then
                            Diff = CInt(Mid(Zahl1.ToString, Len(Zahl1.ToString())))
                            Diff1 = CInt(Mid(Zahl2.ToString, Len(Zahl2.ToString())))
                            Zahl1 = Zahl1 - Diff + Diff1
                            Zahl2 = Zahl2 - Diff1 + Diff
                        End If

                    Case "über Zehner"
                        If Zahl1 = 10 Then Zahl1 += 1

                        ' Swaps the units digits the other way to force a borrow: 53 - 21 becomes
                        ' 51 - 23. If the swap makes the result negative, as when 45 - 42 turns
                        ' into 42 - 45, Zahl2 drops by 10 to give 42 - 35.
                        If CInt(Mid(Zahl2.ToString, Len(Zahl2.ToString))) < CInt(Mid(Zahl1.ToString, Len(Zahl1.ToString))) Then
                            Diff = CInt(Mid(Zahl1.ToString, Len(Zahl1.ToString())))
                            Diff1 = CInt(Mid(Zahl2.ToString, Len(Zahl2.ToString())))
                            Zahl1 = Zahl1 - Diff + Diff1
                            If Zahl1 = 10 Then Zahl1 += 1
                            Zahl2 = Zahl2 - Diff1 + Diff
                            If Zahl1 - Zahl2 < 0 Then Zahl2 = Zahl2 - 10
                        End If

                    Case Else
                        'hier wird nichts geändert.


                End Select
                Diff += 1


            Case 3
                'Multiplikation, Zahl2 ist die gewählte Reihe.
                ' Zahl1 hingegen ist aussuchbar.leicht: eine reihe auswählen.
                ' schwerer: aus Zahlenbereich.

                If _reihen = "alle" Or _reihen = "" Then
                    ' Zahl1 wird zufällig erzeugt, aber die 10 soll auch dazugehören.
                    Zahl1 = ErzeugeZahl(Einerzahl, _zahlenbereich / (_zahlenbereich * 0.1))


                    Do While Zahl2 = Zahl2_old Or Zahl2 <= einsvohanden
                        Zahl2 = ErzeugeZahl(1, _zahlenbereich \ Zahl1 + 1)
                    Loop
                    Diff += 1
                Else
                    ' Zahl1 wird zufällig erzeugt,die 2. Zahl ergibt sich. Es wird geschaut, ob noch genug
                    ' Möglichkeiten für Zahlen vorliegen. Dann wird neu erzeugt.
                    If Len(Zahlen) > 19 Then Zahlen = ""
                    ' Die 1. Zahl wird erzeugt

                    Zahl1 = ErzeugeZahl(Einerzahl, _zahlenbereich \ CInt(_reihen) + 1)
                    'Wieviel mal kommt Zahl 1 bereits vor?


                    Anzahlzehner = ZaehleVorkommen("#" & Zahl1.ToString & "#", "#" & Zahlenstring1)

                    ' This is the repeat quota per number: the task count / 10, rounded away from
                    ' zero, at least 1, as the quiz may have fewer than 5 tasks (demo: 3). 20 tasks give 2
                    ' and 25 give 3. The loop stops trying once the history
                    ' already holds as many entries as there are tasks.
                    Anzahlpunkt = Math.Max(1, Math.Round(_anzahlrechnungen / 10, 0, MidpointRounding.AwayFromZero))
                    Do Until Anzahlzehner < Anzahlpunkt Or ZaehleVorkommen("#", Zahlenstring1) = _anzahlrechnungen
                        'also wird nur Zahl1 neu erzeugt.
                        Zahl1 = ErzeugeZahl(1, _zahlenbereich \ CInt(_reihen) + 1)
                        Anzahlzehner = ZaehleVorkommen("#" & Zahl1.ToString & "#", "#" & Zahlenstring1)

                    Loop
                    ' The table number itself becomes the second factor, converted from its text.
                    Zahl2 = _reihen 'also die Reihen oder Zahl2
                    Diff += 1
                End If

            Case 4
                'hier handelt es sich um die Divisionsart.
                ' Das Ergebnis ist immer ganzzahlig.
                Dim zaehlervor As Integer = 0

                If Zahl2 = 0 Then Zahl2 = 1
                If _reihendiv = "alle" Or _reihendiv = "" Then
                    ' hier kommt es nun darauf an, ob Zahl2 = 1 ist oder größer.

                    If Zahl2_old = 1 Then
                        Zahl2 = ErzeugeZahl(2, Zahl1 - 1)
                    Else
                        Zahl2 = ErzeugeZahl(1, Zahl1 - 1)
                    End If

                    ' The dividend comes from 1 to _zahlenbereich - 1 and is redrawn while
                    ' GetPrimzahl is true, while it repeats the last dividend, or while it has
                    ' reached its repeat quota. After more than 1000 redraws, the current one is
                    ' accepted if it has 2, 3, 5 or 7 as a divisor.
                    Zahl1 = ErzeugeZahl(1, _zahlenbereich)
                    Anzahlzehner = ZaehleVorkommen("#" & Zahl1.ToString & "#", "#" & Zahlenstring1)
                    Anzahlpunkt = Math.Max(1, Math.Round(_anzahlrechnungen / 10, 0, MidpointRounding.AwayFromZero))
                    Do While GetPrimzahl() Or Zahl1 = Zahl1_old Or Anzahlzehner >= Anzahlpunkt
                        If zaehlervor > 1000 And Not GetPrimzahl() Then
                            zaehlervor = 0
                            Exit Do
                        End If
                        Zahl1 = ErzeugeZahl(1, _zahlenbereich)
                        Anzahlzehner = ZaehleVorkommen("#" & Zahl1.ToString & "#", "#" & Zahlenstring1)
                        zaehlervor += 1
                    Loop
                    ' Jetzt wird überprüft, ob die erzeugte Zahl2 noch nicht so oft vorhanden ist.
                    Anzahlzehner = ZaehleVorkommen("#" & Zahl2.ToString & "#", "#" & Zahlenstring2)

                    Anzahlpunkt = Math.Max(1, Math.Round(_anzahlrechnungen / 10, 0, MidpointRounding.AwayFromZero))
                    ' The divisor is redrawn below the dividend until it divides it evenly,
                    ' exceeds einsvohanden and is under quota; after 100 tries both numbers are
                    ' redrawn together under the same tests.
                    Do While Not (Zahl1 Mod Zahl2 = 0) Or Zahl2 <= einsvohanden Or Anzahlzehner >= Anzahlpunkt
                        counter += 1
                        If counter > 100 Then
                            Do While Not GetPrimzahl() = False Or Zahl1 = Zahl1_old Or Anzahlzehner >= Anzahlpunkt Or Zahl1 Mod Zahl2 <> 0 Or Zahl2 <= einsvohanden
                                Zahl1 = ErzeugeZahl(1, _zahlenbereich)
                                Zahl2 = ErzeugeZahl(1, Zahl1 - 1)
                                Anzahlzehner = ZaehleVorkommen("#" & Zahl2.ToString & "#", "#" & Zahlenstring2)
                            Loop
                            counter = 0
                        Else
                            Zahl2 = ErzeugeZahl(1, Zahl1 - 1)
                        End If
                    Loop
                Else
                    ' Hier handelt es sich um die Umkehrung. zuerst Zahl2 = 'Reihendiv' einstellen.
                    Zahl2 = _reihendiv
                    ' For a fixed divisor d, Zahl1 is first the quotient and is multiplied by d at
                    ' the end, so the result is always whole: quotient 7 and d 6 give 42 / 6.
                    Zahl1 = ErzeugeZahl(1, _zahlenbereich / _reihendiv)

                    If _anzahlrechnungen = 10 Then
                        Anzahlzehner = 0
                        ' This InStr has no "#" around the product, so it also matches inside
                        ' longer entries, e.g. 14 within 114.
                        Do Until Zahl1 * Zahl2 <= _zahlenbereich And InStr(Zahlenstring1, (Zahl1 * _reihendiv).ToString) = 0
                            Anzahlzehner += 1
                            ' After 100 failures, the quotients 1 to _zahlenbereich are scanned
                            ' for the first whose product is not yet in the history, and the Exit
                            ' Do inside the For also leaves the Do.
                            If Anzahlzehner = 100 Then
                                Anzahlzehner = 1
                                For Anzahlzehner = 1 To _zahlenbereich
                                    If InStr("#" & Zahlenstring1, "#" & (Anzahlzehner * _reihendiv).ToString & "#") = 0 Then
                                        Zahl1 = Anzahlzehner
                                        Exit Do
                                    End If
                                Next
                                Zahl1 = _zahlenbereich
                                Exit Do
                            Else
                                Zahl1 = ErzeugeZahl(1, _zahlenbereich)
                            End If
                        Loop

                    Else

                        Anzahlzehner = ZaehleVorkommen("#" & (Zahl1 * _reihendiv).ToString & "#", "#" & Zahlenstring1)
                        Anzahlpunkt = Math.Max(1, Math.Round(_anzahlrechnungen / 10, 0, MidpointRounding.AwayFromZero))
                        ' For other task counts, the quotient is redrawn until the product fits
                        ' the range, differs from Zahl1_old and occurs in the history no more than
                        ' Anzahlpunkt times.
                        Do While Zahl1 * Zahl2 > _zahlenbereich Or Zahl1 = Zahl1_old Or Anzahlzehner > Anzahlpunkt Or Zahl1_old = Zahl1
                            Zahl1 = ErzeugeZahl(1, _zahlenbereich)
                            Anzahlzehner = ZaehleVorkommen("#" & (Zahl1 * _reihendiv).ToString & "#", "#" & Zahlenstring1)
                        Loop
                    End If
                    ' Die 1. Zahl wird berichtigt
                    Zahl1 = CInt(Zahl1 * _reihendiv)
                End If
                Diff += 1


        End Select
        ' Hier wird die Rechnung zusammengestellt.
        rechnungsText = Zahl1.ToString & " " & strRechnungsart & " " & Zahl2.ToString & " = "
        ' einsvohanden stays 1 for the rest of the quiz.
        If Zahl2 = 1 Then
            einsvohanden = 1
        End If

    End Sub

    ''' <summary>
    ''' True when Zahl1 has none of 2, 3, 5 and 7 as a divisor, so 1, 11 and 121 give True while 49
    ''' gives False; the division draws use it to reject dividends without a small divisor.
    ''' </summary>
    Private Function GetPrimzahl() As Boolean
        Dim zahl1x As Integer = 0
        Dim Primzahl As Boolean = True

        If Zahl1 Mod 2 = 0 Then
            Primzahl = False
        ElseIf Zahl1 Mod 3 = 0 Then
            Primzahl = False
        ElseIf Zahl1 Mod 5 = 0 Then
            Primzahl = False
        ElseIf Zahl1 Mod 7 = 0 Then
            Primzahl = False
        End If

        Return Primzahl

    End Function

    ''' <summary>
    ''' Counts the answer as given, then computes the right result; btnpruefen_Click calls it only
    ''' after the input has passed the number check.
    ''' </summary>
    Private Sub ErmittleErgebnis()
        Dim i As Integer = 0

        AnzahlBeantwortet += 1
        Call GetErgebnis()

    End Sub

    Private Sub GetErgebnis()

        Select Case Rechnungsart
            Case 1
                Ergebnis = Zahl1 + Zahl2

            Case 2
                Ergebnis = Zahl1 - Zahl2
            Case 3
                Ergebnis = Zahl1 * Zahl2
            Case 4

                ' The Double quotient is stored in an Integer; the division draws only end with a
                ' divisor that divides the dividend evenly.
                Ergebnis = Zahl1 / Zahl2


        End Select

    End Sub

    ''' <summary>
    ''' Uses the same bands as the table form: ranges up to 10 give 1, 11 to 20 give 0.95, and the
    ''' factor falls to 0.6 above 500; the Single is returned as Object.
    ''' </summary>
    Private Function GetMultiplikator(ByVal zahlenbereich As Integer)
        Dim multiplikator As Single = 1
        Select Case zahlenbereich
            Case Is < 11
                multiplikator = 1
            Case Is < 21
                multiplikator = 0.95
            Case Is < 51
                multiplikator = 0.9
            Case Is < 101
                multiplikator = 0.85
            Case Is < 201
                multiplikator = 0.8
            Case Is < 501
                multiplikator = 0.7
            Case Is > 500
                multiplikator = 0.6
        End Select
        Return multiplikator
    End Function

    Private Function Zeitpunkte(ByVal zeit As Integer)
        Dim Sieg As Boolean = True
        ' This local punkte hides the form's field, so this function never changes the running
        ' total; btnpruefen_Click adds the returned value.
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
            Case True
                ' In the _zahlengott table, 4 s give 7, 5 s give 6, 6 to 10 s give 4 and 11 to 15
                ' s give 2.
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
    ''' <summary>
    ''' Counts how often zahl occurs in zahlenstring; callers pass "#n#" and put "#" in front of the
    ''' history, so the first entry, which has no "#" before it, can match too.
    ''' </summary>
    Private Function ZaehleVorkommen(ByVal zahl As String, ByVal zahlenstring As String)
        Dim stelle As Integer = 0
        Dim suchzahl As Integer = 0
        Dim zahlenstringKopie As String = ""

        ' With zahl "#", every pass cuts the text after its first "#", so the result is the number
        ' of entries: "12#7#" gives 2.
        If zahl = "#" Then
            Do While Not InStr(zahlenstring, zahl) = 0
                suchzahl += 1
                stelle = InStr(zahlenstring, zahl)
                zahlenstring = Mid(zahlenstring, InStr(zahlenstring, "#") + 1)
            Loop
            Return suchzahl
        End If

        If InStr(zahlenstring, zahl) = 0 Then
            suchzahl = 0
        Else
            ' Erst einmal überprüfen, wieviel mal die Zahlen vorhanden sind.
            suchzahl += 1
            stelle = InStr(zahlenstring, zahl)
            zahlenstringKopie = zahlenstring

            ' Each cut keeps the closing "#" of the hit, so the next entry can still match: "#7#"
            ' in "#7#7#12#" is found at position 1, the rest "#7#12#" gives a second hit, and
            ' "#12#" ends the count at 2.
            zahlenstring = Mid(zahlenstring, stelle + Len(zahl.ToString) - 1)
            Do While Not InStr(zahlenstring, zahl) = 0
                suchzahl += 1
                zahlenstring = Mid(zahlenstring, InStr(zahlenstring, zahl) + Len(zahl.ToString) - 1)
                ' The count stops once it passes 1000.
                If suchzahl > 1000 Then Exit Do
            Loop
        End If

        Return suchzahl


    End Function

End Class
