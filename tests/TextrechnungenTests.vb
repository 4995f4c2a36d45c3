''' <summary>
''' Plays the quiz form on group files written directly in the dialog's format, but with LF line
''' ends, and checks scoring, messages and the result files. One test plays a full round started
''' from the menu screen, one draws problems from every group with "Alle", and one starts from only
''' an empty group file to reach the error path. Each test calls Beginne() first, and the asserts on
''' Meldungen compare the message texts in the order they were shown.
''' </summary>
Public Class TextrechnungenTests

    Private Shared Function Aufgabe(ByVal frage As String, ByVal loesung As Integer, ByVal antwort As String, ByVal satz As String) As String
        ' Builds one entry with LF line ends, e.g. Aufgabe("A1", 1, "", "Satz") gives the lines
        ' "#Angabe:A1", "#Lösung:1", "#Antwort:" and "#Antwortsatz:Satz"; the Antwort text is what
        ' the quiz shows in lblAntwort.
        Return "#Angabe:" & frage & vbLf & "#Lösung:" & loesung & vbLf & "#Antwort:" & antwort & vbLf & "#Antwortsatz:" & satz
    End Function

    Private Shared Sub Schreibe(ByVal datei As String, ByVal ParamArray aufgaben() As String)
        Directory.CreateDirectory(Ordner())
        ' Entries are separated by one empty line and the file ends with a single LF; the folder
        ' is created first so the write does not fail on a fresh run.
        File.WriteAllText(Path.Combine(Ordner(), datei), String.Join(vbLf & vbLf, aufgaben) & vbLf)
    End Sub

    <Fact>
    Public Sub Quiz_vom_Startknopf_prueft_gegen_die_Loesung_und_speichert_die_Runde()
        Beginne()
        Schreibe("RechenQuizTextrechnungen.txt", Aufgabe("Anna hat 3 Äpfel und bekommt 4 dazu.", 7, "Äpfel", "Anna hat 7 Äpfel."),
                 Aufgabe("Was kosten 5 Hefte zu 2 Euro?", 10, "Euro", "5 Hefte kosten 10 Euro."),
                 Aufgabe("Tim hat 20 Murmeln und verliert 8.", 12, "Murmeln", "Tim bleiben 12 Murmeln."))
        Dim menue As New FormTextrechnungen
        menue.Show()
        menue.txtName.Text = "Lisa"
        ' With this box checked, a wrong answer also shows the correct solution in lblErgebnis.
        menue.checkrichtigesergebnis.Checked = True
        ' The handler given to Bei clicks btnstart on the RechnenDialog, so the menu's start
        ' button leads on to the quiz.
        Bei("RechnenDialog", Sub(f As RechnenDialog) f.btnstart.PerformClick())
        menue.btnstart.PerformClick()

        ' Fewer problems than asked for: all of them, in the file's order.
        Dim quiz = Offen(Of TextrechnungenForm)()
        Assert.Equal({"Aufgabe 1 von 3", "Anna hat 3 Äpfel und bekommt 4 dazu.", "Äpfel"}, {quiz.lblStand.Text, quiz.lblFrage.Text, quiz.lblAntwort.Text})
        ' Checking with an empty answer only shows a message and stays on problem 1 without
        ' scoring it.
        quiz.btnpruefen.PerformClick()
        Assert.Equal({"Bitte eine Zahl als Antwort eingeben!"}, Meldungen)
        Assert.Equal("Aufgabe 1 von 3", quiz.lblStand.Text)

        quiz.txtErgebnis.Text = "4"
        ' The form's AcceptButton checks the answer as btnpruefen does: the wrong 4 shows the
        ' solution 7 and the answer sentence, scores nothing and moves on to problem 2.
        quiz.AcceptButton.PerformClick()
        Assert.Equal({"Leider falsch! Richtig ist: 7", "Anna hat 7 Äpfel.", "Punkte: 0", "Aufgabe 2 von 3"},
                     {quiz.lblErgebnis.Text, quiz.lblAntwortsatz.Text, quiz.lblPunkte.Text, quiz.lblStand.Text})
        quiz.txtErgebnis.Text = "10"
        quiz.btnpruefen.PerformClick()
        ' Each correct answer adds 10 points.
        Assert.Equal({"Richtig!", "5 Hefte kosten 10 Euro.", "Punkte: 10"}, {quiz.lblErgebnis.Text, quiz.lblAntwortsatz.Text, quiz.lblPunkte.Text})
        quiz.txtErgebnis.Text = "12"
        ' The last answer ends the round, adding the summary of 2 right out of 3 with 20 points
        ' and then a question about showing the result file.
        quiz.btnpruefen.PerformClick()

        Assert.Equal({"Bitte eine Zahl als Antwort eingeben!", "Du hast 2 von 3 richtig!" & vbCrLf & "Punkte: 20", "Möchtest du die Ergebnisdatei anzeigen?"}, Meldungen)
        Assert.True(quiz.IsDisposed)
        Assert.NotNull(Offen(Of FormTextrechnungen)())
        Dim runde = File.ReadAllText(Path.Combine(Ordner(), "RechenQuizErgebnis.txt"))
        ' The round record starts with a date and ends with the name line, one line per problem
        ' with the given and the correct solution, the score line and an empty line.
        Assert.StartsWith("Datum: ", runde)
        Assert.EndsWith("   Name: Lisa" & vbCrLf &
                        "Anna hat 3 Äpfel und bekommt 4 dazu. Antwort: 4   (richtig: 7)" & vbCrLf &
                        "Was kosten 5 Hefte zu 2 Euro? Antwort: 10   (richtig: 10)" & vbCrLf &
                        "Tim hat 20 Murmeln und verliert 8. Antwort: 12   (richtig: 12)" & vbCrLf &
                        "Richtig: 2 von 3   Punkte: 20" & vbCrLf & vbCrLf, runde)
        ' The per-name list file matches the round file in full, so after one round both hold just
        ' this record.
        Assert.Equal(runde, File.ReadAllText(Path.Combine(Ordner(), "RechenQuizErgebnisliste_Lisa.txt")))
    End Sub

    <Fact>
    Public Sub Alle_nimmt_Aufgaben_aus_jeder_Gruppendatei()
        Beginne()
        Schreibe("RechenQuizTextrechnungen.txt", Aufgabe("A1", 1, "", "Satz"), Aufgabe("A2", 2, "", "Satz"), Aufgabe("A3", 3, "", "Satz"), Aufgabe("A4", 4, "", "Satz"))
        Schreibe("RechenQuizTextrechnungen_Sachaufgaben.txt", Aufgabe("S5", 5, "", "Satz"))
        ' 2 a group, but the group Sachaufgaben has only 1: Allgemein gives the other two.
        Dim quiz As New TextrechnungenForm("Alle", 5, "", False, False, 2)
        quiz.Show()

        Dim fragen As New List(Of String)
        ' The form disposes itself after the last check, which is what ends the loop.
        While Not quiz.IsDisposed
            fragen.Add(quiz.lblFrage.Text)
            ' The first answer is wrong: with "Richtiges Ergebnis bei Fehler anzeigen" off, the answer sentence stays hidden.
            quiz.txtErgebnis.Text = If(fragen.Count = 1, "0", quiz.lblFrage.Text.Substring(1))
            quiz.btnpruefen.PerformClick()
            If fragen.Count = 1 Then Assert.Equal({"Leider falsch!", ""}, {quiz.lblErgebnis.Text, quiz.lblAntwortsatz.Text})
        End While

        Assert.Equal(5, fragen.Count)
        Assert.Contains(fragen, Function(f) f.StartsWith("A"))
        Assert.Contains(fragen, Function(f) f.StartsWith("S"))
        ' With one wrong answer out of five, the summary's first line reads "Du hast 4 von 5
        ' richtig!"; splitting at vbCr drops the points line.
        Assert.Equal("Du hast " & fragen.Count - 1 & " von " & fragen.Count & " richtig!", Meldungen(0).Split(vbCr)(0))
    End Sub

    <Fact>
    Public Sub Leere_Gruppendatei_meldet_den_Fehler_und_fuehrt_zurueck()
        Beginne()
        ' The menu screen writes an empty file for the group "Allgemein".
        Dim menue As New FormTextrechnungen
        menue.Show()
        Bei("RechnenDialog", Sub(f As RechnenDialog) f.btnstart.PerformClick())
        menue.btnstart.PerformClick()

        ' An empty group file gives this error message instead of a quiz, and the menu screen
        ' stays open.
        Assert.Equal({"Fehler beim Erstellen des Fragesets!"}, Meldungen)
        Assert.Null(Offen(Of TextrechnungenForm)())
        Assert.NotNull(Offen(Of FormTextrechnungen)())
    End Sub
End Class
