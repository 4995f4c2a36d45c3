''' <summary>
''' Builds and scores a table quiz for one operation. The constructor maps the chosen size and sign
''' to codes. ErstelleTafel then draws column and row numbers through ErmittleRechnungNeu and stores
''' every answer in dtRechentafel, and ZeigeTafel lays out labels and answer boxes from it. Column
''' values reach the layout through rep1 to rep5 via SplitSearchStringCol, and row values and
''' answers through the data table via SplitSearchStringRow, so ErstelleTafel must run before
''' ZeigeTafel. The check button reads the boxes back by control name, scores each right cell by the
''' average time per cell and saves the round to text files under My Documents; closing the form
''' opens FormRechentafel.
''' </summary>
Public Class RechentafelForm
    ''' <summary>
    ''' Side length of the square table, 2 to 5, or 0 when the size string matched none; rows,
    ''' columns and the cell count all come from it.
    ''' </summary>
    Public _anzahlrechnungen As Integer
    Public _zahlenbereich As Integer
    ''' <summary>
    ''' Operation code 1 to 4 for "+", "-", "x", "/", or 0 when the sign matched none; every Select
    ''' Case on the operation branches on it.
    ''' </summary>
    Public _rechenart As Integer
    ''' <summary>
    ''' Column head values parsed from Zahlenstring1 by SplitSearchStringCol; slots beyond the table
    ''' size stay 0.
    ''' </summary>
    Dim rep1, rep2, rep3, rep4, rep5 As Integer
    Public _spieler As String
    ''' <summary>
    ''' Selects the stricter time table in Zeitpunkte.
    ''' </summary>
    Public _zahlengott As Boolean
    Dim strRechnungsart As String
    ''' <summary>
    ''' Zahl1 and Zahl2 hold the latest draw and the _old fields the one before; einsvohanden
    ''' becomes 1 once a Zahl2 of 1 was drawn, and it is never reset on this form.
    ''' </summary>
    Dim Zahl1, Zahl2, Zahl1_old, einsvohanden, Zahl2_old As Integer
    ''' <summary>
    ''' History strings built newest first as "v#...#", one entry per column or row value.
    ''' </summary>
    Dim Zahlenstring1, Zahlenstring2 As String
    ''' <summary>
    ''' kgVSpalten is the least common multiple of all division divisors drawn so far, starting at
    ''' 1.
    ''' </summary>
    Dim kgVSpalten, punkte As Integer
    Dim Ergebnisliste As String
    Dim startzeit As Date
    Dim dtRechentafel As System.Data.DataTable
    ''' <summary>
    ''' One generator per form instance, shared by every ErzeugeZahl call.
    ''' </summary>
    Dim zufallsGenerator As New Random ' Zufallsgenerator

    ''' <summary>
    ''' rechenart is the table size "2x2" to "5x5" and rechenzeichen one of "+", "-", "x", "/".
    ''' Both are empty when no operation was ticked; the form then only shows a message and closes.
    ''' </summary>
    Public Sub New(ByVal rechenart As String, ByVal zahlenbereich As Integer, ByVal rechenzeichen As String, ByVal spieler As String, ByVal zahlengott As Boolean)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me._zahlenbereich = zahlenbereich
        Me._spieler = spieler
        Me._zahlengott = zahlengott
        strRechnungsart = rechenzeichen

        ' An unknown sign leaves _rechenart at 0, which both the If below and the Shown handler
        ' test.
        Select Case rechenzeichen
            Case "+"
                _rechenart = 1
            Case "-"
                _rechenart = 2
            Case "x"
                _rechenart = 3
            Case "/"
                _rechenart = 4
        End Select

        Select Case rechenart
            Case "2x2"
                _anzahlrechnungen = 2
            Case "3x3"
                _anzahlrechnungen = 3
            Case "4x4"
                _anzahlrechnungen = 4
            Case "5x5"
                _anzahlrechnungen = 5
        End Select

        ' The layout runs only when both codes are known; otherwise no table exists and the Shown
        ' handler closes the form.
        If _rechenart > 0 And _anzahlrechnungen > 0 Then
            lblUeberschrift.Text = "Rechentafel " & rechenart & "   ( " & rechenzeichen & " )"
            lblRechenzeichen.Text = rechenzeichen
            ErstelleTafel()
            ZeigeTafel()
        End If
        ' The clock starts after the table is built, so the check measures from here to the click.
        startzeit = Now
    End Sub

    ''' <summary>
    ''' The missing-choice check runs once the form is first shown; closing here also fires
    ''' FormClosed.
    ''' </summary>
    Private Sub RechentafelForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If _rechenart = 0 Or _anzahlrechnungen = 0 Then
            MessageBox.Show("Bitte wähle eine Rechnungsart und eine Tafelgröße aus!", "Rechentafel")
            Me.Close()
        End If
    End Sub

    Private Sub btnclose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub RechentafelForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim rechentafel As FormRechentafel

        ' Every close, including the one from the Shown check, opens a fresh FormRechentafel.
        rechentafel = New FormRechentafel
        rechentafel.Show()
    End Sub

    ''' <summary>
    ''' Draws the table as AB_TafelForm.ErstelleReport draws its worksheet: Zahl1 values head the
    ''' columns (rep1 to rep5), Zahl2 values head the rows, and dtRechentafel holds each row value in
    ''' col0 and the answers in col1 to col5.
    ''' </summary>
    Private Sub ErstelleTafel()
        ' Six text columns: col0 holds the row value and col1 to col5 hold up to five answers;
        ' unused answer columns are still filled.
        dtRechentafel = New System.Data.DataTable("dtRechentafel")
        dtRechentafel.Columns.Add(New DataColumn("col0", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col1", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col2", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col3", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col4", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col5", GetType(String)))

        Zahl1_old = 0
        Zahl2_old = 0
        Zahlenstring1 = ""
        Zahlenstring2 = ""
        kgVSpalten = 1
        ' The first draw happens before the loop, so each pass can store the previous draw and
        ' then make the next one.
        ErmittleRechnungNeu()

        ' Each pass prepends the current pair and draws a new one, so after n passes each string
        ' holds n values, newest first; the draw made in the last pass is never stored, but for
        ' division it still joins kgVSpalten.
        For i As Integer = 0 To _anzahlrechnungen - 1
            Zahl1_old = Zahl1
            Zahl2_old = Zahl2
            Zahlenstring1 = Zahl1.ToString & "#" & Zahlenstring1
            Zahlenstring2 = Zahl2.ToString & "#" & Zahlenstring2
            ErmittleRechnungNeu()
        Next i

        ' Division: the row values are distinct multiples of the least common multiple of all
        ' column values, within the range, so every cell has a whole answer.
        If _rechenart = 4 Then
            Dim zeilen As Integer = 0
            Zahlenstring2 = ""
            Do Until zeilen = _anzahlrechnungen
                ' Example with range 100 and kgVSpalten 12: ErzeugeZahl(1, 9) gives 1 to 8, so
                ' rows are 12 to 96; the InStr test with "#" on both sides rejects repeats.
                Zahl2 = kgVSpalten * ErzeugeZahl(1, _zahlenbereich \ kgVSpalten + 1)
                If InStr("#" & Zahlenstring2, "#" & Zahl2.ToString & "#") = 0 Then
                    Zahlenstring2 = Zahl2.ToString & "#" & Zahlenstring2
                    zeilen = zeilen + 1
                End If
            Loop
        End If

        ' The return values are not used; a parse failure keeps whatever was assigned before it.
        If SplitSearchStringCol(Zahlenstring1) Then
        End If
        If SplitSearchStringRow(Zahlenstring2, dtRechentafel) Then
        End If
    End Sub

    ''' <summary>
    ''' Puts the column heads, row heads and one answer box per cell on the form. Each box is named
    ''' txtZelle&lt;row&gt;&lt;column&gt; and carries its right answer in Tag.
    ''' </summary>
    Private Sub ZeigeTafel()
        ' Indexing by column number minus one ties column c to rep c, the same rep that
        ' SplitSearchStringRow used for col c.
        Dim spalten() As Integer = {rep1, rep2, rep3, rep4, rep5}
        ' Centres a block of n+1 slots, each 100 pixels wide, with the first slot for the row
        ' heads; a width of 800 and n 4 give (800 - 500) \ 2 = 150.
        Dim x0 As Integer = (Me.ClientSize.Width - (_anzahlrechnungen + 1) * 100) \ 2
        Dim kopf As Label
        Dim zelle As TextBox

        ' The sign sits in the top-left corner, above the row heads and left of the column heads.
        lblRechenzeichen.Location = New Point(x0, 60)
        For c As Integer = 1 To _anzahlrechnungen
            kopf = NeuerKopf("lblSpalte" & c, spalten(c - 1).ToString, x0 + c * 100, 60)
        Next
        For r As Integer = 1 To _anzahlrechnungen
            ' Row r shows col0 of data row r-1, the value SplitSearchStringRow read from
            ' Zahlenstring2 in the same order.
            kopf = NeuerKopf("lblZeile" & r, dtRechentafel.Rows(r - 1)("col0").ToString, x0, 60 + r * 60)
            For c As Integer = 1 To _anzahlrechnungen
                zelle = New TextBox
                ' With at most 5 rows and columns, r and c are single digits, so the names are
                ' unique; btnpruefen_Click finds the boxes by these names.
                zelle.Name = "txtZelle" & r & c
                ' The answer is kept as text; btnpruefen_Click converts both it and the typed text
                ' with CDbl before comparing.
                zelle.Tag = dtRechentafel.Rows(r - 1)("col" & c).ToString
                zelle.BackColor = System.Drawing.Color.LightGoldenrodYellow
                zelle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                zelle.Font = New System.Drawing.Font("Tahoma", 14.0!)
                zelle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
                zelle.Location = New Point(x0 + c * 100, 60 + r * 60)
                zelle.Size = New Size(90, 30)
                ' Tab order runs row by row: for n 3, cell (2,1) gets 10 + 3 + 1 = 14.
                zelle.TabIndex = 10 + (r - 1) * _anzahlrechnungen + c
                Me.Controls.Add(zelle)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Creates and adds one 90 by 30 header label at the given spot; btnpruefen_Click later reads
    ''' the header text back by this name.
    ''' </summary>
    Private Function NeuerKopf(ByVal name As String, ByVal text As String, ByVal x As Integer, ByVal y As Integer) As Label
        Dim kopf As New Label
        kopf.Name = name
        kopf.Text = text
        kopf.BackColor = System.Drawing.Color.Transparent
        kopf.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        kopf.ForeColor = System.Drawing.Color.White
        kopf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        kopf.Location = New Point(x, y)
        kopf.Size = New Size(90, 30)
        Me.Controls.Add(kopf)
        Return kopf
    End Function

    ''' <summary>
    ''' Marks every cell green when right and red when wrong. Each right cell earns
    ''' Zeitpunkte(seconds per cell * GetMultiplikator(range)); the round is saved and shown.
    ''' </summary>
    Private Sub btnpruefen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpruefen.Click
        Dim zelle As TextBox
        Dim aufgabe, zeile, spalte, spielername, ordner, ergebnisdatei As String
        Dim richtig As Integer = 0
        Dim alle As Integer = _anzahlrechnungen * _anzahlrechnungen
        Dim sekunden As Integer

        ' Guards the division below when the constructor left the table size at 0.
        If alle = 0 Then Exit Sub
        ' All cells share one time, the whole seconds since startzeit divided by the cell count;
        ' 95 s over 9 cells give 10.
        sekunden = DateDiff(DateInterval.Second, startzeit, Now) \ alle
        punkte = 0
        spielername = _spieler
        If Len(spielername) = 0 Then
            spielername = "Fremder"
        End If
        Ergebnisliste = "Datum: " & Now.ToString & "   Name: " & spielername & vbCrLf

        For r As Integer = 1 To _anzahlrechnungen
            For c As Integer = 1 To _anzahlrechnungen
                zelle = Me.Controls("txtZelle" & r & c)
                zeile = Me.Controls("lblZeile" & r).Text
                spalte = Me.Controls("lblSpalte" & c).Text
                ' The cell asks what SplitSearchStringRow computed: column minus row for "-",
                ' row divided by column for "/".
                If _rechenart = 2 Then
                    aufgabe = spalte & " - " & zeile & " ="
                Else
                    aufgabe = zeile & " " & strRechnungsart & " " & spalte & " ="
                End If
                If IsNumeric(zelle.Text) AndAlso CDbl(zelle.Text) = CDbl(zelle.Tag) Then
                    zelle.BackColor = System.Drawing.Color.LightGreen
                    richtig = richtig + 1
                    ' GetMultiplikator scales the time before banding: 11 s at range 50 give 11 *
                    ' 0.9 = 9.9, which is passed as 10 and earns 8 points instead of the 7 that 11
                    ' would give.
                    punkte = punkte + Zeitpunkte(sekunden * GetMultiplikator(_zahlenbereich))
                Else
                    zelle.BackColor = System.Drawing.Color.Red
                End If
                Ergebnisliste = Ergebnisliste & aufgabe & " " & zelle.Text & "   (richtig: " & zelle.Tag & ")" & vbCrLf
            Next
        Next
        ' The table can be checked only once per form.
        btnpruefen.Enabled = False
        Ergebnisliste = Ergebnisliste & "Richtig: " & richtig & " von " & alle & "   Punkte: " & punkte & vbCrLf & vbCrLf

        ordner = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\RechenQuiz"
        If Not IO.Directory.Exists(ordner) Then IO.Directory.CreateDirectory(ordner)
        ergebnisdatei = ordner & "\RechenQuizErgebnis.txt"
        ' The shared result file is overwritten with this round, while the per-player list below
        ' is appended to; the player name becomes part of that file name.
        IO.File.WriteAllText(ergebnisdatei, Ergebnisliste)
        IO.File.AppendAllText(ordner & "\RechenQuizErgebnisliste_" & spielername & ".txt", Ergebnisliste)

        MessageBox.Show("Du hast " & richtig & " von " & alle & " richtig!" & vbCrLf & "Punkte: " & punkte, "Ergebnis")
        ' Process.Start opens the text file with its associated program; any failure to start it
        ' is ignored.
        If MessageBox.Show("Möchtest du die Ergebnisdatei anzeigen?", "Ergebnis", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                Process.Start(ergebnisdatei)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Least common multiple of a and b.
    ''' </summary>
    Private Function KgV(ByVal a As Integer, ByVal b As Integer) As Integer
        Dim x As Integer = a
        Dim y As Integer = b
        Dim rest As Integer
        ' Euclid's algorithm leaves the greatest common divisor in x; for a 4 and b 6 the pairs
        ' run (4,6), (6,4), (4,2), (2,0), so x is 2.
        Do Until y = 0
            rest = x Mod y
            x = y
            y = rest
        Loop
        ' Dividing before multiplying keeps the product small: 4 \ 2 * 6 = 12.
        Return (a \ x) * b
    End Function

    ''' <summary>
    ''' Returns an Integer, as Object, from untergrenze up to obergrenze - 1, because Random.Next
    ''' excludes its upper bound; (2, 10) gives 2 to 9.
    ''' </summary>
    Private Function ErzeugeZahl(Optional untergrenze As Integer = 1, Optional obergrenze As Integer = 10)
        Dim _Zahl As Integer

        ' Bounds below the lower limit collapse onto it, and Next then returns untergrenze itself.
        If obergrenze < 0 Then
            obergrenze = untergrenze
        End If
        If obergrenze < untergrenze Then
            obergrenze = untergrenze
        End If
        _Zahl = zufallsGenerator.Next(untergrenze, obergrenze)    'in der Funktion wird eine Zufallszahl erzeugt 
        ' A zero draw is retried recursively, so a lower bound of 0 yields values from 1 when the
        ' upper bound leaves room.
        If _Zahl = 0 Then
            _Zahl = ErzeugeZahl(untergrenze, obergrenze)
        End If
        Return _Zahl
    End Function

    Private Sub ErmittleRechnungNeu()

        Dim Addwert As Integer
        Dim zufallsuntergrenze_mult As Integer = 1
        Dim zufallsobergrenze_mult As Integer = 2
        Dim Versuch, AnzZustand, SubWert As Integer
        Dim Anz As Integer = 0
        Dim Versuch2 As Integer = 0
        Dim Faktor As Integer
        Dim Anz2 As Integer

        Versuch = 0
        AnzZustand = 0
        Faktor = 0
        Addwert = 1
        SubWert = 0


        ' Zahl1 is first drawn from 2 to _zahlenbereich - 1, differing from the previous value;
        ' cases 1, 3 and 4 may replace it.
        Do Until Zahl1 <> Zahl1_old
            Zahl1 = ErzeugeZahl(2, _zahlenbereich)
        Loop

        Select Case _rechenart
            Case 1
                Anz2 = 0
                ' Anz2 stays 0 and Anz counts passes, so the body always runs at least once; the
                ' loop also demands a new Zahl2 that differs from Zahl1 and keeps the sum inside
                ' the range.
                Do Until Zahl2 <> Zahl2_old And Zahl1 <> Zahl2 And Zahl1 + Zahl2 <= _zahlenbereich And Anz <> Anz2 And Zahl2 > einsvohanden
                    Zahlenstring1 = Zahlenstring1 & ""
                    ' Keeps Zahl1 in the lower half: for range 20 Math.Round gives 10, so any
                    ' Zahl1 above 10 is redrawn from 1 to 9, and Zahl2 then comes from 1 to 19 -
                    ' Zahl1.
                    Do While _zahlenbereich - Zahl1 < Math.Round(_zahlenbereich / 2, 0) Or Zahl1 = Zahl1_old
                        Zahl1 = ErzeugeZahl(1, Math.Round(_zahlenbereich / 2, 0))
                    Loop
                    Zahl2 = ErzeugeZahl(1, _zahlenbereich - Zahl1)
                    Anz = Anz + 1
                Loop
            Case 2
                Anz = 0
                ' With Addwert 1 and SubWert 0, this draws a minuend from 1 to _zahlenbereich - 1.
                Do Until Zahl1 <> Zahl1_old And Zahl1 >= Addwert
                    Zahl1 = ErzeugeZahl(Addwert, _zahlenbereich - SubWert)
                Loop

                ' A minuend of 1 gets the subtrahend 0, because no number from 1 upward lies below
                ' it.
                If Zahl1 = 1 Then
                    Zahl2 = 0
                Else
                    ' Example: with Zahl1 2 after a 1 was used, only 1 can be drawn and it is
                    ' rejected, so only the redraw below can end the loop.
                    Do Until Zahl2 <> Zahl2_old And Zahl2 > einsvohanden And Zahl2 < Zahl1
                        Versuch = Versuch + 1
                        Zahl2 = ErzeugeZahl(1, Zahl1 - 1)

                        ' Some Zahl1 admit no Zahl2; after 100 tries Zahl1 is redrawn.
                        If Versuch = 100 Then
                            Zahl1 = Zahl1_old
                            Do Until Zahl1 <> Zahl1_old And Zahl1 >= Addwert
                                Zahl1 = ErzeugeZahl(Addwert, _zahlenbereich - SubWert)
                            Loop
                            Versuch = 0
                        End If
                    Loop
                End If

                Anz = Anz + 1
            Case 3          ' Rechnen mit Vielfachen
                ' Zahl1 is 1 to 9 for any range and replaces the draw made above.
                Zahl1 = ErzeugeZahl(zufallsuntergrenze_mult, CInt(_zahlenbereich / (_zahlenbereich * 0.1)))
                Do Until Zahl2 <> Zahl2_old And Zahl2 > einsvohanden
                    ' After 1000 tries the loop stops and keeps the last Zahl2.
                    If Versuch = 1000 Then
                        Versuch = 0
                        Exit Do
                    End If
                    ' Zahl2 is capped by the range: range 50 and Zahl1 7 give ErzeugeZahl(1, 8),
                    ' so the largest product is 7 * 7 = 49.
                    Zahl2 = ErzeugeZahl(1, _zahlenbereich \ Zahl1 + 1)
                    Versuch = Versuch + 1
                Loop
                Anz = Anz + 1
            Case 4          ' Teilen durch 1 bis 9
                ' The divisor is drawn as for multiplication, so that all divisors together still
                ' leave _anzahlrechnungen multiples within range. The rows are drawn in
                ' ErstelleTafel once all divisors are known.
                Do
                    Zahl1 = ErzeugeZahl(zufallsuntergrenze_mult, CInt(_zahlenbereich / (_zahlenbereich * 0.1)))
                    Versuch = Versuch + 1
                Loop Until (Zahl1 <> Zahl1_old And KgV(kgVSpalten, Zahl1) * _anzahlrechnungen <= _zahlenbereich) Or Versuch = 1000
                ' After 1000 failed tries the divisor becomes 1, which leaves kgVSpalten
                ' unchanged.
                If Versuch = 1000 Then Zahl1 = 1
                kgVSpalten = KgV(kgVSpalten, Zahl1)
                ' Zahl2 is only a placeholder here; ErstelleTafel replaces all row values for
                ' division.
                Zahl2 = 0
                Anz = Anz + 1
        End Select

        ' Once this is set, every later Zahl2 test in cases 1 to 3 asks for more than 1.
        If Zahl2 = 1 Then
            einsvohanden = 1
        End If
    End Sub

    ''' <summary>
    ''' Larger ranges give smaller factors, from 1 for ranges up to 10 down to 0.6 above 500; the
    ''' Single comes back as Object and is multiplied with the time in btnpruefen_Click.
    ''' </summary>
    Private Function GetMultiplikator(zahlenbereich As Integer)
        Dim matMult As Single = 1


        Select Case zahlenbereich
            Case Is < 11
                matMult = 1
            Case Is < 21
                matMult = 0.95
            Case Is < 51
                matMult = 0.9
            Case Is < 101
                matMult = 0.85
            Case Is < 201
                matMult = 0.8
            Case Is < 501
                matMult = 0.7
            Case Is > 500
                matMult = 0.6
        End Select

        Return matMult

    End Function
    ''' <summary>
    ''' This turns zeit into 10 down to 1 points. Normally 3 gives 10, 12 gives 7 and 31 gives 1.
    ''' With _zahlengott the bands are tighter, so 3 gives 8 and 7 gives 4.
    ''' </summary>
    Private Function Zeitpunkte(zeit As Integer)
        Dim pkt As Integer = 0
        ' Neither table gives 3 or 5 points, and the last band catches every longer time, so the
        ' result is never below 1.
        If _zahlengott = False Then
            Select Case zeit
                Case Is < 5
                    pkt = 10
                Case Is < 8
                    pkt = 9
                Case Is < 11
                    pkt = 8
                Case Is < 16
                    pkt = 7
                Case Is < 21
                    pkt = 6
                Case Is < 26
                    pkt = 4
                Case Is < 31
                    pkt = 2
                Case Else
                    pkt = 1
            End Select

        ElseIf _zahlengott Then
            Select Case zeit
                Case Is < 2
                    pkt = 10
                Case Is < 3
                    pkt = 9
                Case Is < 4
                    pkt = 8
                Case Is < 5
                    pkt = 7
                Case Is < 6
                    pkt = 6
                Case Is < 11
                    pkt = 4
                Case Is < 16
                    pkt = 2
                Case Else
                    pkt = 1
            End Select
        End If


        Return pkt

    End Function

    ''' <summary>
    ''' This takes the first five nonblank pieces; the trailing "#" leaves an empty piece, which is
    ''' skipped. Slots without a piece stay 0.
    ''' </summary>
    Private Function SplitSearchStringCol(ByVal searchstring As String) As Boolean
        Dim strOriginal As String = searchstring

        ' "7#3#9#" splits into 7, 3, 9 and an empty piece, giving rep1 7, rep2 3 and rep3 9;
        ' because the string is built newest first, rep1 is the latest stored draw.
        Dim strOutputArray As String() = strOriginal.Split(New [Char]() {"#"c})
        Dim strTest As String
        Dim intColIndex As Integer = 0
        Dim blnResult As Boolean = False
        rep1 = 0
        rep2 = 0
        rep3 = 0
        rep4 = 0
        rep5 = 0

        Try
            For Each strTest In strOutputArray
                If strTest.Trim <> "" Then
                    intColIndex = intColIndex + 1
                    Select Case intColIndex
                        Case 1
                            rep1 = CInt(strTest)
                        Case 2
                            rep2 = CInt(strTest)
                        Case 3
                            rep3 = CInt(strTest)
                        Case 4
                            rep4 = CInt(strTest)
                        Case 5
                            rep5 = CInt(strTest)
                    End Select
                End If
            Next
            ' True only when every piece parsed; a CInt failure jumps to Catch and keeps the reps
            ' parsed before it.
            blnResult = True
        Catch ex As Exception

        End Try
        Return blnResult
    End Function

    ''' <summary>
    ''' This builds one row per Zahl2 value: col0 holds the value, and col1 to col5 combine it with
    ''' rep1 to rep5. Other cells than row k with column k can exceed _zahlenbereich or, for
    ''' subtraction, go negative (rep1 3 and row 7 give -4).
    ''' </summary>
    Private Function SplitSearchStringRow(ByVal searchstring As String, ByVal dt As System.Data.DataTable) As Boolean
        Dim strOriginal As String = searchstring
        Dim neueZeile As System.Data.DataRow


        ' Every nonblank piece becomes one row in string order, so row 1 holds the newest stored
        ' value.
        Dim strOutputArray As String() = strOriginal.Split(New [Char]() {"#"c})
        Dim strTest As String
        Dim intRowIndex As Integer = 0
        Dim blnResult As Boolean = False
        Try
            For Each strTest In strOutputArray
                If strTest.Trim <> "" Then
                    intRowIndex = intRowIndex + 1
                    neueZeile = dt.NewRow()
                    ' col0 keeps the piece as text; the answers are computed in Double and stored
                    ' through ToString, so whole results read like "8".
                    neueZeile("col0") = strTest

                    Select Case _rechenart
                        Case 1
                            neueZeile("col1") = (CDbl(strTest) + rep1).ToString
                            neueZeile("col2") = (CDbl(strTest) + rep2).ToString
                            neueZeile("col3") = (CDbl(strTest) + rep3).ToString

                            neueZeile("col4") = (CDbl(strTest) + rep4).ToString

                            neueZeile("col5") = (CDbl(strTest) + rep5).ToString
                        Case 2
                            neueZeile("col1") = (rep1 - CDbl(strTest)).ToString

                            neueZeile("col2") = (rep2 - CDbl(strTest)).ToString

                            neueZeile("col3") = (rep3 - CDbl(strTest)).ToString

                            neueZeile("col4") = (rep4 - CDbl(strTest)).ToString

                            neueZeile("col5") = (rep5 - CDbl(strTest)).ToString
                        Case 3
                            neueZeile("col1") = (CDbl(strTest) * rep1).ToString

                            neueZeile("col2") = (CDbl(strTest) * rep2).ToString

                            neueZeile("col3") = (CDbl(strTest) * rep3).ToString

                            neueZeile("col4") = (CDbl(strTest) * rep4).ToString

                            neueZeile("col5") = (CDbl(strTest) * rep5).ToString
                        Case 4
                            ' Unused columns have rep 0 and are never shown.
                            neueZeile("col1") = (CDbl(strTest) / rep1).ToString

                            neueZeile("col2") = (CDbl(strTest) / rep2).ToString

                            neueZeile("col3") = (CDbl(strTest) / rep3).ToString

                            neueZeile("col4") = (CDbl(strTest) / rep4).ToString

                            neueZeile("col5") = (CDbl(strTest) / rep5).ToString
                    End Select


                    ' Each row is added as soon as it is filled, so a CDbl failure stops adding
                    ' further rows and the function returns False.
                    dt.Rows.Add(neueZeile)
                End If
            Next

            blnResult = True
        Catch ex As Exception
        End Try
        Return blnResult
    End Function
End Class
