' Stand-in for Microsoft.Reporting.WinForms (ReportViewer), which no package registry here serves.
' PLACEHOLDER: filled in by the worksheet work (issue 3).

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
        Public Sub SetParameters(ByVal parameter As IEnumerable(Of ReportParameter))
        End Sub
        Public Function Render(ByVal format As String, ByVal deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            Return New Byte() {}
        End Function
    End Class

    Public Class ReportViewer
        Inherits Control
        Public Property ShowBackButton As Boolean
        Public Property ShowDocumentMapButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowFindControls As Boolean
        Public Property ShowPrintButton As Boolean
        Public Property ShowPromptAreaButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowStopButton As Boolean
        Public Property ZoomMode As ZoomMode
        Public ReadOnly Property LocalReport As New LocalReport
        Public Sub Reset()
        End Sub
        Public Sub RefreshReport()
        End Sub
        Public Function PrintDialog() As DialogResult
            Return DialogResult.Cancel
        End Function
    End Class

End Namespace
