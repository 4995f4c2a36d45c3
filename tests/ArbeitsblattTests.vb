Imports System.Text.RegularExpressions

' The three worksheets, opened from their menu screens with the name Admin as a teacher would.
Public Class ArbeitsblattTests

    ''' <summary>
    ''' Matches one task "a op b =" with an optional result. The lookahead stops a number that
    ''' starts the next task on the same line from being taken as this task's result. In "12 + 7 =
    ''' 19   8 - 3 =" the first match has 19 in group 5 and the second has none. In "12 + 7 =   8 -
    ''' 3 =" the 8 is followed by " - ", so the first task gets no result either. The \b keeps the 1
    ''' of "15 - 2" from being read as a result.
    ''' </summary>
    Private Shared ReadOnly Aufgabe As New Regex("(\d+) ([-+x/]) (\d+) =( +(-?\d+)\b(?! [-+x/] ))?")

    ''' <summary>
    ''' Renders the viewer's local report as PDF and returns its first five bytes read as ASCII,
    ''' then the MIME type and file extension that Render passes back through its ByRef arguments. A
    ''' valid PDF gives "%PDF- application/pdf pdf".
    ''' </summary>
    Private Shared Function Pdf(ByVal viewer As Microsoft.Reporting.WinForms.ReportViewer) As String
        Dim mime As String = Nothing, kodierung As String = Nothing, endung As String = Nothing
        Dim bytes As Byte() = viewer.LocalReport.Render("PDF", Nothing, mime, kodierung, endung, Nothing, Nothing)
        Return Text.Encoding.ASCII.GetString(bytes, 0, 5) & " " & mime & " " & endung
    End Function

    ' The lines the sheet shows on screen.
    Private Shared Function Angezeigt(ByVal viewer As Microsoft.Reporting.WinForms.ReportViewer) As String()
        ' Single makes the test fail when the viewer holds no TextBox or more than one.
        Return viewer.Controls.OfType(Of TextBox)().Single().Lines
    End Function

    ' Each task "a op b = r" on the sheet; r is Nothing where the result is hidden.
    Private Shared Function Aufgaben(ByVal zeilen As IEnumerable(Of String)) As List(Of String())
        ' Matches are collected line by line and, within a line, left to right, so the list keeps
        ' the sheet's order. Group 5 alone decides whether the fourth entry is set.
        Return zeilen.SelectMany(Function(z) Aufgabe.Matches(z).Cast(Of Match)()).Select(Function(m) New String() {m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value, If(m.Groups(5).Success, m.Groups(5).Value, Nothing)}).ToList()
    End Function

    ''' <summary>
    ''' Any operator other than +, - and x falls to integer division, which truncates: 17 and 5 give
    ''' 3. Callers pass matched strings, which Visual Basic converts to Integer implicitly.
    ''' </summary>
    Private Shared Function Rechne(ByVal a As Integer, ByVal op As String, ByVal b As Integer) As Integer
        Select Case op
            Case "+" : Return a + b
            Case "-" : Return a - b
            Case "x" : Return a * b
            Case Else : Return a \ b
        End Select
    End Function

    ''' <summary>
    ''' The queued step sets the sheet to show results and ten tasks before reading it. The
    ''' assertions after the click read what the step stored, so the step must have run and closed
    ''' the sheet by the time the click returns.
    ''' </summary>
    <Fact>
    Public Sub Arbeitsblatt_Rechnungen_zeigt_Aufgaben_zwei_je_Zeile_mit_Loesung_und_als_PDF()
        Beginne()
        Dim menue As New FormGrundrechnungsarten
        menue.Show()
        menue.txtName.Text = "Admin"
        Dim zeilen As String() = Nothing, pdfText As String = ""
        Bei("ABForm", Sub(f As ABForm)
                          f.toolcomboErgebnis.Text = "mit Lösung"
                          f.toolcomboAnzahl.Text = "10"
                          zeilen = Angezeigt(f.ReportViewer1)
                          pdfText = Pdf(f.ReportViewer1)
                          f.Close()
                      End Sub)
        menue.btnAB.PerformClick()

        ' Ten tasks at two per line make five task lines, plus the title line, 6 in all.
        Assert.Equal(6, zeilen.Length)
        Assert.Equal("Übungsblatt", zeilen(0))
        Assert.All(zeilen.Skip(1), Sub(z) Assert.Equal(2, Aufgabe.Matches(z).Count))
        For Each a As String() In Aufgaben(zeilen)
            ' With results shown, every task must carry the value Rechne computes; a hidden result
            ' (Nothing) fails this comparison.
            Assert.Equal(Rechne(a(0), a(1), a(2)).ToString, a(3))
        Next
        Assert.Equal("%PDF- application/pdf pdf", pdfText)
    End Sub

    ''' <summary>
    ''' Refresh is clicked first, then the same sheet is read with and without results. No count is
    ''' chosen, so the sheet keeps the count it opened with.
    ''' </summary>
    <Fact>
    Public Sub Ohne_Loesung_bleiben_die_Aufgaben_und_die_Ergebnisse_sind_leer()
        Beginne()
        Dim menue As New FormGrundrechnungsarten
        menue.Show()
        menue.txtName.Text = "Admin"
        Dim mit As List(Of String()) = Nothing, ohne As List(Of String()) = Nothing, quellen As Integer
        Bei("ABForm", Sub(f As ABForm)
                          f.toolbtnRefresh.PerformClick()
                          f.toolcomboErgebnis.Text = "mit Lösung"
                          mit = Aufgaben(Angezeigt(f.ReportViewer1))
                          f.toolcomboErgebnis.Text = "ohne Lösung"
                          ohne = Aufgaben(Angezeigt(f.ReportViewer1))
                          quellen = f.ReportViewer1.LocalReport.DataSources.Count
                          f.Close()
                      End Sub)
        menue.btnAB.PerformClick()

        ' Switching the answers shows the same sheet again, from its one data source.
        Assert.Equal(1, quellen)
        ' Three tasks are expected with the count left as the sheet opened.
        Assert.Equal(3, mit.Count)
        Assert.All(mit, Sub(a) Assert.NotNull(a(3)))
        ' Operands and operator are compared as joined strings in order, so both views must list
        ' the same tasks in the same order.
        Assert.Equal(mit.Select(Function(a) a(0) & a(1) & a(2)), ohne.Select(Function(a) a(0) & a(1) & a(2)))
        Assert.All(ohne, Sub(a) Assert.Null(a(3)))
    End Sub

    ''' <summary>
    ''' A 2x2 addition table gives the title, one header line and two rows, 4 lines in all.
    ''' </summary>
    <Fact>
    Public Sub Arbeitsblatt_Rechentafel_zeigt_2x2_Tafel_mit_Loesung_und_als_PDF()
        Beginne()
        Dim menue As New FormRechentafel
        menue.Show()
        menue.txtName.Text = "Admin"
        Dim zeilen As String() = Nothing, pdfText As String = "", quellen As Integer
        Bei("AB_TafelForm", Sub(f As AB_TafelForm)
                                f.toolcomboErgebnis.Text = "mit Lösung"
                                zeilen = Angezeigt(f.ReportViewer1)
                                quellen = f.ReportViewer1.LocalReport.DataSources.Count
                                pdfText = Pdf(f.ReportViewer1)
                                f.Close()
                            End Sub)
        menue.btnAB.PerformClick()

        Assert.Equal(1, quellen)
        Assert.Equal(4, zeilen.Length)
        Assert.Equal("Übungsblatt", zeilen(0))
        ' Removing empty entries skips the column padding. The header must be exactly "+" and two
        ' column heads, since kopf(1) and kopf(2) are only compared with themselves.
        Dim kopf As String() = zeilen(1).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({"+", kopf(1), kopf(2)}, kopf)
        For Each z As String In zeilen.Skip(2)
            Dim w As String() = z.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' Each row is its head followed by that head plus each column head: with header "+ 3
            ' 5", the row starting with 2 must read "2 5 7".
            Assert.Equal({w(0), (CInt(w(0)) + CInt(kopf(1))).ToString, (CInt(w(0)) + CInt(kopf(2))).ToString}, w)
        Next
        Assert.Equal("%PDF- application/pdf pdf", pdfText)
    End Sub

    <Fact>
    Public Sub Arbeitsblatt_Textrechnungen_zeigt_nummerierte_Fragen_mit_Antwortsaetzen_und_als_PDF()
        Beginne()
        ' Beginne deleted the folder, so it is created again before the task file is written.
        ' Blocks of #Angabe, #Lösung, #Antwort and #Antwortsatz lines are separated by an empty
        ' line.
        Directory.CreateDirectory(Ordner())
        File.WriteAllText(Path.Combine(Ordner(), "RechenQuizTextrechnungen.txt"), String.Join(vbLf,
            "#Angabe:Anna hat 3 Äpfel und bekommt 4 dazu.", "#Lösung:7", "#Antwort:Sie hat _ Äpfel.", "#Antwortsatz:Anna hat 7 Äpfel.", "",
            "#Angabe:Tom hat 10 Euro und gibt 6 aus.", "#Lösung:4", "#Antwort:Es bleiben _ Euro.", "#Antwortsatz:Tom bleiben 4 Euro."))
        Dim menue As New FormTextrechnungen
        menue.Show()
        menue.txtName.Text = "Admin"
        Dim ohne As String() = Nothing, mit As String() = Nothing, pdfText As String = "", quellen As Integer
        ' The sheet is read once as it opens, without results, and once after switching to
        ' results.
        Bei("AB_TextForm", Sub(f As AB_TextForm)
                               ohne = Angezeigt(f.ReportViewer1)
                               f.toolcomboErgebnis.Text = "mit Lösung"
                               mit = Angezeigt(f.ReportViewer1)
                               quellen = f.ReportViewer1.LocalReport.DataSources.Count
                               pdfText = Pdf(f.ReportViewer1)
                               f.Close()
                           End Sub)
        menue.btnAB.PerformClick()

        ' Without results a single empty line separates the two numbered questions. With results
        ' each question is followed by its #Antwortsatz text. The #Antwort line with its
        ' underscore appears in neither view.
        Assert.Equal({"Übungsblatt", "1) Anna hat 3 Äpfel und bekommt 4 dazu.", "", "2) Tom hat 10 Euro und gibt 6 aus."}, ohne)
        Assert.Equal({"Übungsblatt", "1) Anna hat 3 Äpfel und bekommt 4 dazu.", "Anna hat 7 Äpfel.", "2) Tom hat 10 Euro und gibt 6 aus.", "Tom bleiben 4 Euro."}, mit)
        Assert.Equal(1, quellen)
        Assert.Equal("%PDF- application/pdf pdf", pdfText)
    End Sub

    ''' <summary>
    ''' With multiplication and division unticked, the ten tasks must split into five + and five -
    ''' tasks. Only the sheet left after the tenth refresh is checked.
    ''' </summary>
    <Fact>
    Public Sub Neu_erstellen_verteilt_die_Aufgaben_jedes_Mal_gleich_auf_die_Rechnungsarten()
        Beginne()
        Dim menue As New FormGrundrechnungsarten
        menue.Show()
        menue.txtName.Text = "Admin"
        menue.checkmultiplikation.Checked = False
        menue.checkdivision.Checked = False
        Dim arten As String() = Nothing
        Bei("ABForm", Sub(f As ABForm)
                          f.toolcomboAnzahl.Text = "10"
                          For i As Integer = 1 To 10
                              f.toolbtnRefresh.PerformClick()
                          Next
                          arten = Aufgaben(Angezeigt(f.ReportViewer1)).Select(Function(a) a(1)).ToArray()
                          f.Close()
                      End Sub)
        menue.btnAB.PerformClick()

        Assert.Equal({5, 5}, {arten.Count(Function(a) a = "+"), arten.Count(Function(a) a = "-")})
    End Sub

    <Fact>
    Public Sub Alle_fuellt_aus_der_groesseren_Gruppe_auf()
        Beginne()
        Directory.CreateDirectory(Ordner())
        ' Four questions go into the general file and one into the _Tiere file. The sheet is then
        ' built directly, without the menu or a queued step.
        File.WriteAllText(Path.Combine(Ordner(), "RechenQuizTextrechnungen.txt"), String.Join(vbLf & vbLf,
            Enumerable.Range(1, 4).Select(Function(i) "#Angabe:Frage " & i & vbLf & "#Lösung:" & i & vbLf & "#Antwort:_" & vbLf & "#Antwortsatz:Satz")))
        File.WriteAllText(Path.Combine(Ordner(), "RechenQuizTextrechnungen_Tiere.txt"), "#Angabe:Frage 5" & vbLf & "#Lösung:5" & vbLf & "#Antwort:_" & vbLf & "#Antwortsatz:Satz")
        ' 5 over two groups: 2 each, but "Tiere" has only 1, so "Allgemein" has to give two more.
        Dim ab As New AB_TextForm("Alle", 5, 2, "Übungsblatt")

        ' Only question lines contain ") Frage ". Their first three characters must run from 1) to
        ' 5), so exactly five numbered questions appear, in order.
        Assert.Equal({"1) ", "2) ", "3) ", "4) ", "5) "}, Angezeigt(ab.ReportViewer1).Where(Function(z) z.Contains(") Frage ")).Select(Function(z) z.Substring(0, 3)))
    End Sub
End Class
