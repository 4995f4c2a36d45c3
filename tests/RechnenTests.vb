Imports System.Text.RegularExpressions

Public Class RechnenTests

    ''' <summary>The right result of a task text such as "12 + 7 =".</summary>
    Private Shared Function Loesung(ByVal rechnung As String) As Integer
        ' Expects single spaces between the parts, as in "12 + 7 =". Any operator other than +, -
        ' and x is taken as integer division, so "17 / 5 =" gives 3.
        Dim t() As String = rechnung.Split(" "c)
        Select Case t(1)
            Case "+" : Return CInt(t(0)) + CInt(t(2))
            Case "-" : Return CInt(t(0)) - CInt(t(2))
            Case "x" : Return CInt(t(0)) * CInt(t(2))
            Case Else : Return CInt(t(0)) \ CInt(t(2))
        End Select
    End Function

    ''' <summary>Shows the quiz, answers all but the last of its n tasks right, returns all task texts.</summary>
    Private Shared Function Aufgaben(ByVal f As RechnenForm, ByVal n As Integer) As List(Of String)
        Dim liste As New List(Of String)
        f.Show()
        For i As Integer = 1 To n
            ' The text is recorded before answering, because a valid answer moves the quiz on to
            ' its next task.
            liste.Add(f.lblRechnung.Text)
            ' The last task is left unanswered, so the quiz never reaches its end, which, as the
            ' start-button test shows, brings message boxes and result files.
            If i = n Then Exit For
            f.txtErgebnis.Text = Loesung(f.lblRechnung.Text).ToString
            f.btnpruefen.PerformClick()
        Next
        f.Dispose()
        Return liste
    End Function

    <Fact>
    Public Sub Quiz_vom_Startknopf_bis_zur_Ergebnisliste()
        Beginne()
        JaSagen = True
        Dim menue As New FormGrundrechnungsarten
        menue.Show()
        menue.txtName.Text = "Anna"
        Bei("RechnenDialog", Sub(d As RechnenDialog) d.btnstart.PerformClick())
        menue.btnstart.PerformClick()

        Dim quiz As RechnenForm = Offen(Of RechnenForm)()
        For i As Integer = 1 To 3
            Assert.Equal("Rechnung " & i & " von 3", quiz.lblAnzahl.Text)
            quiz.txtErgebnis.Text = Loesung(quiz.lblRechnung.Text).ToString
            quiz.btnpruefen.PerformClick()
        Next

        Assert.StartsWith("Du hast 3 von 3 richtig!", Meldungen(0))
        Assert.Equal("Möchtest du die Ergebnisdatei anzeigen?", Meldungen(1))
        ' After the first round, the per-name list and the last-round file hold the same text.
        Dim liste As String = File.ReadAllText(Path.Combine(Ordner(), "RechenQuizErgebnisliste_Anna.txt"))
        Assert.Contains("Name: Anna", liste)
        Assert.Contains("Richtig: 3 von 3   Punkte: ", liste)
        Assert.Equal(liste, File.ReadAllText(Path.Combine(Ordner(), "RechenQuizErgebnis.txt")))
        Assert.True(quiz.IsDisposed)
        ' Finishing closes the quiz and shows the arithmetic menu again.
        Assert.NotNull(Offen(Of FormGrundrechnungsarten)())
    End Sub

    <Fact>
    Public Sub Rechenhilfe_bringt_die_Ziffern_ins_Antwortfeld()
        Beginne()
        ' The flags match the multiplication run in the row test below.
        Dim quiz As New RechnenForm(3, 100, 0, 0, 1, 0, "alle", "alle", "", True, False, "alle", "alle")
        quiz.Show()
        Dim ergebnis As String = Loesung(quiz.lblRechnung.Text).ToString
        Bei("RechenhilfeDialog", Sub(d As RechenhilfeDialog)
                                     Dim kaesten() As TextBox = {d.txt1, d.txt2, d.txt3}
                                     ' Each digit of the result goes into one box, left to right:
                                     ' 56 fills the first two boxes and leaves the third empty. OK
                                     ' must then put "56" into the answer field.
                                     For i As Integer = 0 To ergebnis.Length - 1
                                         kaesten(i).Text = ergebnis(i)
                                     Next
                                     d.btnOK.PerformClick()
                                 End Sub)
        quiz.btnRechenhilfe.PerformClick()

        Assert.Equal(ergebnis, quiz.txtErgebnis.Text)
        quiz.Dispose()
    End Sub

    <Fact>
    Public Sub Leere_falsche_und_richtige_Antwort()
        Beginne()
        Dim quiz As New RechnenForm(3, 100, 1, 0, 0, 0, "alle", "alle", "", True, False, "alle", "alle")
        quiz.Show()
        Dim rechnung As String = quiz.lblRechnung.Text
        ' An empty answer and one that is no number are both refused: the counter and the task
        ' stay, and the message names "Zahl".
        For Each leer As String In {"", "abc"}
            quiz.txtErgebnis.Text = leer
            quiz.btnpruefen.PerformClick()
            Assert.Equal("Rechnung 1 von 3", quiz.lblAnzahl.Text)
            Assert.Equal(rechnung, quiz.lblRechnung.Text)
            Assert.Contains("Zahl", quiz.lblMeldung.Text)
        Next

        ' A wrong answer, one above the right result, scores nothing. With the tenth constructor
        ' argument True, the message repeats the task and its right result.
        quiz.txtErgebnis.Text = (Loesung(rechnung) + 1).ToString
        quiz.btnpruefen.PerformClick()
        Assert.Equal("Leider falsch! " & rechnung & " " & Loesung(rechnung), quiz.lblMeldung.Text)
        Assert.Equal("Richtig: 0", quiz.lblRichtig.Text)
        Assert.Equal("Punkte: 0", quiz.lblPunkte.Text)

        ' A quick right answer earns the full 10 points.
        quiz.txtErgebnis.Text = Loesung(quiz.lblRechnung.Text).ToString
        quiz.btnpruefen.PerformClick()
        Assert.Equal("Richtig: 1", quiz.lblRichtig.Text)
        Assert.Equal("Punkte: 10", quiz.lblPunkte.Text)
        quiz.Dispose()

        ' Without the tick the right result is not shown.
        quiz = New RechnenForm(3, 100, 1, 0, 0, 0, "alle", "alle", "", False, False, "alle", "alle")
        quiz.Show()
        quiz.txtErgebnis.Text = (Loesung(quiz.lblRechnung.Text) + 1).ToString
        quiz.btnpruefen.PerformClick()
        Assert.Equal("Leider falsch!", quiz.lblMeldung.Text)
        quiz.Dispose()
    End Sub

    <Fact>
    Public Sub Aufgaben_folgen_Reihe_Zehner_und_ganzen_Quotienten()
        Beginne()
        ' With "7" as the seventh argument, every task must multiply by 7.
        For Each r As String In Aufgaben(New RechnenForm(20, 70, 0, 0, 1, 0, "7", "alle", "", True, False, "alle", "alle"), 20)
            Assert.Matches("^\d+ x 7 =$", r)
        Next
        ' With "7" as the eighth argument, every task divides by 7, and its dividend must be a
        ' multiple of 7, e.g. 42 / 7.
        For Each r As String In Aufgaben(New RechnenForm(20, 70, 0, 0, 0, 1, "alle", "7", "", True, False, "alle", "alle"), 20)
            Assert.Matches("^\d+ / 7 =$", r)
            Assert.Equal(0, CInt(r.Split(" "c)(0)) Mod 7)
        Next
        ' With no row fixed, every division must still come out even.
        For Each r As String In Aufgaben(New RechnenForm(20, 100, 0, 0, 0, 1, "alle", "alle", "", True, False, "alle", "alle"), 20)
            Dim t() As String = r.Split(" "c)
            Assert.Equal(0, CInt(t(0)) Mod CInt(t(2)))
        Next
        ' With "im Zehner", no addition may carry and no subtraction may borrow in the units: 23 +
        ' 45 passes with 3 + 5 = 8, and 47 - 25 with 5 <= 7. The task text is the failure message.
        For Each r As String In Aufgaben(New RechnenForm(20, 100, 1, 1, 0, 0, "alle", "alle", "", True, False, "im Zehner", "im Zehner"), 20)
            Dim t() As String = r.Split(" "c)
            Dim einer1 As Integer = CInt(t(0)) Mod 10, einer2 As Integer = CInt(t(2)) Mod 10
            If t(1) = "+" Then Assert.True(einer1 + einer2 <= 9, r) Else Assert.True(einer2 <= einer1, r)
        Next
    End Sub
End Class
