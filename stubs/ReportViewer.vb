' Stand-in for Microsoft.Reporting.WinForms (ReportViewer), which no package registry here serves.
' Not the report engine: it reads the embedded RDL report definition and lays it out as lines of
' text (each text box outside a table one line; each table row once, or once per data row when
' it names fields; hidden cells blank, hidden table columns left out). The control shows these
' lines, Render("PDF") writes them into a PDF through PDFsharp, PrintDialog prints them.
Imports System.IO
Imports System.Linq
Imports System.Xml.Linq
Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace Microsoft.Reporting.WinForms

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class Warning
    End Class

    Public Class ReportDataSource
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportParameter
        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
            Me.Value = value
        End Sub
        Public Property Name As String
        Public Property Value As String
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
        Private ReadOnly _parameter As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private Shared _schriftGesetzt As Boolean

        ''' <summary>
        ''' Any name is stored, even one the report definition does not declare, where the real
        ''' LocalReport throws for an undefined parameter.
        ''' </summary>
        Public Sub SetParameters(ByVal parameter As IEnumerable(Of ReportParameter))
            For Each p As ReportParameter In parameter
                _parameter(p.Name) = p.Value
            Next
        End Sub

        ''' <summary>
        ''' deviceInfo is ignored and only PDF is accepted; the real LocalReport also renders
        ''' formats such as Excel, Word and Image and reads page settings from deviceInfo.
        ''' </summary>
        Public Function Render(ByVal format As String, ByVal deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            If Not String.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase) Then Throw New NotSupportedException("Nur PDF: " & format)
            If Not _schriftGesetzt Then
                GlobalFontSettings.FontResolver = New MonoSchrift
                _schriftGesetzt = True
            End If
            mimeType = "application/pdf" : encoding = Nothing : fileNameExtension = "pdf"
            streams = New String() {} : warnings = New Warning() {}
            Dim doc As New PdfDocument
            Dim schrift As New XFont("DejaVu Sans Mono", 10)
            Dim gfx As XGraphics = Nothing
            Dim y As Double = 0
            For Each zeile As String In Umbrechen(ErstelleZeilen())
                If gfx Is Nothing OrElse y > 790 Then
                    If gfx IsNot Nothing Then gfx.Dispose()
                    gfx = XGraphics.FromPdfPage(doc.AddPage())
                    y = 50
                End If
                gfx.DrawString(zeile, schrift, XBrushes.Black, 50, y)
                y += 14
            Next
            If gfx Is Nothing Then doc.AddPage()
            Using ms As New MemoryStream
                doc.Save(ms, False)
                Return ms.ToArray()
            End Using
        End Function

        ' The report as lines of text, from the definition, the data sources and the parameters.
        Friend Function ErstelleZeilen() As List(Of String)
            Dim zeilen As New List(Of String)
            Dim bericht As XElement = LadeDefinition()
            If bericht Is Nothing Then Return zeilen
            Dim body As XElement = bericht.Elements().FirstOrDefault(Function(x) x.Name.LocalName = "Body")
            Dim elemente As XElement = Kind(body, "ReportItems")
            If elemente Is Nothing Then Return zeilen
            For Each element As XElement In elemente.Elements()
                Select Case element.Name.LocalName
                    Case "Textbox"
                        zeilen.Add(Textfeld(element, Nothing))
                    Case "Tablix"
                        zeilen.AddRange(Tabelle(element))
                End Select
            Next
            Return zeilen
        End Function

        ' For paper: lines longer than a page is wide (78 characters) are wrapped at spaces.
        Friend Shared Function Umbrechen(ByVal zeilen As IEnumerable(Of String)) As List(Of String)
            Dim ergebnis As New List(Of String)
            For Each zeile As String In zeilen
                Do While zeile.Length > 78
                    Dim stelle As Integer = zeile.LastIndexOf(" "c, 78)
                    If stelle <= 0 Then stelle = 78
                    ergebnis.Add(zeile.Substring(0, stelle))
                    zeile = zeile.Substring(stelle).TrimStart()
                Loop
                ergebnis.Add(zeile)
            Next
            Return ergebnis
        End Function

        Private Function LadeDefinition() As XElement
            If String.IsNullOrEmpty(ReportEmbeddedResource) Then Return Nothing
            For Each asm As System.Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If asm.IsDynamic OrElse Not asm.GetManifestResourceNames().Contains(ReportEmbeddedResource) Then Continue For
                Using s As Stream = asm.GetManifestResourceStream(ReportEmbeddedResource)
                    Return XDocument.Load(s).Root
                End Using
            Next
            Throw New FileNotFoundException("Berichtsdefinition nicht gefunden: " & ReportEmbeddedResource)
        End Function

        Private Function Tabelle(ByVal tablix As XElement) As List(Of String)
            Dim koerper As XElement = Kind(tablix, "TablixBody")
            Dim spalten As Integer = Kind(koerper, "TablixColumns").Elements().Count()
            Dim spaltenMitglieder As List(Of XElement) = Kind(Kind(tablix, "TablixColumnHierarchy"), "TablixMembers").Elements().ToList()
            Dim sichtbar As New List(Of Integer)
            For i As Integer = 0 To spalten - 1
                If i >= spaltenMitglieder.Count OrElse Not Versteckt(spaltenMitglieder(i), Nothing) Then sichtbar.Add(i)
            Next
            Dim daten As List(Of Object) = Datenzeilen(Wert(Kind(tablix, "DataSetName")))
            Dim tabellenzeilen As New List(Of String())
            Dim block As New List(Of XElement)
            Dim zeilen As List(Of XElement) = Kind(koerper, "TablixRows").Elements().ToList()
            For i As Integer = 0 To zeilen.Count
                ' Consecutive rows that name fields form one block, repeated for every data row.
                If i < zeilen.Count AndAlso zeilen(i).ToString().Contains("Fields!") Then
                    block.Add(zeilen(i))
                    Continue For
                End If
                For Each datensatz As Object In daten
                    For Each z As XElement In block
                        tabellenzeilen.Add(Zellen(z, sichtbar, datensatz))
                    Next
                Next
                block.Clear()
                If i < zeilen.Count Then tabellenzeilen.Add(Zellen(zeilen(i), sichtbar, Nothing))
            Next
            ' Cells padded to columns: each column as wide as its widest cell.
            Dim breiten(sichtbar.Count - 1) As Integer
            For Each z As String() In tabellenzeilen
                For k As Integer = 0 To z.Length - 1
                    breiten(k) = Math.Max(breiten(k), z(k).Length)
                Next
            Next
            Return tabellenzeilen.Select(Function(z) String.Join("    ", z.Select(Function(c, k) c.PadRight(breiten(k)))).TrimEnd()).ToList()
        End Function

        Private Function Zellen(ByVal zeile As XElement, ByVal sichtbar As List(Of Integer), ByVal datensatz As Object) As String()
            Dim felder As List(Of XElement) = Kind(zeile, "TablixCells").Elements().ToList()
            Return sichtbar.Select(Function(i) Textfeld(felder(i).Descendants().FirstOrDefault(Function(x) x.Name.LocalName = "Textbox"), datensatz)).ToArray()
        End Function

        Private Function Textfeld(ByVal textbox As XElement, ByVal datensatz As Object) As String
            If textbox Is Nothing OrElse Versteckt(textbox, datensatz) Then Return ""
            Return String.Concat(textbox.Descendants().Where(Function(x) x.Name.LocalName = "Value").Select(Function(x) Auswerten(x.Value, datensatz)))
        End Function

        Private Function Versteckt(ByVal element As XElement, ByVal datensatz As Object) As Boolean
            Dim ausdruck As String = Wert(Kind(Kind(element, "Visibility"), "Hidden"))
            Return ausdruck <> "" AndAlso CBool(Auswerten(ausdruck, datensatz))
        End Function

        ' Expressions: a literal, =Fields!X.Value, =Parameters!X.Value, Not, = "literal", Or.
        Private Function Auswerten(ByVal ausdruck As String, ByVal datensatz As Object) As String
            If Not ausdruck.StartsWith("=") Then Return ausdruck
            Dim teile As String() = ausdruck.Substring(1).Split(New String() {" Or "}, StringSplitOptions.None)
            If teile.Length > 1 Then Return teile.Any(Function(t) CBool(Auswerten("=" & t, datensatz))).ToString()
            Dim a As String = teile(0).Trim()
            If a.StartsWith("Not ") Then Return (Not CBool(Auswerten("=" & a.Substring(4), datensatz))).ToString()
            Dim gleich As Integer = a.IndexOf(" = ")
            If gleich > 0 Then Return (Auswerten("=" & a.Substring(0, gleich), datensatz) = Auswerten("=" & a.Substring(gleich + 3), datensatz)).ToString()
            If a.StartsWith("""") Then Return a.Trim(""""c)
            If a.StartsWith("Fields!") Then Return Feld(datensatz, a.Substring(7, a.Length - 13))
            If a.StartsWith("Parameters!") Then
                Dim inhalt As String = Nothing
                _parameter.TryGetValue(a.Substring(11, a.Length - 17), inhalt)
                ' A parameter that was never set gives an empty string, where the real LocalReport
                ' fails when a parameter has neither a value nor a default.
                Return If(inhalt, "")
            End If
            ' Any other expression comes back as its own text, where the real engine evaluates
            ' full expressions.
            Return a
        End Function

        Private Shared Function Feld(ByVal datensatz As Object, ByVal name As String) As String
            If datensatz Is Nothing Then Return ""
            Dim eigenschaft As ComponentModel.PropertyDescriptor = ComponentModel.TypeDescriptor.GetProperties(datensatz).Find(name, True)
            If eigenschaft Is Nothing Then Return ""
            Return Convert.ToString(eigenschaft.GetValue(datensatz))
        End Function

        ' The rows of the first data source of that name: a BindingSource's list, a DataTable or a list.
        Private Function Datenzeilen(ByVal name As String) As List(Of Object)
            ' A data set with no matching data source yields no rows, where the real LocalReport
            ' fails because no data source instance was supplied for it.
            Dim quelle As ReportDataSource = DataSources.FirstOrDefault(Function(d) d.Name = name)
            Dim inhalt As Object = If(quelle Is Nothing, Nothing, quelle.Value)
            If TypeOf inhalt Is BindingSource Then inhalt = DirectCast(inhalt, BindingSource).List
            If TypeOf inhalt Is Data.DataTable Then inhalt = DirectCast(inhalt, Data.DataTable).DefaultView
            If TypeOf inhalt Is Collections.IEnumerable Then Return DirectCast(inhalt, Collections.IEnumerable).Cast(Of Object)().ToList()
            Return New List(Of Object)
        End Function

        Private Shared Function Kind(ByVal element As XElement, ByVal name As String) As XElement
            If element Is Nothing Then Return Nothing
            Return element.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
        End Function

        Private Shared Function Wert(ByVal element As XElement) As String
            Return If(element Is Nothing, "", element.Value.Trim())
        End Function

        ' Every font the PDF asks for is DejaVu Sans Mono (Debian's fonts-dejavu-core).
        Private Class MonoSchrift
            Implements IFontResolver
            Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
                Return New FontResolverInfo("DejaVuSansMono")
            End Function
            Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
                Return File.ReadAllBytes("/usr/share/fonts/truetype/dejavu/DejaVuSansMono.ttf")
            End Function
        End Class
    End Class

    Public Class ReportViewer
        Inherits Control

        ''' <summary>
        ''' These toolbar flags and ZoomMode are only stored, since the stub has no toolbar or zoom;
        ''' they start as False and FullPage, where the real viewer shows its buttons and zooms by
        ''' percent.
        ''' </summary>
        Public Property ShowBackButton As Boolean
        Public Property ShowDocumentMapButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowFindControls As Boolean
        Public Property ShowPrintButton As Boolean
        Public Property ShowPromptAreaButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowStopButton As Boolean
        Public Property ZoomMode As ZoomMode
        Private _localReport As New LocalReport
        Private _zeilen As New List(Of String)
        Private ReadOnly _anzeige As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False,
            .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .BackColor = Color.White,
            .Font = New Font(FontFamily.GenericMonospace, 10)}

        Public Sub New()
            Controls.Add(_anzeige)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        ' A fresh LocalReport: no data sources, no definition, no parameters.
        Public Sub Reset()
            _localReport = New LocalReport
            _zeilen = New List(Of String)
            _anzeige.Lines = New String() {}
        End Sub

        ' As the real viewer: an error while laying out the report is shown in the viewer, not thrown.
        Public Sub RefreshReport()
            Try
                _zeilen = _localReport.ErstelleZeilen()
                _anzeige.Lines = _zeilen.ToArray()
            Catch ex As Exception
                _zeilen = New List(Of String)
                _anzeige.Text = ex.Message
            End Try
        End Sub

        Public Function PrintDialog() As DialogResult
            Dim dokument As New PrintDocument
            Dim seite As List(Of String) = Global.Microsoft.Reporting.WinForms.LocalReport.Umbrechen(_zeilen)
            Dim naechste As Integer = 0
            AddHandler dokument.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    Using schrift As New Font(FontFamily.GenericMonospace, 10)
                        Dim y As Single = e.MarginBounds.Top
                        While naechste < seite.Count AndAlso y + schrift.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                            e.Graphics.DrawString(seite(naechste), schrift, Brushes.Black, e.MarginBounds.Left, y)
                            y += schrift.GetHeight(e.Graphics)
                            naechste += 1
                        End While
                    End Using
                    e.HasMorePages = naechste < seite.Count
                End Sub
            Using dialog As New System.Windows.Forms.PrintDialog With {.Document = dokument, .UseEXDialog = True}
                Dim ergebnis As DialogResult = dialog.ShowDialog()
                Try
                    If ergebnis = DialogResult.OK Then dokument.Print()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Drucken")
                End Try
                Return ergebnis
            End Using
        End Function
    End Class

End Namespace
