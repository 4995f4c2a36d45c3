<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AB_TafelForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AB_TafelForm))
        Me.dtRechentafelBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsRechnungen = New MathTest.dsRechnungen()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tooltxtHeader = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.toolcomboAnzahl = New System.Windows.Forms.ToolStripComboBox()
        Me.toolcomboErgebnis = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolbtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.toobtnPDF = New System.Windows.Forms.ToolStripButton()
        Me.toolbtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.DtRechnungenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.dtRechentafelBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRechnungen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DtRechnungenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtRechentafelBindingSource
        '
        Me.dtRechentafelBindingSource.DataMember = "dtRechentafel"
        Me.dtRechentafelBindingSource.DataSource = Me.DsRechnungen
        '
        'DsRechnungen
        '
        Me.DsRechnungen.DataSetName = "dsRechnungen"
        Me.DsRechnungen.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        ReportDataSource1.Name = "dsRechnungen_dtRechentafel"
        ReportDataSource1.Value = Me.dtRechentafelBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "MathTest.AB_Tafel.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 28)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowBackButton = False
        Me.ReportViewer1.ShowDocumentMapButton = False
        Me.ReportViewer1.ShowExportButton = False
        Me.ReportViewer1.ShowFindControls = False
        Me.ReportViewer1.ShowPrintButton = False
        Me.ReportViewer1.ShowPromptAreaButton = False
        Me.ReportViewer1.ShowRefreshButton = False
        Me.ReportViewer1.ShowStopButton = False
        Me.ReportViewer1.Size = New System.Drawing.Size(646, 527)
        Me.ReportViewer1.TabIndex = 0
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.tooltxtHeader, Me.ToolStripLabel2, Me.toolcomboAnzahl, Me.toolcomboErgebnis, Me.ToolStripSeparator1, Me.toolbtnRefresh, Me.toobtnPDF, Me.toolbtnPrint})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(646, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel1.Text = "Überschrift"
        '
        'tooltxtHeader
        '
        Me.tooltxtHeader.Name = "tooltxtHeader"
        Me.tooltxtHeader.Size = New System.Drawing.Size(200, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel2.Text = "Anzahl"
        '
        'toolcomboAnzahl
        '
        Me.toolcomboAnzahl.Name = "toolcomboAnzahl"
        Me.toolcomboAnzahl.Size = New System.Drawing.Size(75, 25)
        '
        'toolcomboErgebnis
        '
        Me.toolcomboErgebnis.Name = "toolcomboErgebnis"
        Me.toolcomboErgebnis.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'toolbtnRefresh
        '
        Me.toolbtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbtnRefresh.Image = My.Resources.Resources.RefreshPrice
        Me.toolbtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbtnRefresh.Name = "toolbtnRefresh"
        Me.toolbtnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.toolbtnRefresh.Text = "ToolStripButton3"
        Me.toolbtnRefresh.ToolTipText = "Neu erstellen"
        '
        'toobtnPDF
        '
        Me.toobtnPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toobtnPDF.Image = My.Resources.Resources.pdf_icon
        Me.toobtnPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toobtnPDF.Name = "toobtnPDF"
        Me.toobtnPDF.Size = New System.Drawing.Size(23, 22)
        Me.toobtnPDF.Text = "ToolStripButton2"
        Me.toobtnPDF.ToolTipText = "PDF erstellen"
        '
        'toolbtnPrint
        '
        Me.toolbtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbtnPrint.Image = My.Resources.Resources.print_icon
        Me.toolbtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbtnPrint.Name = "toolbtnPrint"
        Me.toolbtnPrint.Size = New System.Drawing.Size(23, 22)
        Me.toolbtnPrint.Text = "ToolStripButton1"
        Me.toolbtnPrint.ToolTipText = "Drucken"
        '
        'DtRechnungenBindingSource
        '
        Me.DtRechnungenBindingSource.DataMember = "dtRechnungen"
        Me.DtRechnungenBindingSource.DataSource = Me.DsRechnungen
        '
        'AB_TafelForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 554)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AB_TafelForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Arbeitsblatt Rechentafel"
        CType(Me.dtRechentafelBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRechnungen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DtRechnungenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DtRechnungenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsRechnungen As MathTest.dsRechnungen
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents toobtnPDF As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbtnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tooltxtHeader As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents toolcomboErgebnis As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents toolbtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents toolcomboAnzahl As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents dtRechentafelBindingSource As System.Windows.Forms.BindingSource
End Class
