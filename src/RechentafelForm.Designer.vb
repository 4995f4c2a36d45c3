<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechentafelForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechentafelForm))
        Me.lblUeberschrift = New System.Windows.Forms.Label
        Me.lblRechenzeichen = New System.Windows.Forms.Label
        Me.btnpruefen = New System.Windows.Forms.Button
        Me.btnclose = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblUeberschrift
        '
        Me.lblUeberschrift.BackColor = System.Drawing.Color.Transparent
        Me.lblUeberschrift.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberschrift.ForeColor = System.Drawing.Color.White
        Me.lblUeberschrift.Location = New System.Drawing.Point(12, 12)
        Me.lblUeberschrift.Name = "lblUeberschrift"
        Me.lblUeberschrift.Size = New System.Drawing.Size(686, 31)
        Me.lblUeberschrift.TabIndex = 0
        Me.lblUeberschrift.Text = "Rechentafel"
        Me.lblUeberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRechenzeichen
        '
        Me.lblRechenzeichen.BackColor = System.Drawing.Color.Transparent
        Me.lblRechenzeichen.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRechenzeichen.ForeColor = System.Drawing.Color.Orange
        Me.lblRechenzeichen.Location = New System.Drawing.Point(60, 60)
        Me.lblRechenzeichen.Name = "lblRechenzeichen"
        Me.lblRechenzeichen.Size = New System.Drawing.Size(90, 30)
        Me.lblRechenzeichen.TabIndex = 1
        Me.lblRechenzeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnpruefen.Image = Global.MathTest.My.Resources.Resources.ok_haekchen
        Me.btnpruefen.Location = New System.Drawing.Point(536, 444)
        Me.btnpruefen.Name = "btnpruefen"
        Me.btnpruefen.Size = New System.Drawing.Size(162, 44)
        Me.btnpruefen.TabIndex = 50
        Me.btnpruefen.Text = "prüfen"
        Me.btnpruefen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnpruefen, "Alle Felder der Rechentafel prüfen")
        Me.btnpruefen.UseVisualStyleBackColor = False
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.Transparent
        Me.btnclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.Image = Global.MathTest.My.Resources.Resources.close_kreuz
        Me.btnclose.Location = New System.Drawing.Point(12, 444)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(162, 44)
        Me.btnclose.TabIndex = 51
        Me.btnclose.TabStop = False
        Me.btnclose.Text = "beenden"
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnclose, "Rechentafel beenden")
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'RechentafelForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(710, 500)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.btnpruefen)
        Me.Controls.Add(Me.lblRechenzeichen)
        Me.Controls.Add(Me.lblUeberschrift)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RechentafelForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechentafel"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblUeberschrift As System.Windows.Forms.Label
    Friend WithEvents lblRechenzeichen As System.Windows.Forms.Label
    Friend WithEvents btnpruefen As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
