' Builds a printable worksheet of word problems read from text files under the user's
' Documents\RechenQuiz folder and shows it in a ReportViewer bound to an embedded RDLC report. A
' refresh, or a new choice of count, runs ErstelleReport, which calls LadeFragenset to fill
' _frageliste, splits each entry into a question and answer-sentence row, and binds the rows and
' the heading and solution parameters to the report. In "Alle" mode the problems are shared out
' across every matching file, collected in _hilfliste and then shuffled into _frageliste. The
' solution combo only rebinds the current DataSet, while the PDF and print buttons act on whatever
' report is currently loaded.
Imports System.Reflection.Assembly
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.IO

Public Class AB_TextForm
    ''' <summary>
    ''' Holds either a file path relative to My Documents or the literal "Alle", which LadeFragenset
    ''' treats as "use every word-problem file".
    ''' </summary>
    Public _kategorie As String
    Public _anzahlrechnungen As Integer
    Public _spieler As String
    Public _richtigesergebnis As Boolean
    Public _zahlengott As Boolean
    ''' <summary>
    ''' Number of categories that the requested total is divided by in "Alle" mode; a value of zero
    ''' would make the integer division in LadeFragenset fail.
    ''' </summary>
    Public _countkategorien As Integer
    ''' <summary>
    ''' Keeps the raw category name from the constructor, used only in the PDF file name.
    ''' </summary>
    Dim _kategorieforpdf As String
    ''' <summary>
    ''' Entries parsed from the file currently being read; each draw removes its picks from here.
    ''' </summary>
    Public _myarray As New ArrayList
    ''' <summary>
    ''' Final ordered list of entries that feeds the report rows and ErstelleFrage.
    ''' </summary>
    Public _frageliste As New ArrayList
    ''' <summary>
    ''' In "Alle" mode, collects the picks from all files before they are shuffled into _frageliste;
    ''' it is also checked so that an entry already picked is not parsed again.
    ''' </summary>
    Public _hilfliste As New ArrayList
    ''' <summary>
    ''' Sum of the entries that each file offered in the first "Alle" pass, used to cap the
    ''' requested count.
    ''' </summary>
    Public _countall As Integer
    Dim _Antwort As Integer
    ''' <summary>
    ''' One-based position of the current question in _frageliste, advanced by ErstelleFrage.
    ''' </summary>
    Private NummerRechnung As Integer
    Dim beginnzeit As DateTime
    Dim endzeit As DateTime
    Dim AnzahlRichtig As Integer
    Dim punkte As Integer
    Dim AnzahlBeantwortet As Integer
    Dim Ergebnisliste As String
    ''' <summary>
    ''' Shared, so every instance of the form draws from one Random instead of new ones seeded from
    ''' the clock at nearly the same moment.
    ''' </summary>
    Private Shared _zufall As New System.Random
    ''' <summary>
    ''' Kept between calls so the solution combo can rebind the same rows without drawing new
    ''' problems.
    ''' </summary>
    Private ds As DataSet

#Region "Constructor und Form Load"
    ''' <summary>
    ''' Maps the category to its source file: "Allgemein" uses the file without a suffix, and any
    ''' other name except "Alle" becomes RechenQuizTextrechnungen_&lt;name&gt;.txt.
    ''' </summary>
    Public Sub New(ByVal kategorie As String, ByVal anzahlrechnungen As Integer, ByVal countkategorien As Integer, ByVal ueberschrift As String)
        InitializeComponent()

        _anzahlrechnungen = anzahlrechnungen
        _countkategorien = countkategorien
        _kategorieforpdf = kategorie
        Select Case kategorie
            Case "Allgemein"
                _kategorie = "RechenQuiz\RechenQuizTextrechnungen.txt"
            Case "Alle"
                _kategorie = "Alle"
            Case Else
                _kategorie = "RechenQuiz\RechenQuizTextrechnungen_" + kategorie + ".txt"
        End Select


        tooltxtHeader.Text = ueberschrift

        ' The report reads these exact texts to decide whether solutions are shown and which
        ' suffix the PDF name gets.
        toolcomboErgebnis.Items.Add("mit Lösung")
        toolcomboErgebnis.Items.Add("ohne Lösung")
        toolcomboErgebnis.Text = "ohne Lösung"

        Dim dropdownanzahl As String() = {"5", "10", "20", "30"}
        toolcomboAnzahl.Items.AddRange(dropdownanzahl)
        toolcomboAnzahl.Text = _anzahlrechnungen.ToString()
    End Sub

    Private Sub AB_TextForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
#End Region

#Region "Report erstellen"
    ''' <summary>
    ''' Each call builds a new DataSet and a new random draw, so a refresh changes the problems.
    ''' </summary>
    Private Sub ErstelleReport()
        Dim number As Integer = 0

        ds = New DataSet("dsRechnungen")
        Dim dt As DataTable = ds.Tables.Add("dtTextrechnungen")
        dt.Clear()
        dt.Columns.Add(New DataColumn("colFrage", GetType(String)))
        dt.Columns.Add(New DataColumn("colAntwort", GetType(String)))

        ' Must run before the loop below, because it refills _frageliste and may lower
        ' _anzahlrechnungen.
        LadeFragenset()

        For number = 0 To _frageliste.Count - 1
            ' The one-based position is passed as the text prefix of each question, so the first
            ' row reads "1) ...".
            SplitSearchStringRow(_frageliste(number).ToString(), dt, (number + 1).ToString())
        Next

        ' Reset drops the earlier report definition and data sources, so the single Add below does
        ' not stack sources across refreshes.
        ReportViewer1.Reset()
        Try
            Dim bs As New BindingSource()
            bs.DataSource = ds
            bs.DataMember = "dtTextrechnungen"
            ' This name has to match the dataset name declared in the RDLC, or the report finds no
            ' data.
            Dim cds As New ReportDataSource("dsRechnungen_dtTextrechnungen")
            cds.Value = bs
            ReportViewer1.LocalReport.DataSources.Add(cds)
            ReportViewer1.LocalReport.ReportEmbeddedResource = "MathTest.AB_Text.rdlc"
        Catch ex As Exception
        End Try

        Dim ergebnis As Boolean = True
        ' Any text other than "ohne Lösung", including an empty one, leaves the solutions visible.
        If toolcomboErgebnis.Text = "ohne Lösung" Then ergebnis = False
        Try
            Dim repparam(1) As ReportParameter
            repparam(0) = New ReportParameter("repResultVisible", ergebnis)
            repparam(1) = New ReportParameter("repUeberschift", tooltxtHeader.Text)
            ReportViewer1.LocalReport.SetParameters(repparam)
        Catch ex As Exception

        End Try

        ' Without this call, the viewer keeps showing the report as it was before the new data and
        ' parameters.
        ReportViewer1.RefreshReport()


    End Sub

#End Region

    ''' <summary>
    ''' Empties every list and the running total first, so a repeated call never mixes in entries
    ''' from a previous draw.
    ''' </summary>
    Private Sub LadeFragenset()

        Dim Pfad As String = ""
        Dim filepath As String
        Dim Anzahl As String = ""
        Dim rest As Integer = 0
        Dim i As Integer = 0

        _frageliste.Clear()
        _myarray.Clear()
        _hilfliste.Clear()
        _countall = 0

        ' A single category reads one file; for "Alle", the request is spread over every
        ' word-problem file in the same folder.
        If _kategorie <> "Alle" Then
            filepath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, _kategorie)
            ErstelleFragenkatalog(filepath)
        Else
            Pfad = "RechenQuiz\RechenQuizTextrechnungen_"
            filepath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "RechenQuiz\RechenQuizTextrechnungen.txt")
            Dim myfiles As New ArrayList

            ' Example: 20 problems over 3 categories gives 20 \ 3 = 6 per file, and 6 * 3 = 18
            ' leaves a remainder of 2; the remainder is recomputed later from what was actually
            ' drawn.
            Anzahl = _anzahlrechnungen \ _countkategorien
            If Anzahl * _countkategorien < _anzahlrechnungen Then rest = _anzahlrechnungen - (Anzahl * _countkategorien)

            ' Takes the folder part of the path up to the last backslash and lists the top-level
            ' .txt files there.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
    Mid(filepath, 1, InStrRev(filepath, "\") - 1), FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
                ' Only files whose path contains "Textrechnung" take part, so other .txt files in
                ' the folder are ignored.
                If InStr(foundFile, "Textrechnung") > 0 Then myfiles.Add(foundFile)
            Next

            Dim zaehler As Integer = 0
            For i = 0 To myfiles.Count - 1
                _myarray.Clear()
                ' The first pass passes True so that each file also adds its entry count to
                ' _countall.
                zaehler = zaehler + ErstelleFragenkatalogALLE(myfiles(i), Anzahl, True)
            Next

            ' If all the files hold fewer entries than were asked for, the target shrinks to what
            ' exists.
            If _countall < _anzahlrechnungen Then _anzahlrechnungen = _countall

            ' Whatever the per-file share could not cover, for example because a file held too few
            ' entries, is drawn below one entry per file per round.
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
            ' Draws a random index from what is left each time, so the picks lose the file-by-file
            ' order in which they were collected.
            While _hilfliste.Count > 0

                i = ErzeugeZahl(0, _hilfliste.Count)
                str = _hilfliste(i)
                _hilfliste.RemoveAt(i)
                _frageliste.Add(str)
            End While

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

                While _hilfliste.Count > 0

                    i = ErzeugeZahl(0, _hilfliste.Count)
                    str = _hilfliste(i)
                    _hilfliste.RemoveAt(i)
                    _frageliste.Add(str)
                End While
            End If

        End If
        ' An empty list here means no file produced a usable entry; the form closes rather than
        ' showing an empty report.
        If _frageliste.Count = 0 Then
            MessageBox.Show("Fehler beim Erstellen des Fragesets!", "Fehler")
            Me.Close()
        Else
            If _frageliste.Count < _anzahlrechnungen Then _anzahlrechnungen = _frageliste.Count
            ' Starts the question counter at the first entry and records the start time of the
            ' set.
            Call ErstelleFrage()
            beginnzeit = System.DateTime.Now()
        End If
    End Sub
#Region "Fragenkatalog erstellen"

    ''' <summary>
    ''' Random.Next excludes the upper bound, so (0, 100) yields 0 to 99 and (0, n) yields a valid
    ''' index for a list of n items.
    ''' </summary>
    Private Function ErzeugeZahl(Optional ByVal untergrenze As Integer = 0, Optional ByVal obergrenze As Integer = 1) As Object
        ' return the random Integer
        Return _zufall.Next(untergrenze, obergrenze)
    End Function


    ''' <summary>
    ''' Parses one file into _myarray and moves up to anzahl random entries into _hilfliste; it
    ''' returns how many it moved, and 0 when the file offers nothing new.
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

                    ' Entries already drawn from an earlier file or pass are skipped, so the same
                    ' problem text is never picked twice.
                    If _hilfliste.Contains(Zeile) = False Then
                        Me._myarray.Add(Zeile)
                    End If

                End If
                Exit While

            Else
                If Lesezeile <> "" Then
                    ' A line containing "#Angabe" starts a new entry; the following non-empty
                    ' lines are appended with no separator, and a blank line ends the entry.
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
            ' Stops reading after a million lines even if no end of file is reported.
            If i > 1000000 Then Exit While
        End While
        strReader.Close()
        ' In the top-up passes countall is False, so entries already counted are not added to the
        ' total again.
        If countall = True Then
            _countall = _countall + _myarray.Count
        End If
        If _myarray.Count = 0 Then
            NrRechnung = 0
            Return NrRechnung
        Else
            ' Example: asked for 6 from a file with 4 new entries, it takes at most 4.
            If _myarray.Count < anzahl Then anzahl = _myarray.Count

            'Zufallsauswahl treffen
            '**********************************************
            j = 1
            ' If _hilfliste already holds the full target, no picks are made and the function
            ' returns 0.
            Do While _hilfliste.Count < _anzahlrechnungen
                Try
                    'Erstelle Fragenliste mit Zufallsauswahl
                    For i = _myarray.Count - 1 To 0 Step -1


                        'Jede Zahl hat 50% Wahrscheinlichkeit
                        If ErzeugeZahl(0, 100) > 49 Then
                            ' j starts at 1, so this allows exactly anzahl picks in this call.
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
                            ' After more than 100000 skipped offers, the next entry is taken
                            ' outright, which keeps a run of bad luck from going on for ever.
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

                ' Ends once this file has given its share, even while the overall target is not
                ' yet reached.
                If j > anzahl Then
                    Exit Do
                End If
            Loop
            Return NrRechnung
        End If
    End Function

    ''' <summary>
    ''' Single-category loader: parses the file like ErstelleFragenkatalogALLE but puts the picks
    ''' straight into _frageliste.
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
            ' At end of file, the entry still being built is stored unless it is empty.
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
            ' With too few entries, every entry is taken in file order and the target is lowered
            ' to match.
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
    ''' Advances to the next question; from the second question on, it first evaluates the previous
    ''' entry through GetErgebnis.
    ''' </summary>
    Public Sub ErstelleFrage()
        Dim Fragezeile As String = ""
        Dim AnzahlRechnungen As Integer = 0
        Dim Pfad As String = ""
        Dim Anzahl As Integer = 0

        Dim Ergebniszeile As String = ""
        Dim Antwortmodell As Integer = 0
        Dim Elementpos As Integer = 0
        Dim Antwortsatz As Integer = 0

        Try

            ' Past the last question the counter still advances, so GetErgebnis can read the final
            ' entry at index NummerRechnung - 2.
            If NummerRechnung + 1 <= _anzahlrechnungen Then
                NummerRechnung = NummerRechnung + 1
                If NummerRechnung > 1 Then
                    '********************************************************************************************
                    Call GetErgebnis()
                End If

                Fragezeile = _frageliste(NummerRechnung - 1).ToString
                Elementpos = InStr(Fragezeile, "#L")
                ' Skips the 8 characters of "#Angabe:" and keeps the text up to "#L"; example:
                ' "#Angabe:Q#L..." yields "Q".
                Fragezeile = Mid(Fragezeile, 9, Elementpos - 9)

            Else
                NummerRechnung = NummerRechnung + 1
                Call GetErgebnis()
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reads the entry before the current one, since ErstelleFrage has already advanced
    ''' NummerRechnung.
    ''' </summary>
    Private Sub GetErgebnis()
        Dim Fragezeile As String = ""
        Dim AnzahlRechnungen As Integer = 0
        Dim Ergebnissatz As String = ""

        Dim Ergebniszeile As String = ""
        Dim Antwortmodell As Integer = 0
        Dim Elementpos1 As Integer = 0
        Dim Elementpos2 As Integer = 0
        Dim Antwortsatz As Integer = 0

        'Antwortgebnis suchen
        '**********************************************
        AnzahlBeantwortet = AnzahlBeantwortet + 1
        Fragezeile = _frageliste(NummerRechnung - 2).ToString
        Elementpos1 = InStr(Fragezeile, "#L")
        Elementpos2 = InStr(Fragezeile, "#Antwort:")
        Antwortsatz = InStr(Fragezeile, "#Antwortsatz:")
        ' Takes the text from 8 characters after "#L" up to "#Antwort:" and stores it in an
        ' Integer; text that is not a number throws, and ErstelleFrage's handler swallows the
        ' error.
        Antwortmodell = Mid(Fragezeile, Elementpos1 + 8, Elementpos2 - Elementpos1 - 8)
        ' "#Antwort:" is 9 characters, so this keeps the text between it and "#Antwortsatz:".
        Ergebniszeile = Mid(Fragezeile, Elementpos2 + 9, Antwortsatz - Elementpos2 - 9)
        _Antwort = Antwortmodell
        ' Everything after the 13 characters of "#Antwortsatz:" is the answer sentence.
        Ergebnissatz = Mid(Fragezeile, Antwortsatz + 13)

        'Frage extrahieren
        '**********************************************
        Fragezeile = Mid(Fragezeile, 9, Elementpos1 - 9)


    End Sub

#Region "Report PDF erstellen"
    ''' <summary>
    ''' Adds one report row per well-formed entry and returns True even when the entry was skipped;
    ''' only an exception leaves the result False.
    ''' </summary>
    Private Function SplitSearchStringRow(ByVal searchstring As String, ByVal dt As DataTable, ByVal nr As String) As Boolean
        ' An entry that starts with "#Angabe" splits into an empty first part, then the question,
        ' the "L" part, the answer and the answer sentence.
        Dim substrings() As String = searchstring.Split("#")
        Dim i As Integer = 0
        Dim aRow As DataRow
        Dim result As Boolean = False
        Try
            ' Entries with any other number of '#' signs are left out of the report without
            ' notice.
            If substrings.Length = 5 Then
                aRow = dt.NewRow()
                ' Example: part "Angabe:Wie viel?" with nr "3" becomes "3) Wie viel?".
                aRow("colFrage") = nr + ") " + Replace(substrings(1).ToString(), "Angabe:", "")
                aRow("colAntwort") = Replace(substrings(4).ToString(), "Antwortsatz:", "")
                dt.Rows.Add(aRow)
            End If
            result = True
        Catch ex As Exception
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Renders the current report to PDF bytes and writes them to the file the user picks.
    ''' </summary>
    Private Sub toobtnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toobtnPDF.Click
        Dim warnings() As Warning = Nothing
        Dim streams() As String = Nothing
        Dim mimeType As String = Nothing
        Dim encoding As String = Nothing
        Dim filenameExtension As String = Nothing
        Dim fileStream As FileStream
        Dim bytes() As Byte
        Try
            Dim Dateiname As String
            Dim Ergebnis As String = ""

            If toolcomboErgebnis.Text = "mit Lösung" Then
                Ergebnis = "_L_"
            Else
                Ergebnis = "_oL_"
            End If

            ' The proposed name combines the category, count, heading, solution suffix and today's
            ' short date.
            Dateiname = "AB_Textrechnungen_" + _kategorieforpdf + "_" + _anzahlrechnungen.ToString() + "_" + tooltxtHeader.Text + Ergebnis + Date.Today.ToShortDateString + ".pdf"
            Dim filename As String = ""
            SaveFileDialog1.FileName = Dateiname
            ' Cancelling the dialog or returning an empty name leaves without rendering anything.
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            filename = SaveFileDialog1.FileName
            If filename = "" Then
                Exit Sub
            End If
            ' Device info for the PDF renderer that asks for simple page headers.
            Dim deviceInfo As String = "<DeviceInfo><SimplePageHeaders>True</SimplePageHeaders></DeviceInfo>"
            bytes = ReportViewer1.LocalReport.Render("PDF", _
         deviceInfo, mimeType, encoding, filenameExtension, _
         streams, warnings)
            ' FileMode.Create replaces any existing file with the same name.
            fileStream = New FileStream(filename, FileMode.Create)
            fileStream.Write(bytes, 0, bytes.Length)
            fileStream.Close()

            ' Opening goes through the shell's file association; if that fails, the error is
            ' ignored.
            If MessageBox.Show("PDF wurde erstellt! Möchten Sie die Datei öffnen?", "PDF erstellen", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Try
                    System.Diagnostics.Process.Start(filename)
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            ' Any failure from rendering or writing ends up here and shows the error text.
            MessageBox.Show("PDF wurde nicht erstellt!" & vbNewLine & Err.Description, "Fehler ...")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Builds a fresh report with a new random draw of problems.
    ''' </summary>
    Private Sub toolbtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbtnRefresh.Click
        Call ErstelleReport()
    End Sub

    Private Sub toolbtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbtnPrint.Click
        ' Opens the viewer's print dialog for the report as currently loaded.
        ReportViewer1.PrintDialog()
    End Sub

    ''' <summary>
    ''' Toggles solution visibility for the current problems without drawing new ones.
    ''' </summary>
    Private Sub toolcomboErgebnis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolcomboErgebnis.SelectedIndexChanged
        Dim ergebnis As Boolean = True
        If toolcomboErgebnis.Text = "ohne Lösung" Then ergebnis = False
        Try
            Dim bs As New BindingSource()
            bs.DataSource = ds
            bs.DataMember = "dtTextrechnungen"
            Dim cds As New ReportDataSource("dsRechnungen_dtTextrechnungen")
            cds.Value = bs
            ' Cleared first because this path does not reset the viewer, so the data source would
            ' otherwise be added twice.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.DataSources.Add(cds)
            ReportViewer1.LocalReport.ReportEmbeddedResource = "MathTest.AB_Text.rdlc"
        Catch ex As Exception

        End Try
        Try
            Dim repparam(1) As ReportParameter
            repparam(0) = New ReportParameter("repResultVisible", ergebnis)
            repparam(1) = New ReportParameter("repUeberschift", tooltxtHeader.Text)
            ReportViewer1.LocalReport.SetParameters(repparam)
        Catch ex As Exception

        End Try

        ReportViewer1.RefreshReport()
    End Sub

    Private Sub toolcomboAnzahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolcomboAnzahl.SelectedIndexChanged
        ' The items are all numeric strings, so the conversion holds for any selected entry;
        ' choosing a new count also draws a new set.
        _anzahlrechnungen = CInt(toolcomboAnzahl.Text)
        ErstelleReport()
    End Sub
End Class
