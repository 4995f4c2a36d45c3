<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextrechnungenForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TextrechnungenForm))
        Me.lblStand = New System.Windows.Forms.Label()
        Me.lblPunkte = New System.Windows.Forms.Label()
        Me.lblFrage = New System.Windows.Forms.Label()
        Me.txtErgebnis = New System.Windows.Forms.TextBox()
        Me.lblAntwort = New System.Windows.Forms.Label()
        Me.btnRechenhilfe = New System.Windows.Forms.Button()
        Me.btnpruefen = New System.Windows.Forms.Button()
        Me.lblErgebnis = New System.Windows.Forms.Label()
        Me.lblAntwortsatz = New System.Windows.Forms.Label()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblStand
        '
        Me.lblStand.BackColor = System.Drawing.Color.Transparent
        Me.lblStand.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStand.ForeColor = System.Drawing.Color.White
        Me.lblStand.Location = New System.Drawing.Point(12, 12)
        Me.lblStand.Name = "lblStand"
        Me.lblStand.Size = New System.Drawing.Size(400, 27)
        Me.lblStand.TabIndex = 10
        Me.lblStand.Text = "Aufgabe"
        '
        'lblPunkte
        '
        Me.lblPunkte.BackColor = System.Drawing.Color.Transparent
        Me.lblPunkte.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPunkte.ForeColor = System.Drawing.Color.White
        Me.lblPunkte.Location = New System.Drawing.Point(418, 12)
        Me.lblPunkte.Name = "lblPunkte"
        Me.lblPunkte.Size = New System.Drawing.Size(290, 27)
        Me.lblPunkte.TabIndex = 11
        Me.lblPunkte.Text = "Punkte: 0"
        Me.lblPunkte.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFrage
        '
        Me.lblFrage.BackColor = System.Drawing.Color.Transparent
        Me.lblFrage.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrage.ForeColor = System.Drawing.Color.White
        Me.lblFrage.Location = New System.Drawing.Point(12, 50)
        Me.lblFrage.Name = "lblFrage"
        Me.lblFrage.Size = New System.Drawing.Size(696, 150)
        Me.lblFrage.TabIndex = 12
        '
        'txtErgebnis
        '
        Me.txtErgebnis.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtErgebnis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtErgebnis.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.txtErgebnis.Location = New System.Drawing.Point(12, 215)
        Me.txtErgebnis.Name = "txtErgebnis"
        Me.txtErgebnis.Size = New System.Drawing.Size(150, 30)
        Me.txtErgebnis.TabIndex = 0
        Me.txtErgebnis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAntwort
        '
        Me.lblAntwort.BackColor = System.Drawing.Color.Transparent
        Me.lblAntwort.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntwort.ForeColor = System.Drawing.Color.White
        Me.lblAntwort.Location = New System.Drawing.Point(170, 215)
        Me.lblAntwort.Name = "lblAntwort"
        Me.lblAntwort.Size = New System.Drawing.Size(300, 30)
        Me.lblAntwort.TabIndex = 13
        '
        'btnRechenhilfe
        '
        Me.btnRechenhilfe.BackColor = System.Drawing.Color.Transparent
        Me.btnRechenhilfe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRechenhilfe.FlatAppearance.BorderSize = 0
        Me.btnRechenhilfe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnRechenhilfe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRechenhilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRechenhilfe.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRechenhilfe.ForeColor = System.Drawing.Color.White
        Me.btnRechenhilfe.Image = Global.MathTest.My.Resources.Resources.menue_pfeil
        Me.btnRechenhilfe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRechenhilfe.Location = New System.Drawing.Point(508, 208)
        Me.btnRechenhilfe.Name = "btnRechenhilfe"
        Me.btnRechenhilfe.Size = New System.Drawing.Size(200, 44)
        Me.btnRechenhilfe.TabIndex = 2
        Me.btnRechenhilfe.TabStop = False
        Me.btnRechenhilfe.Text = "Rechenhilfe"
        Me.btnRechenhilfe.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRechenhilfe, "Ergebnis Stelle für Stelle eingeben")
        Me.btnRechenhilfe.UseVisualStyleBackColor = False
        '
        'btnpruefen
        '
        Me.btnpruefen.BackColor = System.Drawing.Color.Transparent
        Me.btnpruefen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnpruefen.FlatAppearance.BorderSize = 0
        Me.btnpruefen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnpruefen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnpruefen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnpruefen.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpruefen.ForeColor = System.Drawing.Color.White
        Me.btnpruefen.Image = Global.MathTest.My.Resources.Resources.ok_haekchen
        Me.btnpruefen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnpruefen.Location = New System.Drawing.Point(12, 258)
        Me.btnpruefen.Name = "btnpruefen"
        Me.btnpruefen.Size = New System.Drawing.Size(162, 44)
        Me.btnpruefen.TabIndex = 1
        Me.btnpruefen.Text = "prüfen"
        Me.btnpruefen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnpruefen, "Antwort prüfen (Enter)")
        Me.btnpruefen.UseVisualStyleBackColor = False
        '
        'lblErgebnis
        '
        Me.lblErgebnis.BackColor = System.Drawing.Color.Transparent
        Me.lblErgebnis.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErgebnis.ForeColor = System.Drawing.Color.White
        Me.lblErgebnis.Location = New System.Drawing.Point(12, 315)
        Me.lblErgebnis.Name = "lblErgebnis"
        Me.lblErgebnis.Size = New System.Drawing.Size(696, 30)
        Me.lblErgebnis.TabIndex = 14
        '
        'lblAntwortsatz
        '
        Me.lblAntwortsatz.BackColor = System.Drawing.Color.Transparent
        Me.lblAntwortsatz.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntwortsatz.ForeColor = System.Drawing.Color.White
        Me.lblAntwortsatz.Location = New System.Drawing.Point(12, 350)
        Me.lblAntwortsatz.Name = "lblAntwortsatz"
        Me.lblAntwortsatz.Size = New System.Drawing.Size(696, 60)
        Me.lblAntwortsatz.TabIndex = 15
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.Transparent
        Me.btnclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.Image = Global.MathTest.My.Resources.Resources.close_kreuz
        Me.btnclose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.Location = New System.Drawing.Point(12, 424)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(162, 44)
        Me.btnclose.TabIndex = 3
        Me.btnclose.TabStop = False
        Me.btnclose.Text = "beenden"
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnclose, "Zurück zu den Textrechnungen")
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'TextrechnungenForm
        '
        Me.AcceptButton = Me.btnpruefen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(720, 480)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.lblAntwortsatz)
        Me.Controls.Add(Me.lblErgebnis)
        Me.Controls.Add(Me.btnpruefen)
        Me.Controls.Add(Me.btnRechenhilfe)
        Me.Controls.Add(Me.lblAntwort)
        Me.Controls.Add(Me.txtErgebnis)
        Me.Controls.Add(Me.lblFrage)
        Me.Controls.Add(Me.lblPunkte)
        Me.Controls.Add(Me.lblStand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TextrechnungenForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Textrechnungen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStand As System.Windows.Forms.Label
    Friend WithEvents lblPunkte As System.Windows.Forms.Label
    Friend WithEvents lblFrage As System.Windows.Forms.Label
    Friend WithEvents txtErgebnis As System.Windows.Forms.TextBox
    Friend WithEvents lblAntwort As System.Windows.Forms.Label
    Friend WithEvents btnRechenhilfe As System.Windows.Forms.Button
    Friend WithEvents btnpruefen As System.Windows.Forms.Button
    Friend WithEvents lblErgebnis As System.Windows.Forms.Label
    Friend WithEvents lblAntwortsatz As System.Windows.Forms.Label
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
