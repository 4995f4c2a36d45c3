<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechnenForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechnenForm))
        Me.lblAnzahl = New System.Windows.Forms.Label
        Me.lblRechnung = New System.Windows.Forms.Label
        Me.txtErgebnis = New System.Windows.Forms.TextBox
        Me.btnpruefen = New System.Windows.Forms.Button
        Me.btnRechenhilfe = New System.Windows.Forms.Button
        Me.lblRichtig = New System.Windows.Forms.Label
        Me.lblPunkte = New System.Windows.Forms.Label
        Me.lblMeldung = New System.Windows.Forms.Label
        Me.btnclose = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblAnzahl
        '
        Me.lblAnzahl.BackColor = System.Drawing.Color.Transparent
        Me.lblAnzahl.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzahl.ForeColor = System.Drawing.Color.White
        Me.lblAnzahl.Location = New System.Drawing.Point(12, 20)
        Me.lblAnzahl.Name = "lblAnzahl"
        Me.lblAnzahl.Size = New System.Drawing.Size(340, 31)
        Me.lblAnzahl.TabIndex = 10
        Me.lblAnzahl.Text = "Rechnung 1 von 10"
        Me.lblAnzahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRechnung
        '
        Me.lblRechnung.BackColor = System.Drawing.Color.Transparent
        Me.lblRechnung.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRechnung.ForeColor = System.Drawing.Color.White
        Me.lblRechnung.Location = New System.Drawing.Point(12, 85)
        Me.lblRechnung.Name = "lblRechnung"
        Me.lblRechnung.Size = New System.Drawing.Size(340, 50)
        Me.lblRechnung.TabIndex = 11
        Me.lblRechnung.Text = "12 + 7 ="
        Me.lblRechnung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtErgebnis
        '
        Me.txtErgebnis.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtErgebnis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtErgebnis.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErgebnis.Location = New System.Drawing.Point(362, 87)
        Me.txtErgebnis.Name = "txtErgebnis"
        Me.txtErgebnis.Size = New System.Drawing.Size(150, 50)
        Me.txtErgebnis.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtErgebnis, "Hier das Ergebnis eingeben")
        '
        'btnpruefen
        '
        Me.btnpruefen.BackColor = System.Drawing.Color.Transparent
        Me.btnpruefen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnpruefen.FlatAppearance.BorderSize = 0
        Me.btnpruefen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnpruefen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnpruefen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnpruefen.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.btnpruefen.ForeColor = System.Drawing.Color.White
        Me.btnpruefen.Image = My.Resources.Resources.ok_haekchen
        Me.btnpruefen.Location = New System.Drawing.Point(530, 90)
        Me.btnpruefen.Name = "btnpruefen"
        Me.btnpruefen.Size = New System.Drawing.Size(162, 44)
        Me.btnpruefen.TabIndex = 2
        Me.btnpruefen.Text = "prüfen"
        Me.btnpruefen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnpruefen, "Ergebnis prüfen (Eingabetaste)")
        Me.btnpruefen.UseVisualStyleBackColor = False
        '
        'btnRechenhilfe
        '
        Me.btnRechenhilfe.BackColor = System.Drawing.Color.Transparent
        Me.btnRechenhilfe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRechenhilfe.FlatAppearance.BorderSize = 0
        Me.btnRechenhilfe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnRechenhilfe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRechenhilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRechenhilfe.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline)
        Me.btnRechenhilfe.ForeColor = System.Drawing.Color.White
        Me.btnRechenhilfe.Location = New System.Drawing.Point(362, 145)
        Me.btnRechenhilfe.Name = "btnRechenhilfe"
        Me.btnRechenhilfe.Size = New System.Drawing.Size(150, 39)
        Me.btnRechenhilfe.TabIndex = 3
        Me.btnRechenhilfe.TabStop = False
        Me.btnRechenhilfe.Text = "Rechenhilfe"
        Me.ToolTip1.SetToolTip(Me.btnRechenhilfe, "Ergebnis Stelle für Stelle eingeben")
        Me.btnRechenhilfe.UseVisualStyleBackColor = False
        '
        'lblRichtig
        '
        Me.lblRichtig.BackColor = System.Drawing.Color.Transparent
        Me.lblRichtig.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRichtig.ForeColor = System.Drawing.Color.White
        Me.lblRichtig.Location = New System.Drawing.Point(12, 205)
        Me.lblRichtig.Name = "lblRichtig"
        Me.lblRichtig.Size = New System.Drawing.Size(200, 31)
        Me.lblRichtig.TabIndex = 12
        Me.lblRichtig.Text = "Richtig: 0"
        Me.lblRichtig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPunkte
        '
        Me.lblPunkte.BackColor = System.Drawing.Color.Transparent
        Me.lblPunkte.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPunkte.ForeColor = System.Drawing.Color.White
        Me.lblPunkte.Location = New System.Drawing.Point(230, 205)
        Me.lblPunkte.Name = "lblPunkte"
        Me.lblPunkte.Size = New System.Drawing.Size(200, 31)
        Me.lblPunkte.TabIndex = 13
        Me.lblPunkte.Text = "Punkte: 0"
        Me.lblPunkte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMeldung
        '
        Me.lblMeldung.BackColor = System.Drawing.Color.Transparent
        Me.lblMeldung.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeldung.ForeColor = System.Drawing.Color.Orange
        Me.lblMeldung.Location = New System.Drawing.Point(12, 255)
        Me.lblMeldung.Name = "lblMeldung"
        Me.lblMeldung.Size = New System.Drawing.Size(680, 31)
        Me.lblMeldung.TabIndex = 14
        Me.lblMeldung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.Transparent
        Me.btnclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnclose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.Image = My.Resources.Resources.close_kreuz
        Me.btnclose.Location = New System.Drawing.Point(12, 320)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(162, 44)
        Me.btnclose.TabIndex = 4
        Me.btnclose.TabStop = False
        Me.btnclose.Text = "beenden"
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnclose, "Quiz beenden")
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'RechnenForm
        '
        Me.AcceptButton = Me.btnpruefen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(711, 380)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.lblMeldung)
        Me.Controls.Add(Me.lblPunkte)
        Me.Controls.Add(Me.lblRichtig)
        Me.Controls.Add(Me.btnRechenhilfe)
        Me.Controls.Add(Me.btnpruefen)
        Me.Controls.Add(Me.txtErgebnis)
        Me.Controls.Add(Me.lblRechnung)
        Me.Controls.Add(Me.lblAnzahl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RechnenForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "prinonix - RechenQuiz"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAnzahl As System.Windows.Forms.Label
    Friend WithEvents lblRechnung As System.Windows.Forms.Label
    Friend WithEvents txtErgebnis As System.Windows.Forms.TextBox
    Friend WithEvents btnpruefen As System.Windows.Forms.Button
    Friend WithEvents btnRechenhilfe As System.Windows.Forms.Button
    Friend WithEvents lblRichtig As System.Windows.Forms.Label
    Friend WithEvents lblPunkte As System.Windows.Forms.Label
    Friend WithEvents lblMeldung As System.Windows.Forms.Label
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
