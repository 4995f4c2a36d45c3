' Helpers for driving the forms as a user would: the tests run one after another (WinForms), and a
' Windows Forms timer answers the modal dialogs and message boxes that a click opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestHilfe
    ''' <summary>The texts of all message boxes shown since Beginne, in order.</summary>
    Public Meldungen As New List(Of String)
    ''' <summary>How message boxes are answered: Yes when True, else No (an OK box just closes).</summary>
    Public JaSagen As Boolean
    Private ReadOnly schritte As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly erledigt As New HashSet(Of Form)
    Private WithEvents uhr As Timer

    ''' <summary>~/RechenQuiz (HOME is a temporary folder in the test run).</summary>
    Public Function Ordner() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "RechenQuiz")
    End Function

    ''' <summary>Starts a test: closes forms left open, empties ~/RechenQuiz and the answers.</summary>
    Public Sub Beginne()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        If Directory.Exists(Ordner()) Then Directory.Delete(Ordner(), True)
        Meldungen.Clear() : schritte.Clear() : erledigt.Clear() : JaSagen = False
        ' A new timer each test: it ticks only in the message loops of the thread that made it.
        If uhr IsNot Nothing Then uhr.Dispose()
        uhr = New Timer With {.Interval = 40}
        uhr.Start()
    End Sub

    ''' <summary>When the next form of this type name is shown, aktion runs on it (steps run in order).</summary>
    Public Sub Bei(ByVal typname As String, ByVal aktion As Action(Of Form))
        schritte.Enqueue(New KeyValuePair(Of String, Action(Of Form))(typname, aktion))
    End Sub

    ''' <summary>The open form of this type, or Nothing.</summary>
    Public Function Offen(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) Not f.IsDisposed)
    End Function

    Private Sub uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles uhr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If erledigt.Contains(f) OrElse Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                erledigt.Add(f)
                Dim feld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Meldungen.Add(CStr(feld.GetValue(f)))
                f.DialogResult = If(JaSagen, DialogResult.Yes, DialogResult.No)
            ElseIf schritte.Count > 0 AndAlso f.GetType().Name = schritte.Peek().Key Then
                erledigt.Add(f)
                ' Posted, not called: Mono does not tick a timer again while its Tick handler runs,
                ' so a message box that the step opens would wait forever.
                f.BeginInvoke(schritte.Dequeue().Value, f)
            End If
        Next
    End Sub
End Module
