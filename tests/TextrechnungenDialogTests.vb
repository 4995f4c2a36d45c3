''' <summary>
''' Drives the problem editor dialog through its buttons and checks both what it shows and the group
''' files it writes under Ordner(). The first test builds a group as Admin, edits and deletes
''' entries, then opens a fresh dialog and a fresh menu screen to see the group found again from its
''' file. The second reads the written problems back through the worksheet form's report data, and
''' the third enters solutions that are not whole numbers. Each test calls Beginne() before it
''' creates any form.
''' </summary>
Public Class TextrechnungenDialogTests

    ''' <summary>
    ''' Fills the dialog's four text fields for one problem; the answer field is always set to
    ''' "___", which is why the expected file entries carry "#Antwort:___".
    ''' </summary>
    Private Shared Sub Eingeben(ByVal d As TextrechnungenDialog, ByVal angabe As String, ByVal loesung As String, ByVal antwortsatz As String)
        d.txtAngabe.Text = angabe
        d.txtLoesung.Text = loesung
        d.txtAntwort.Text = "___"
        d.txtAntwortsatz.Text = antwortsatz
    End Sub

    Private Shared Function Datei(ByVal name As String) As String
        ' Reads a whole file from the test folder, so the asserts that use it also need the file
        ' to exist.
        Return File.ReadAllText(Path.Combine(Ordner(), name))
    End Function

    <Fact>
    Public Sub Bearbeiten_als_Admin_neu_aendern_loeschen_schreibt_die_Gruppendatei()
        Beginne()
        Dim menue As New FormTextrechnungen
        menue.Show()
        menue.txtName.Text = "Admin"
        Dim listen As New List(Of String)
        ' The lambda is handed to Bei before the menu's edit button is clicked below, works on the
        ' TextrechnungenDialog it receives, and ends by clicking btnclose.
        Bei("TextrechnungenDialog", Sub(d As TextrechnungenDialog)
                                        d.comboGruppe.Text = "Tiere"
                                        Eingeben(d, "Frage A", "1", "Satz A") : d.btnNeu.PerformClick()
                                        Eingeben(d, "Frage B", "2", "Satz B") : d.btnNeu.PerformClick()
                                        Eingeben(d, "Frage C", "3", "Satz C") : d.btnNeu.PerformClick()
                                        ' Selecting the second entry loads Frage B back into the
                                        ' fields, so the first recorded string is "Frage B" & "2"
                                        ' & "Satz B".
                                        d.lstAufgaben.SelectedIndex = 1
                                        listen.Add(d.txtAngabe.Text & d.txtLoesung.Text & d.txtAntwortsatz.Text)
                                        ' The padded " -20 " is saved as "#Lösung:-20", so the
                                        ' solution is trimmed and a negative whole number is
                                        ' accepted.
                                        d.txtLoesung.Text = " -20 "
                                        d.btnAendern.PerformClick()
                                        ' Deleting index 0 removes Frage A, leaving Frage B and
                                        ' Frage C both in the list and in the file.
                                        d.lstAufgaben.SelectedIndex = 0
                                        d.btnLoeschen.PerformClick()
                                        listen.Add(String.Join("|", d.lstAufgaben.Items.Cast(Of String)))
                                        d.btnclose.PerformClick()
                                    End Sub)
        menue.btnEditTextrechnungen.PerformClick()

        Assert.Equal({"Frage B2Satz B", "Frage B|Frage C"}, listen)
        ' Each entry is four "#Key:" lines, each ended by CRLF, followed by an empty line, also
        ' after the last entry; the edited Frage B keeps its place before Frage C.
        Assert.Equal("#Angabe:Frage B" & vbCrLf & "#Lösung:-20" & vbCrLf & "#Antwort:___" & vbCrLf & "#Antwortsatz:Satz B" & vbCrLf & vbCrLf &
                     "#Angabe:Frage C" & vbCrLf & "#Lösung:3" & vbCrLf & "#Antwort:___" & vbCrLf & "#Antwortsatz:Satz C" & vbCrLf & vbCrLf,
                     Datei("RechenQuizTextrechnungen_Tiere.txt"))
        ' Working in group Tiere leaves the default file RechenQuizTextrechnungen.txt in place but
        ' empty.
        Assert.Equal("", Datei("RechenQuizTextrechnungen.txt"))
        ' A new dialog finds the group by its file and shows its problems.
        Dim neu As New TextrechnungenDialog
        Assert.Equal({"Allgemein", "Tiere"}, neu.comboGruppe.Items.Cast(Of String))
        neu.comboGruppe.Text = "Tiere"
        Assert.Equal({"Frage B", "Frage C"}, neu.lstAufgaben.Items.Cast(Of String))
        ' So does a new menu screen, from the file names alone (HOME holds a "_" in the test run).
        Assert.Equal({"Alle", "Allgemein", "Tiere"}, New FormTextrechnungen().comboTextrechnungen.Items.Cast(Of String).OrderBy(Function(g) g))
    End Sub

    <Fact>
    Public Sub Arbeitsblatt_liest_was_der_Dialog_schrieb()
        Beginne()
        Dim d As New TextrechnungenDialog
        d.Show()
        Eingeben(d, "Wie viele Äpfel sind 3 und 4?", "7", "Es sind 7 Äpfel.") : d.btnNeu.PerformClick()
        Eingeben(d, "Wie viel ist 5 mal 4?", "20", "Es sind 20.") : d.btnNeu.PerformClick()

        ' The sheet is built for Allgemein, the group the dialog wrote to when no group was set.
        Dim ab As New AB_TextForm("Allgemein", 10, 1, "Übungsblatt")
        ab.Show()
        ab.toolbtnRefresh.PerformClick()
        ' After the refresh, the last report data source holds a DataSet whose dtTextrechnungen
        ' table has one row per problem.
        Dim bs As BindingSource = ab.ReportViewer1.LocalReport.DataSources.Last().Value
        ' The sheet draws the problems in random order, so the numbering prefix "N) " is left out.
        Dim zeilen = CType(bs.DataSource, Data.DataSet).Tables("dtTextrechnungen").Rows.Cast(Of Data.DataRow).Select(Function(r) Mid(r("colFrage"), 4) & "|" & r("colAntwort")).OrderBy(Function(z) z)
        Assert.Equal({"Wie viel ist 5 mal 4?|Es sind 20.", "Wie viele Äpfel sind 3 und 4?|Es sind 7 Äpfel."}, zeilen)
    End Sub

    <Fact>
    Public Sub Loesung_keine_ganze_Zahl_meldet_und_schreibt_nichts()
        Beginne()
        Dim d As New TextrechnungenDialog
        d.Show()
        d.comboGruppe.Text = "Neu"
        ' Both the word "zwölf" and the decimal "2,5" are refused, with one message each.
        Eingeben(d, "Frage", "zwölf", "Satz") : d.btnNeu.PerformClick()
        Eingeben(d, "Frage", "2,5", "Satz") : d.btnNeu.PerformClick()

        Assert.Equal({"Die Lösung muss eine ganze Zahl sein!", "Die Lösung muss eine ganze Zahl sein!"}, Meldungen)
        ' Nothing is saved: no file appears for the new group Neu and the list stays empty.
        Assert.False(File.Exists(Path.Combine(Ordner(), "RechenQuizTextrechnungen_Neu.txt")))
        Assert.Empty(d.lstAufgaben.Items)
    End Sub
End Class
