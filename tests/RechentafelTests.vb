''' <summary>
''' Drives the table form the way a learner does. Fuelle reads each row and column head from its
''' label and writes the expected answer into the cell TextBox that Zelle finds by name; the test
''' then presses the check button. Outcomes are read from three places: the message box texts in
''' Meldungen, each cell's background colour, and the result files in Ordner(). Each run first calls
''' Beginne, so Meldungen(0) belongs to the current table, even inside the loops.
''' </summary>
Public Class RechentafelTests

    ''' <summary>
    ''' The name joins row and column without a separator, so row 2, column 1 is "txtZelle21". The
    ''' key is looked up in the form's own Controls collection.
    ''' </summary>
    Private Shared Function Zelle(ByVal f As Form, ByVal r As Integer, ByVal c As Integer) As TextBox
        Return CType(f.Controls("txtZelle" & r & c), TextBox)
    End Function

    ''' <summary>Fills every cell with the answer its row and column heads ask for, as a learner would.</summary>
    Private Shared Sub Fuelle(ByVal f As Form, ByVal n As Integer, ByVal zeichen As String)
        For r As Integer = 1 To n
            For c As Integer = 1 To n
                ' Heads are parsed with CInt, so a label that isn't a whole number fails the test
                ' here.
                Dim zeile As Integer = CInt(f.Controls("lblZeile" & r).Text)
                Dim spalte As Integer = CInt(f.Controls("lblSpalte" & c).Text)
                Dim antwort As Integer
                Select Case zeichen
                    Case "+" : antwort = zeile + spalte
                    ' Subtraction asks for the column head minus the row head: row 3, column 10
                    ' gives 7.
                    Case "-" : antwort = spalte - zeile
                    Case "x" : antwort = zeile * spalte
                    Case "/"
                        ' Division asks for the row head divided by the column head, e.g. 12 and 4
                        ' give 3. The even-division assertion is what the division test relies on,
                        ' since that test checks no cells itself.
                        Assert.Equal(0, zeile Mod spalte)
                        antwort = zeile \ spalte
                End Select
                Zelle(f, r, c).Text = antwort.ToString
            Next
        Next
    End Sub

    <Fact>
    Public Sub Tafel_vom_Menue_ausgefuellt_speichert_die_Runde_und_kehrt_zurueck()
        Beginne()
        ' JaSagen answers the closing question with Yes.
        JaSagen = True
        Dim menue As New FormRechentafel
        menue.Show()
        menue.txtName.Text = "Anna"
        Bei("RechnenDialog", Sub(d As RechnenDialog) d.btnstart.PerformClick())
        menue.btnstart.PerformClick()

        Dim tafel = Offen(Of RechentafelForm)()
        Assert.True(menue.IsDisposed)
        Assert.Equal("+", tafel.Controls("lblRechenzeichen").Text)
        Fuelle(tafel, 2, "+")
        tafel.btnpruefen.PerformClick()

        ' Four right cells at ten points each give 40.
        Assert.Equal({"Du hast 4 von 4 richtig!" & vbCrLf & "Punkte: 40", "Möchtest du die Ergebnisdatei anzeigen?"}, Meldungen)
        ' Index 0 holds date and name. The cell lines follow row by row from index 1, so index 2
        ' is row 1, column 2. Indices 5 and 6 are the summary and an empty line.
        Dim runde = File.ReadAllLines(Path.Combine(Ordner(), "RechenQuizErgebnis.txt"))
        Assert.StartsWith("Datum: ", runde(0))
        Assert.EndsWith("Name: Anna", runde(0))
        Dim z As String = tafel.Controls("lblZeile1").Text, s As String = tafel.Controls("lblSpalte2").Text
        Assert.Equal(z & " + " & s & " = " & (CInt(z) + CInt(s)) & "   (richtig: " & (CInt(z) + CInt(s)) & ")", runde(2))
        Assert.Equal({"Richtig: 4 von 4   Punkte: 40", ""}, runde.Skip(5).ToArray())
        ' After a single round the per-name list holds exactly that round.
        Assert.Equal(runde, File.ReadAllLines(Path.Combine(Ordner(), "RechenQuizErgebnisliste_Anna.txt")))

        tafel.btnclose.PerformClick()
        Assert.NotNull(Offen(Of FormRechentafel)())
    End Sub

    <Fact>
    Public Sub Jede_Rechenart_fragt_was_Zeile_und_Spalte_sagen()
        For Each zeichen In {"+", "-", "x", "/"}
            Beginne()
            ' Nine right cells give 90 points and a green last cell for each of the four
            ' operators.
            Dim tafel As New RechentafelForm("3x3", 100, zeichen, "", False)
            tafel.Show()
            Fuelle(tafel, 3, zeichen)
            tafel.btnpruefen.PerformClick()
            Assert.Equal("Du hast 9 von 9 richtig!" & vbCrLf & "Punkte: 90", Meldungen(0))
            Assert.Equal(Drawing.Color.LightGreen, Zelle(tafel, 3, 3).BackColor)
        Next
    End Sub

    <Fact>
    Public Sub Division_hat_nur_ganze_Ergebnisse_im_Zahlenbereich()
        ' 5x5 within 50 is the tightest table the menu allows.
        For i As Integer = 1 To 20
            ' On each of twenty fresh tables, Fuelle's even-division assertion and the range check
            ' on the row heads must hold.
            Beginne()
            Dim tafel As New RechentafelForm("5x5", 50, "/", "", False)
            Fuelle(tafel, 5, "/")
            For r As Integer = 1 To 5
                Assert.InRange(CInt(tafel.Controls("lblZeile" & r).Text), 1, 50)
            Next
            tafel.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub Falsches_Feld_wird_rot_und_bringt_keine_Punkte()
        Beginne()
        ' Ben's list is written. The wrong answer is one more than the right one in row 2, column
        ' 1; with cells listed row by row from index 1, that cell is index 3, showing the entered
        ' value and then the right one.
        Dim tafel As New RechentafelForm("2x2", 100, "x", "Ben", True)
        tafel.Show()
        Fuelle(tafel, 2, "x")
        Dim richtig As String = Zelle(tafel, 2, 1).Text
        Zelle(tafel, 2, 1).Text = (CInt(richtig) + 1).ToString
        tafel.btnpruefen.PerformClick()

        Assert.Equal("Du hast 3 von 4 richtig!" & vbCrLf & "Punkte: 30", Meldungen(0))
        Assert.Equal(Drawing.Color.Red, Zelle(tafel, 2, 1).BackColor)
        Assert.Equal(Drawing.Color.LightGreen, Zelle(tafel, 2, 2).BackColor)
        Dim runde = File.ReadAllLines(Path.Combine(Ordner(), "RechenQuizErgebnisliste_Ben.txt"))
        Assert.EndsWith(" = " & (CInt(richtig) + 1) & "   (richtig: " & richtig & ")", runde(3))
        Assert.Equal("Richtig: 3 von 4   Punkte: 30", runde(5))
    End Sub

    <Fact>
    Public Sub Ohne_Rechenart_meldet_die_Tafel_und_kehrt_zum_Menue_zurueck()
        Beginne()
        Dim tafel As New RechentafelForm("", 100, "", "", False)
        tafel.Show()
        ' Processes the queued messages, so what the form does after being shown runs before the
        ' assertions: it reports once, disposes itself and reopens the table menu.
        Application.DoEvents()
        Assert.Equal({"Bitte wähle eine Rechnungsart und eine Tafelgröße aus!"}, Meldungen)
        Assert.True(tafel.IsDisposed)
        Assert.NotNull(Offen(Of FormRechentafel)())
    End Sub
End Class
