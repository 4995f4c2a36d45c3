' Builds a printable operation table for addition, subtraction or multiplication and shows it in a
' WinForms report viewer. Random first operands become column headers, random second operands
' become rows, and each cell holds the row value combined with the column value. ErstelleReport
' drives the flow: it calls ErmittleRechnungNeu once per requested pair and collects the operands
' into '#'-separated strings. It then turns the first string into the fields rep1 to rep5 and the
' second into DataTable rows, and binds the table and parameters to the embedded report. Toolbar
' handlers regenerate the table, change the pair count, toggle whether results show, print, or
' export to PDF.
Imports Microsoft.Reporting.WinForms

Public Class AB_TafelForm
    ''' <summary>
    ''' Number of pairs, and so of table rows and filled columns; the count combo offers 2 to 5, and
    ''' only the first five values reach the columns through rep1 to rep5.
    ''' </summary>
    Public _anzahlrechnungen As Integer
    ''' <summary>
    ''' Upper bound for generated operands; since Random.Next excludes its upper limit, sums stay
    ''' below it and products at or below it.
    ''' </summary>
    Public _zahlenbereich As Integer
    ''' <summary>
    ''' 1 selects addition, 2 subtraction and 3 multiplication; it picks both the operator symbol
    ''' and the cell formula in SplitSearchStringRow.
    ''' </summary>
    Public _rechenart As Integer
    Public _rechnung As Integer
    ''' <summary>
    ''' Column header values read from Zahlenstring1; columns without a value stay 0.
    ''' </summary>
    Dim rep1, rep2, rep3, rep4, rep5 As Integer
    Public _spieler As String
    Public _richtigesergebnis As Boolean
    Public _zahlengott As Boolean
    Dim strRechnungsart As String
    ''' <summary>
    ''' Zahl1_old and Zahl2_old hold the previous pair so the next draw differs from it.
    ''' einsvohanden becomes 1 once a pair used 1 as second operand, and since ErstelleReport does
    ''' not reset it, later pairs on this form then need a second operand of at least 2.
    ''' </summary>
    Dim Zahl1, Zahl2, Zahl1_old, einsvohanden, Zahl2_old As Integer
    Dim Zahlenstring1, Zahlenstring2, Zahlen As String
    Dim Zahl1_1, Zahl2_1 As Boolean
    Dim gleich, punkte As Integer
    Dim Ergebnisliste As String
    Dim zufallsGenerator As New Random ' Zufallsgenerator
    ''' <summary>
    ''' Shared by ErstelleReport, which rebuilds it, and the solution combo handler, which rebinds
    ''' it without drawing new numbers.
    ''' </summary>
    Dim dsReport As System.Data.DataSet

    Public Sub New(ByVal anzahlrechnungen As Integer, ByVal zahlenbereich As Integer, ByVal rechenart As Integer, ByVal Ueberschrift As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Me._anzahlrechnungen = anzahlrechnungen
        Me._zahlenbereich = zahlenbereich
        Me._rechenart = rechenart

        Select Case _rechenart
            Case 1
                strRechnungsart = "+"
            Case 2
                strRechnungsart = "-"
            Case 3
                strRechnungsart = "*"
        End Select

        tooltxtHeader.Text = Ueberschrift
        toolcomboErgebnis.Items.Add("mit Lösung")
        toolcomboErgebnis.Items.Add("ohne Lösung")
        toolcomboErgebnis.Text = "ohne Lösung"

        Dim strItems() As String = {"2", "3", "4", "5"}
        toolcomboAnzahl.Items.AddRange(strItems)
        toolcomboAnzahl.Text = _anzahlrechnungen.ToString

    End Sub


    Private Sub AB_TafelForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


    End Sub


    Private Sub ErstelleReport()
        ' A fresh DataSet on each build keeps rows from an earlier build out of the new table.
        dsReport = New System.Data.DataSet("dsRechnungen")
        Dim dtRechentafel As System.Data.DataTable = dsReport.Tables.Add("dtRechentafel")
        Dim ErgebnisVisible As Boolean
        Dim strdtString As String

        Dim Rechnung As String = ""
        strdtString = ""
        dtRechentafel.Clear()

        dtRechentafel.Columns.Add(New DataColumn("col0", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col1", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col2", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col3", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col4", GetType(String)))
        dtRechentafel.Columns.Add(New DataColumn("col5", GetType(String)))

        ' Clearing the previous values and strings starts a new set; the ErmittleRechnungNeu call
        ' below primes Zahl1 and Zahl2 before the loop.
        Zahl1_old = 0
        Zahl2_old = 0
        Zahlenstring1 = ""
        Zahlenstring2 = ""
        _rechnung = 1
        ErmittleRechnungNeu()

        ' Each pass records the current pair, then draws the next one with the recorded pair as
        ' the one to avoid, so adjacent pairs differ; the pair drawn in the last pass is not
        ' stored. Values are prepended, so pairs (7,4) then (3,2) leave Zahlenstring1 as "3#7#"
        ' and Zahlenstring2 as "2#4#".
        For i As Integer = 0 To _anzahlrechnungen - 1
            Rechnung = Zahl1.ToString & " " & strRechnungsart & " " & Zahl2.ToString & " = "

            Zahl1_old = Zahl1
            Zahl2_old = Zahl2
            Zahlenstring1 = Zahl1.ToString & "#" & Zahlenstring1
            Zahlenstring2 = Zahl2.ToString & "#" & Zahlenstring2
            ErmittleRechnungNeu()
        Next i
        ' The column headers must be set first, because every row cell is computed from rep1 to
        ' rep5.
        If SplitSearchStringCol(Zahlenstring1) Then
        End If
        If SplitSearchStringRow(Zahlenstring2, dtRechentafel) Then
        End If

        ' Reset clears the viewer's earlier report setup before the data source is added again.
        Me.ReportViewer1.Reset()

        Try

            Dim Rechentafel As New System.Windows.Forms.BindingSource
            Rechentafel.DataSource = dsReport
            Rechentafel.DataMember = "dtRechentafel"
            ' This name has to match the dataset name used inside the embedded report definition.
            Dim dsRechentafel As New ReportDataSource("dsRechnungen_dtRechentafel")
            dsRechentafel.Value = Rechentafel
            Me.ReportViewer1.LocalReport.DataSources.Add(dsRechentafel)
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource =
                 "MathTest.AB_Tafel.rdlc"
        Catch ex As Exception
        End Try

        ErgebnisVisible = True
        If toolcomboErgebnis.Text = "ohne Lösung" Then
            ErgebnisVisible = False
        End If


        Try
            ' Eight parameters at indexes 0 to 7; the Boolean is passed on as the text "True" or
            ' "False".
            Dim parameters(7) As ReportParameter

            parameters(0) = New ReportParameter("repResultVisible", ErgebnisVisible)
            parameters(1) = New ReportParameter("repUeberschift", tooltxtHeader.Text)
            parameters(2) = New ReportParameter("repRechenart", strRechnungsart.ToString)
            parameters(3) = New ReportParameter("rep1", rep1.ToString)
            parameters(4) = New ReportParameter("rep2", rep2.ToString)
            parameters(5) = New ReportParameter("rep3", rep3.ToString)
            parameters(6) = New ReportParameter("rep4", rep4.ToString)
            parameters(7) = New ReportParameter("rep5", rep5.ToString)

            ' A failure while setting parameters is ignored and the viewer still refreshes.
            ReportViewer1.LocalReport.SetParameters(parameters)

        Catch ex As Exception
        End Try
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Returns a random value from untergrenze to obergrenze minus 1, so ErzeugeZahl(2, 10) yields
    ''' 2 to 9. An upper limit below the lower one is raised to it, and Random.Next then returns the
    ''' lower limit, so ErzeugeZahl(5, 3) gives 5. A zero result is redrawn.
    ''' </summary>
    Private Function ErzeugeZahl(Optional untergrenze As Integer = 1, Optional obergrenze As Integer = 10)
        Dim _Zahl As Integer

        If obergrenze < 0 Then
            obergrenze = untergrenze
        End If
        If obergrenze < untergrenze Then
            obergrenze = untergrenze
        End If
        _Zahl = zufallsGenerator.Next(untergrenze, obergrenze)    'in der Funktion wird eine Zufallszahl erzeugt 
        If _Zahl = 0 Then
            _Zahl = ErzeugeZahl(untergrenze, obergrenze)
        End If
        Return _Zahl
    End Function

    ''' <summary>
    ''' Draws the next operand pair into Zahl1 and Zahl2 for the current _rechenart, avoiding the
    ''' previous pair, so ErstelleReport sets Zahl1_old and Zahl2_old before each call.
    ''' </summary>
    Private Sub ErmittleRechnungNeu()

        Dim Addwert As Integer
        Dim zufallsuntergrenze_mult As Integer = 1
        Dim zufallsobergrenze_mult As Integer = 2
        Dim Versuch, AnzZustand, SubWert As Integer
        Dim Anz As Integer = 0
        Dim Versuch2 As Integer = 0
        Dim Faktor As Integer
        Dim Rechnung As String = ""
        Dim Anz2 As Integer

        Versuch = 0
        AnzZustand = 0
        Faktor = 0
        Addwert = 1
        SubWert = 0


        ' Zahl1 comes from 2 to _zahlenbereich minus 1 and differs from the previous one; the
        ' multiplication case replaces it.
        Do Until Zahl1 <> Zahl1_old
            Zahl1 = ErzeugeZahl(2, _zahlenbereich)
        Loop

        Select Case _rechenart
            Case 1
                Anz2 = 0
                ' Anz2 stays 0, so Anz <> Anz2 forces at least one pass. Passes repeat until the
                ' sum fits the range, the two operands differ, and Zahl2 is new and above
                ' einsvohanden.
                Do Until Zahl2 <> Zahl2_old And Zahl1 <> Zahl2 And Zahl1 + Zahl2 <= _zahlenbereich And Anz <> Anz2 And Zahl2 > einsvohanden
                    Zahlenstring1 = Zahlenstring1 & ""
                    ' Math.Round rounds halves to even: range 15 gives 8, range 20 gives 10. With
                    ' range 20, a Zahl1 above 10 is redrawn from 1 to 9 until it differs from Zahl1_old.
                    Do While _zahlenbereich - Zahl1 < Math.Round(_zahlenbereich / 2, 0) Or Zahl1 = Zahl1_old
                        Zahl1 = ErzeugeZahl(1, Math.Round(_zahlenbereich / 2, 0))
                    Loop
                    ' Zahl2 comes from 1 to _zahlenbereich - Zahl1 - 1, so range 20 with Zahl1 7
                    ' gives Zahl2 from 1 to 12 and a sum of at most 19.
                    Zahl2 = ErzeugeZahl(1, _zahlenbereich - Zahl1)
                    Anz = Anz + 1
                Loop
            Case 2
                Anz = 0
                ' Zahl1 from the first loop is already at least 2 and new, so this loop normally
                ' does not run.
                Do Until Zahl1 <> Zahl1_old And Zahl1 >= Addwert
                    Zahl1 = ErzeugeZahl(Addwert, _zahlenbereich - SubWert)
                Loop

                If Zahl1 = 1 Then
                    Zahl2 = 0
                Else
                    ' Zahl2 is drawn from 1 to Zahl1 - 2, or just 1 when Zahl1 is 2 or 3, so the
                    ' difference stays positive.
                    Do Until Zahl2 <> Zahl2_old And Zahl2 > einsvohanden And Zahl2 < Zahl1
                        Versuch = Versuch + 1
                        Zahl2 = ErzeugeZahl(1, Zahl1 - 1)

                        ' With Zahl1 3 and einsvohanden 1, only Zahl2 = 1 can be drawn and it
                        ' never passes, so after 100 tries a new Zahl1 is drawn. Setting Zahl1 to
                        ' Zahl1_old first makes the inner loop run.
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
                ' The bound is _zahlenbereich divided by a tenth of itself, which CInt rounds to
                ' 10, so Zahl1 is 1 to 9 for any positive range; it replaces the Zahl1 drawn
                ' above.
                Zahl1 = ErzeugeZahl(zufallsuntergrenze_mult, CInt(_zahlenbereich / (_zahlenbereich * 0.1)))
                Do Until Zahl2 <> Zahl2_old And Zahl2 > einsvohanden
                    ' After 1000 tries the loop stops and keeps the last Zahl2, even one equal to
                    ' the previous value or to 1.
                    If Versuch = 1000 Then
                        Versuch = 0
                        Exit Do
                    End If
                    ' Zahl2 comes from 1 to _zahlenbereich \ Zahl1, so range 50 with Zahl1 7 gives
                    ' Zahl2 up to 7 and a product of at most 49.
                    Zahl2 = ErzeugeZahl(1, _zahlenbereich \ Zahl1 + 1)
                    Versuch = Versuch + 1
                Loop
                Anz = Anz + 1
        End Select

        Rechnung = Zahl1.ToString & " " & strRechnungsart & " " & Zahl2.ToString & " = "

        If Zahl2 = 1 Then
            einsvohanden = 1
        End If
    End Sub

    ''' <summary>
    ''' Selecting on 0 makes a Case match when Zahl1 leaves no remainder, so the result is False
    ''' whenever Zahl1 divides by 2, 3, 5 or 7: 11 and 13 give True, 49 gives False.
    ''' </summary>
    Private Function GetPrimzahl() As Boolean
        Dim i As Integer
        Dim Primzahl As Boolean = True
        i = 0
        Select Case i
            Case Zahl1 Mod 2
                'Modulo 2 ergibt ohne Restbetrag zahl1 ist geradenzahl
                Primzahl = False
            Case Zahl1 Mod 3
                Primzahl = False
            Case Zahl1 Mod 5
                Primzahl = False
            Case Zahl1 Mod 7
                Primzahl = False
        End Select
        Return Primzahl
    End Function

    ''' <summary>
    ''' Maps an operand range to a factor that falls as the range grows: 10 gives 1, 15 gives 0.95,
    ''' 500 gives 0.7 and 501 gives 0.6.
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
        If _zahlengott = False Then
            ' Each band's top is exclusive, so zeit 5 drops to 9 points; neither scale ever yields
            ' 5 or 3 points.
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
    ''' Counts how often zahl appears in zahlenstring as text. For "#" every separator counts once,
    ''' so "7#3#" gives 2.
    ''' </summary>
    Private Function ZaehleVorkommen(ByVal zahl As String, ByVal zahlenstring As String)
        Dim restmenge As String
        Dim stelle As Integer = 0
        Dim x As Integer = 0
        restmenge = ""


        If zahl = "#" Then
            Do Until InStr(zahlenstring, zahl) = 0
                x = x + 1
                stelle = InStr(zahlenstring, zahl)
                zahlenstring = Mid(zahlenstring, InStr(zahlenstring, "#") + 1)

            Loop
            Return x
        Else
            If InStr(zahlenstring, zahl) = 0 Then
                x = 0
            Else

                x = x + 1
                stelle = InStr(zahlenstring, zahl)
                restmenge = zahlenstring
                ' Other values count as substrings, so "1" in "1#13#" gives 2. After each hit the
                ' search restarts max(length - 1, 1) characters on, so a two-digit value can
                ' overlap: "11" in "111" gives 2.
                zahlenstring = Mid(zahlenstring, stelle + Math.Max(Len(zahl.ToString) - 1, 1))

                Do Until InStr(zahlenstring, zahl) = 0
                    x = x + 1
                    zahlenstring = Mid(zahlenstring, InStr(zahlenstring, zahl) + Math.Max(Len(zahl.ToString) - 1, 1))
                    ' Counting stops once it passes 1000.
                    If x > 1000 Then
                        Exit Do
                    End If
                Loop
            End If
            Return x

        End If

    End Function

    ''' <summary>
    ''' Fills rep1 to rep5 from the first five non-blank '#'-separated values after resetting them
    ''' to 0, ignoring any further values; "3#7#" gives rep1 3, rep2 7 and the rest 0. A non-numeric
    ''' value makes CInt throw, returning False with the values set so far kept.
    ''' </summary>
    Private Function SplitSearchStringCol(ByVal searchstring As String) As Boolean
        Dim strOriginal As String = searchstring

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
            blnResult = True
        Catch ex As Exception

        End Try
        Return blnResult
    End Function

    ''' <summary>
    ''' Adds one row per non-blank value, with col0 holding the value and col1 to col5 the value
    ''' combined with rep1 to rep5; for addition, row 4 with rep1 7 gives col1 "11". Columns whose
    ''' rep is 0 show the row value, its negative, or 0.
    ''' </summary>
    Private Function SplitSearchStringRow(ByVal searchstring As String, ByVal dt As System.Data.DataTable) As Boolean
        Dim strOriginal As String = searchstring
        Dim neueZeile As System.Data.DataRow


        Dim strOutputArray As String() = strOriginal.Split(New [Char]() {"#"c})
        Dim strTest As String
        Dim intRowIndex As Integer = 0
        Dim blnResult As Boolean = False
        Try
            For Each strTest In strOutputArray
                If strTest.Trim <> "" Then
                    intRowIndex = intRowIndex + 1
                    neueZeile = dt.NewRow()
                    neueZeile("col0") = strTest

                    Select Case _rechenart
                        Case 1
                            neueZeile("col1") = (CDbl(strTest) + rep1).ToString
                            neueZeile("col2") = (CDbl(strTest) + rep2).ToString
                            neueZeile("col3") = (CDbl(strTest) + rep3).ToString

                            neueZeile("col4") = (CDbl(strTest) + rep4).ToString

                            neueZeile("col5") = (CDbl(strTest) + rep5).ToString
                        ' Subtraction takes the column value minus the row value, so header 9 with
                        ' row 4 gives "5", while header 3 with row 5 gives "-2".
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
                    End Select


                    ' If a conversion throws partway, rows added so far stay in the table and the
                    ' result is False.
                    dt.Rows.Add(neueZeile)
                End If
            Next

            blnResult = True
        Catch ex As Exception
        End Try
        Return blnResult
    End Function

    ''' <summary>
    ''' Renders the report as the viewer currently holds it, so the PDF matches the last build or
    ''' solution toggle.
    ''' </summary>
    Private Sub toobtnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toobtnPDF.Click

        Dim mimeType As String
        Dim encoding As String
        Dim extension As String
        Dim streamIds() As String = Nothing
        Dim warnings As Warning() = Nothing
        Dim bytes As Byte()
        Dim strDeviceInfo As String

        Try

            'Erstellt den Namen der Datei
            Dim NeuerName As String = ""
            Dim Ergebnis As String = ""
            Select Case _rechenart
                Case 1
                    NeuerName = "Add_"
                Case 2
                    NeuerName = "Sub_"
                Case 3
                    NeuerName = "Multi_"
            End Select

            ' The pair count fills both sides, so three addition pairs without solutions give a
            ' name like "AB_Rechentafel_Add_3x3_", then the header, "_oL_" and the date.
            NeuerName = NeuerName & _anzahlrechnungen.ToString & "x" & _anzahlrechnungen.ToString

            If toolcomboErgebnis.Text = "mit Lösung" Then
                Ergebnis = "L_"
            Else
                Ergebnis = "oL_"
            End If

            Dim filename As String = "AB_Rechentafel_" & NeuerName & "_" & tooltxtHeader.Text & "_" & Ergebnis &
                     Today.ToShortDateString & ".pdf"

            Dim strPDFDestination As String = ""


            Me.SaveFileDialog1.FileName = filename


            If Me.SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            strPDFDestination = Me.SaveFileDialog1.FileName

            If strPDFDestination = "" Then Exit Sub

            strDeviceInfo = "<DeviceInfo><SimplePageHeaders>True</SimplePageHeaders>" _
                       & "</DeviceInfo>"


            ' The bytes are then written with FileMode.Create, which replaces an existing file at
            ' that path.
            bytes = Me.ReportViewer1.LocalReport.Render("PDF", strDeviceInfo, mimeType, encoding, extension, streamIds, warnings)


            ' Open a file stream
            Dim fs As New System.IO.FileStream(strPDFDestination, IO.FileMode.Create)

            ' Write out the PDF report
            fs.Write(bytes, 0, bytes.Length)

            ' Close the file stream
            fs.Close()

            ' The new file is opened with the system's default handler; a failure while opening it
            ' is ignored.
            If MessageBox.Show("PDF wurde erstellt! Möchten Sie die Datei öffnen?", "PDF erstellen", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Try
                    Process.Start(strPDFDestination)

                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            ' Rendering or writing failures end here, and Err.Description carries their message.
            MessageBox.Show("PDF wurde nicht erstellt!" & vbNewLine & Err.Description, "Fehler ...")

        End Try
    End Sub

    ''' <summary>
    ''' Draws a new set of random numbers and rebuilds the report.
    ''' </summary>
    Private Sub toolbtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbtnRefresh.Click
        ErstelleReport()
    End Sub

    Private Sub toolbtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbtnPrint.Click
        ReportViewer1.PrintDialog()
    End Sub

    ''' <summary>
    ''' Reuses dsReport and rep1 to rep5, so the same numbers are shown with or without results. No
    ''' Reset happens here, so the data sources are cleared before the one source is added.
    ''' </summary>
    Private Sub toolcomboErgebnis_Click(sender As Object, e As EventArgs) Handles toolcomboErgebnis.SelectedIndexChanged
        Dim ErgebnisVisible As Boolean

        ErgebnisVisible = True
        If toolcomboErgebnis.Text = "ohne Lösung" Then
            ErgebnisVisible = False
        End If


        Try

            Dim Rechentafel As New System.Windows.Forms.BindingSource
            Rechentafel.DataSource = dsReport
            Rechentafel.DataMember = "dtRechentafel"
            Dim dsRechentafel As New ReportDataSource("dsRechnungen_dtRechentafel")
            dsRechentafel.Value = Rechentafel
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Me.ReportViewer1.LocalReport.DataSources.Add(dsRechentafel)
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource =
                 "MathTest.AB_Tafel.rdlc"
        Catch ex As Exception
        End Try
        Try
            Dim parameters(7) As ReportParameter

            parameters(0) = New ReportParameter("repResultVisible", ErgebnisVisible)
            parameters(1) = New ReportParameter("repUeberschift", tooltxtHeader.Text)
            parameters(2) = New ReportParameter("repRechenart", strRechnungsart.ToString)
            parameters(3) = New ReportParameter("rep1", rep1.ToString)
            parameters(4) = New ReportParameter("rep2", rep2.ToString)
            parameters(5) = New ReportParameter("rep3", rep3.ToString)
            parameters(6) = New ReportParameter("rep4", rep4.ToString)
            parameters(7) = New ReportParameter("rep5", rep5.ToString)

            ReportViewer1.LocalReport.SetParameters(parameters)

        Catch ex As Exception
        End Try
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub toolcomboAnzahl_Click(sender As Object, e As EventArgs) Handles toolcomboAnzahl.SelectedIndexChanged
         ' The combo lists only 2 to 5, which CInt reads directly; the report is then rebuilt with
         ' new numbers.
         _anzahlrechnungen = CInt(toolcomboAnzahl.Text)
         ErstelleReport()
    End Sub
End Class
