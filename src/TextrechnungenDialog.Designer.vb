<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextrechnungenDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TextrechnungenDialog))
        Me.lblGruppe = New System.Windows.Forms.Label
        Me.comboGruppe = New System.Windows.Forms.ComboBox
        Me.lstAufgaben = New System.Windows.Forms.ListBox
        Me.lblAngabe = New System.Windows.Forms.Label
        Me.txtAngabe = New System.Windows.Forms.TextBox
        Me.lblLoesung = New System.Windows.Forms.Label
        Me.txtLoesung = New System.Windows.Forms.TextBox
        Me.lblAntwort = New System.Windows.Forms.Label
        Me.txtAntwort = New System.Windows.Forms.TextBox
        Me.lblAntwortsatz = New System.Windows.Forms.Label
        Me.txtAntwortsatz = New System.Windows.Forms.TextBox
        Me.btnNeu = New System.Windows.Forms.Button
        Me.btnAendern = New System.Windows.Forms.Button
        Me.btnLoeschen = New System.Windows.Forms.Button
        Me.btnclose = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblGruppe
        '
        Me.lblGruppe.BackColor = System.Drawing.Color.Transparent
        Me.lblGruppe.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGruppe.ForeColor = System.Drawing.Color.White
        Me.lblGruppe.Location = New System.Drawing.Point(12, 15)
        Me.lblGruppe.Name = "lblGruppe"
        Me.lblGruppe.Size = New System.Drawing.Size(132, 27)
        Me.lblGruppe.TabIndex = 0
        Me.lblGruppe.Text = "Gruppe:"
        '
        'comboGruppe
        '
        Me.comboGruppe.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.comboGruppe.FormattingEnabled = True
        Me.comboGruppe.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboGruppe.Location = New System.Drawing.Point(150, 12)
        Me.comboGruppe.Name = "comboGruppe"
        Me.comboGruppe.Size = New System.Drawing.Size(250, 27)
        Me.comboGruppe.TabIndex = 1
        '
        'lstAufgaben
        '
        Me.lstAufgaben.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lstAufgaben.FormattingEnabled = True
        Me.lstAufgaben.ItemHeight = 19
        Me.lstAufgaben.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAufgaben.Location = New System.Drawing.Point(12, 52)
        Me.lstAufgaben.Name = "lstAufgaben"
        Me.lstAufgaben.Size = New System.Drawing.Size(736, 156)
        Me.lstAufgaben.TabIndex = 2
        '
        'lblAngabe
        '
        Me.lblAngabe.BackColor = System.Drawing.Color.Transparent
        Me.lblAngabe.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAngabe.ForeColor = System.Drawing.Color.White
        Me.lblAngabe.Location = New System.Drawing.Point(12, 222)
        Me.lblAngabe.Name = "lblAngabe"
        Me.lblAngabe.Size = New System.Drawing.Size(132, 27)
        Me.lblAngabe.TabIndex = 3
        Me.lblAngabe.Text = "Angabe:"
        '
        'txtAngabe
        '
        Me.txtAngabe.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAngabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAngabe.Multiline = True
        Me.txtAngabe.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAngabe.Location = New System.Drawing.Point(150, 220)
        Me.txtAngabe.Name = "txtAngabe"
        Me.txtAngabe.Size = New System.Drawing.Size(598, 60)
        Me.txtAngabe.TabIndex = 4
        '
        'lblLoesung
        '
        Me.lblLoesung.BackColor = System.Drawing.Color.Transparent
        Me.lblLoesung.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoesung.ForeColor = System.Drawing.Color.White
        Me.lblLoesung.Location = New System.Drawing.Point(12, 292)
        Me.lblLoesung.Name = "lblLoesung"
        Me.lblLoesung.Size = New System.Drawing.Size(132, 27)
        Me.lblLoesung.TabIndex = 5
        Me.lblLoesung.Text = "Lösung:"
        '
        'txtLoesung
        '
        Me.txtLoesung.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLoesung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoesung.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoesung.Location = New System.Drawing.Point(150, 290)
        Me.txtLoesung.Name = "txtLoesung"
        Me.txtLoesung.Size = New System.Drawing.Size(120, 27)
        Me.txtLoesung.TabIndex = 6
        '
        'lblAntwort
        '
        Me.lblAntwort.BackColor = System.Drawing.Color.Transparent
        Me.lblAntwort.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntwort.ForeColor = System.Drawing.Color.White
        Me.lblAntwort.Location = New System.Drawing.Point(12, 328)
        Me.lblAntwort.Name = "lblAntwort"
        Me.lblAntwort.Size = New System.Drawing.Size(132, 27)
        Me.lblAntwort.TabIndex = 7
        Me.lblAntwort.Text = "Antwort:"
        '
        'txtAntwort
        '
        Me.txtAntwort.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAntwort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAntwort.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAntwort.Location = New System.Drawing.Point(150, 326)
        Me.txtAntwort.Name = "txtAntwort"
        Me.txtAntwort.Size = New System.Drawing.Size(598, 27)
        Me.txtAntwort.TabIndex = 8
        '
        'lblAntwortsatz
        '
        Me.lblAntwortsatz.BackColor = System.Drawing.Color.Transparent
        Me.lblAntwortsatz.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntwortsatz.ForeColor = System.Drawing.Color.White
        Me.lblAntwortsatz.Location = New System.Drawing.Point(12, 364)
        Me.lblAntwortsatz.Name = "lblAntwortsatz"
        Me.lblAntwortsatz.Size = New System.Drawing.Size(132, 27)
        Me.lblAntwortsatz.TabIndex = 9
        Me.lblAntwortsatz.Text = "Antwortsatz:"
        '
        'txtAntwortsatz
        '
        Me.txtAntwortsatz.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAntwortsatz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAntwortsatz.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAntwortsatz.Location = New System.Drawing.Point(150, 362)
        Me.txtAntwortsatz.Name = "txtAntwortsatz"
        Me.txtAntwortsatz.Size = New System.Drawing.Size(598, 27)
        Me.txtAntwortsatz.TabIndex = 10
        '
        'btnNeu
        '
        Me.btnNeu.BackColor = System.Drawing.Color.Transparent
        Me.btnNeu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNeu.FlatAppearance.BorderSize = 0
        Me.btnNeu.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnNeu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNeu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNeu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNeu.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNeu.ForeColor = System.Drawing.Color.White
        Me.btnNeu.Image = Global.MathTest.My.Resources.Resources.ok_haekchen
        Me.btnNeu.Location = New System.Drawing.Point(150, 410)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(120, 44)
        Me.btnNeu.TabIndex = 11
        Me.btnNeu.Text = "neu"
        Me.btnNeu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnNeu, "Felder als neue Textaufgabe speichern")
        Me.btnNeu.UseVisualStyleBackColor = False
        '
        'btnAendern
        '
        Me.btnAendern.BackColor = System.Drawing.Color.Transparent
        Me.btnAendern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAendern.FlatAppearance.BorderSize = 0
        Me.btnAendern.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnAendern.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAendern.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAendern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAendern.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAendern.ForeColor = System.Drawing.Color.White
        Me.btnAendern.Image = Global.MathTest.My.Resources.Resources.ok_haekchen
        Me.btnAendern.Location = New System.Drawing.Point(280, 410)
        Me.btnAendern.Name = "btnAendern"
        Me.btnAendern.Size = New System.Drawing.Size(140, 44)
        Me.btnAendern.TabIndex = 12
        Me.btnAendern.Text = "ändern"
        Me.btnAendern.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAendern, "Ausgewählte Textaufgabe ändern")
        Me.btnAendern.UseVisualStyleBackColor = False
        '
        'btnLoeschen
        '
        Me.btnLoeschen.BackColor = System.Drawing.Color.Transparent
        Me.btnLoeschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoeschen.FlatAppearance.BorderSize = 0
        Me.btnLoeschen.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnLoeschen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnLoeschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoeschen.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoeschen.ForeColor = System.Drawing.Color.White
        Me.btnLoeschen.Location = New System.Drawing.Point(430, 410)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(130, 44)
        Me.btnLoeschen.TabIndex = 13
        Me.btnLoeschen.Text = "löschen"
        Me.btnLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnLoeschen, "Ausgewählte Textaufgabe löschen")
        Me.btnLoeschen.UseVisualStyleBackColor = False
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.Transparent
        Me.btnclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.Image = Global.MathTest.My.Resources.Resources.close_kreuz
        Me.btnclose.Location = New System.Drawing.Point(566, 410)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(182, 44)
        Me.btnclose.TabIndex = 14
        Me.btnclose.Text = "schließen"
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnclose, "Schließen")
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'TextrechnungenDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.btnAendern)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.txtAntwortsatz)
        Me.Controls.Add(Me.lblAntwortsatz)
        Me.Controls.Add(Me.txtAntwort)
        Me.Controls.Add(Me.lblAntwort)
        Me.Controls.Add(Me.txtLoesung)
        Me.Controls.Add(Me.lblLoesung)
        Me.Controls.Add(Me.txtAngabe)
        Me.Controls.Add(Me.lblAngabe)
        Me.Controls.Add(Me.lstAufgaben)
        Me.Controls.Add(Me.comboGruppe)
        Me.Controls.Add(Me.lblGruppe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TextrechnungenDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Textaufgaben bearbeiten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblGruppe As System.Windows.Forms.Label
    Friend WithEvents comboGruppe As System.Windows.Forms.ComboBox
    Friend WithEvents lstAufgaben As System.Windows.Forms.ListBox
    Friend WithEvents lblAngabe As System.Windows.Forms.Label
    Friend WithEvents txtAngabe As System.Windows.Forms.TextBox
    Friend WithEvents lblLoesung As System.Windows.Forms.Label
    Friend WithEvents txtLoesung As System.Windows.Forms.TextBox
    Friend WithEvents lblAntwort As System.Windows.Forms.Label
    Friend WithEvents txtAntwort As System.Windows.Forms.TextBox
    Friend WithEvents lblAntwortsatz As System.Windows.Forms.Label
    Friend WithEvents txtAntwortsatz As System.Windows.Forms.TextBox
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnAendern As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
