''' <summary>
''' Runs the application through its real start and drives the menus and the information dialog as a
''' user would, with queued steps acting on each form as it appears. The steps record what they see
''' into a list that is compared after the run. The settings test clears the stored code again at
''' its end.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Programmstart_zeigt_Demo_und_wechselt_die_Menues_bis_beenden()
        Beginne()
        Dim gesehen As New List(Of String)
        Bei("FormGrundrechnungsarten", Sub(f As FormGrundrechnungsarten)
                                           ' Records whether the title ends in "_Demo", the
                                           ' preselected count, whether the range choice is
                                           ' enabled, and the machine name label.
                                           gesehen.Add(f.Text.EndsWith("_Demo") & " " & f.comboanzahlrechnungen.Text & " " & f.combozahlenbereich.Enabled & " " & f.lblPCName.Text)
                                           f.btnRechentafel.PerformClick()
                                       End Sub)
        Bei("FormRechentafel", Sub(f As FormRechentafel)
                                   ' Switching menus must close the previous one, so it is no
                                   ' longer found open.
                                   gesehen.Add("Rechentafel " & (Offen(Of FormGrundrechnungsarten)() Is Nothing))
                                   f.btnTextrechnungen.PerformClick()
                               End Sub)
        Bei("FormTextrechnungen", Sub(f As FormTextrechnungen)
                                      gesehen.Add("Textrechnungen " & (Offen(Of FormRechentafel)() Is Nothing))
                                      f.btnRechnungsarten.PerformClick()
                                  End Sub)
        ' The first step for this type name has already left the queue, so this one runs only on
        ' the menu shown again after the round trip.
        Bei("FormGrundrechnungsarten", Sub(f As FormGrundrechnungsarten)
                                           gesehen.Add("zurück " & (Offen(Of FormTextrechnungen)() Is Nothing))
                                           f.btnclose.PerformClick()
                                       End Sub)

        ' The program's own start: My.Application runs until its last form is closed.
        Call New Global.MathTest.My.MyApplication().Run(New String() {})

        Assert.Equal({"True 3 False " & Environment.MachineName, "Rechentafel True", "Textrechnungen True", "zurück True"}, gesehen)
        ' Closing the last menu ends Run with no form left open.
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub Information_zeigt_Demo_und_speichert_den_eingegebenen_Code()
        Beginne()
        Dim menue As New FormGrundrechnungsarten
        menue.Show()
        Dim angezeigt As String = ""
        Bei("HilfeDialog", Sub(f As HilfeDialog)
                               ' Reads what the dialog shows before the new code is entered and
                               ' confirmed.
                               angezeigt = f.txtCode.Text
                               f.txtCode.Text = "ABC-123"
                               f.btnCode.PerformClick()
                               f.btnstart.PerformClick()
                           End Sub)
        menue.btnInfo.PerformClick()

        Assert.Equal("Demo: " & Environment.MachineName, angezeigt)
        Assert.Equal("ABC-123", Global.MathTest.My.MySettings.Default.Lizenzcode)
        Assert.Contains("Lizenzcode erfolgreich geändert!", Meldungen)
        ' The stored code is no licence: a new menu screen still runs as demo.
        Assert.EndsWith("_Demo", New FormGrundrechnungsarten().Text)
        ' Saved settings outlast the test, so the code is cleared and saved again for later tests.
        Global.MathTest.My.MySettings.Default.Lizenzcode = ""
        Global.MathTest.My.MySettings.Default.Save()
    End Sub

    <Fact>
    Public Sub Ergebnisse_ohne_Datei_meldet_den_Fehler()
        Beginne()
        Dim menue As New FormRechentafel
        menue.Show()
        menue.txtName.Text = "Niemand"
        ' Beginne removed the results folder, so no file for this name exists.
        menue.btnTextfile.PerformClick()

        Assert.Equal({"Keine Datei vorhanden. Versuche es mit einem anderen Namen ('Dein Name')!"}, Meldungen)
    End Sub
End Class
