<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTextrechnungen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTextrechnungen))
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnTextfile = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnRechentafel = New System.Windows.Forms.Button()
        Me.btnstart = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.btnAB = New System.Windows.Forms.Button()
        Me.btnEditTextrechnungen = New System.Windows.Forms.Button()
        Me.btnRechnungsarten = New System.Windows.Forms.Button()
        Me.btnTextrechnungen = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.lblPCName = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.checkzahlengott = New System.Windows.Forms.CheckBox()
        Me.checkrichtigesergebnis = New System.Windows.Forms.CheckBox()
        Me.comboTextrechnungen = New System.Windows.Forms.ComboBox()
        Me.comboanzahlrechnungen = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.txtName.Location = New System.Drawing.Point(468, 18)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(209, 30)
        Me.txtName.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(284, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 27)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Dein Name:"
        '
        'btnTextfile
        '
        Me.btnTextfile.BackColor = System.Drawing.Color.Transparent
        Me.btnTextfile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTextfile.FlatAppearance.BorderSize = 0
        Me.btnTextfile.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTextfile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTextfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTextfile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTextfile.ForeColor = System.Drawing.Color.White
        Me.btnTextfile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTextfile.Location = New System.Drawing.Point(12, 199)
        Me.btnTextfile.Name = "btnTextfile"
        Me.btnTextfile.Size = New System.Drawing.Size(103, 37)
        Me.btnTextfile.TabIndex = 26
        Me.btnTextfile.Text = "Ergebnisse"
        Me.btnTextfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTextfile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnTextfile, "Ergebnisdatei anzeigen")
        Me.btnTextfile.UseVisualStyleBackColor = True
        '
        'btnInfo
        '
        Me.btnInfo.BackColor = System.Drawing.Color.Transparent
        Me.btnInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInfo.FlatAppearance.BorderSize = 0
        Me.btnInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfo.ForeColor = System.Drawing.Color.White
        Me.btnInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInfo.Location = New System.Drawing.Point(12, 165)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(101, 39)
        Me.btnInfo.TabIndex = 18
        Me.btnInfo.Text = "Information"
        Me.btnInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnInfo, "Programminformation und Lizenzcode")
        Me.btnInfo.UseVisualStyleBackColor = False
        '
        'btnRechentafel
        '
        Me.btnRechentafel.BackColor = System.Drawing.Color.Transparent
        Me.btnRechentafel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRechentafel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRechentafel.FlatAppearance.BorderSize = 0
        Me.btnRechentafel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnRechentafel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRechentafel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRechentafel.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRechentafel.ForeColor = System.Drawing.Color.White
        Me.btnRechentafel.Image = My.Resources.Resources.menue_pfeil
        Me.btnRechentafel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRechentafel.Location = New System.Drawing.Point(12, 62)
        Me.btnRechentafel.Name = "btnRechentafel"
        Me.btnRechentafel.Size = New System.Drawing.Size(173, 44)
        Me.btnRechentafel.TabIndex = 84
        Me.btnRechentafel.TabStop = False
        Me.btnRechentafel.Text = "Rechentafel"
        Me.btnRechentafel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRechentafel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRechentafel, "Rechentafel üben")
        Me.btnRechentafel.UseVisualStyleBackColor = False
        '
        'btnstart
        '
        Me.btnstart.BackColor = System.Drawing.Color.Transparent
        Me.btnstart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnstart.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnstart.FlatAppearance.BorderSize = 0
        Me.btnstart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnstart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnstart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnstart.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnstart.ForeColor = System.Drawing.Color.White
        Me.btnstart.Image = My.Resources.Resources.ok_haekchen
        Me.btnstart.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnstart.Location = New System.Drawing.Point(535, 183)
        Me.btnstart.Name = "btnstart"
        Me.btnstart.Size = New System.Drawing.Size(162, 44)
        Me.btnstart.TabIndex = 71
        Me.btnstart.Text = "beginnen"
        Me.btnstart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnstart, "Mit dem Quiz beginnen!")
        Me.btnstart.UseVisualStyleBackColor = False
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
        Me.btnclose.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.Image = My.Resources.Resources.close_kreuz
        Me.btnclose.Location = New System.Drawing.Point(12, 457)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(162, 44)
        Me.btnclose.TabIndex = 12
        Me.btnclose.TabStop = False
        Me.btnclose.Text = "beenden"
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnclose, "RechenQuiz beenden")
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'btnAB
        '
        Me.btnAB.BackColor = System.Drawing.Color.Transparent
        Me.btnAB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAB.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAB.FlatAppearance.BorderSize = 0
        Me.btnAB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAB.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAB.ForeColor = System.Drawing.Color.White
        Me.btnAB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAB.Location = New System.Drawing.Point(278, 188)
        Me.btnAB.Name = "btnAB"
        Me.btnAB.Size = New System.Drawing.Size(240, 37)
        Me.btnAB.TabIndex = 79
        Me.btnAB.Text = "Arbeitsblatt erstellen"
        Me.btnAB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAB, "Arbeitsblatt für Textaufgaben erstelln")
        Me.btnAB.UseVisualStyleBackColor = False
        '
        'btnEditTextrechnungen
        '
        Me.btnEditTextrechnungen.BackColor = System.Drawing.Color.Transparent
        Me.btnEditTextrechnungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditTextrechnungen.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnEditTextrechnungen.FlatAppearance.BorderSize = 0
        Me.btnEditTextrechnungen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnEditTextrechnungen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnEditTextrechnungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditTextrechnungen.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditTextrechnungen.ForeColor = System.Drawing.Color.White
        Me.btnEditTextrechnungen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTextrechnungen.Location = New System.Drawing.Point(278, 334)
        Me.btnEditTextrechnungen.Name = "btnEditTextrechnungen"
        Me.btnEditTextrechnungen.Size = New System.Drawing.Size(281, 37)
        Me.btnEditTextrechnungen.TabIndex = 87
        Me.btnEditTextrechnungen.Text = "Textaufgaben bearbeiten"
        Me.btnEditTextrechnungen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTextrechnungen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnEditTextrechnungen, "Textaufgaben bearbeiten oder hinzufügen und Gruppen definieren!")
        Me.btnEditTextrechnungen.UseVisualStyleBackColor = False
        '
        'btnRechnungsarten
        '
        Me.btnRechnungsarten.BackColor = System.Drawing.Color.Transparent
        Me.btnRechnungsarten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRechnungsarten.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRechnungsarten.FlatAppearance.BorderSize = 0
        Me.btnRechnungsarten.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnRechnungsarten.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRechnungsarten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRechnungsarten.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRechnungsarten.ForeColor = System.Drawing.Color.White
        Me.btnRechnungsarten.Image = My.Resources.Resources.menue_pfeil
        Me.btnRechnungsarten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRechnungsarten.Location = New System.Drawing.Point(12, 12)
        Me.btnRechnungsarten.Name = "btnRechnungsarten"
        Me.btnRechnungsarten.Size = New System.Drawing.Size(237, 44)
        Me.btnRechnungsarten.TabIndex = 82
        Me.btnRechnungsarten.TabStop = False
        Me.btnRechnungsarten.Text = "Rechnungsarten"
        Me.btnRechnungsarten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRechnungsarten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRechnungsarten, "Rechnungsarten üben")
        Me.btnRechnungsarten.UseVisualStyleBackColor = False
        '
        'btnTextrechnungen
        '
        Me.btnTextrechnungen.BackColor = System.Drawing.Color.Transparent
        Me.btnTextrechnungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTextrechnungen.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTextrechnungen.FlatAppearance.BorderSize = 0
        Me.btnTextrechnungen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTextrechnungen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTextrechnungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTextrechnungen.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTextrechnungen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTextrechnungen.Image = My.Resources.Resources.menue_current
        Me.btnTextrechnungen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTextrechnungen.Location = New System.Drawing.Point(12, 112)
        Me.btnTextrechnungen.Name = "btnTextrechnungen"
        Me.btnTextrechnungen.Size = New System.Drawing.Size(221, 44)
        Me.btnTextrechnungen.TabIndex = 85
        Me.btnTextrechnungen.TabStop = False
        Me.btnTextrechnungen.Text = "Textrechnungen"
        Me.btnTextrechnungen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTextrechnungen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTextrechnungen.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblPCName})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 521)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(711, 25)
        Me.ToolStrip1.TabIndex = 39
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'lblPCName
        '
        Me.lblPCName.Name = "lblPCName"
        Me.lblPCName.Size = New System.Drawing.Size(89, 22)
        Me.lblPCName.Text = "ToolStripLabel1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        '
        'checkzahlengott
        '
        Me.checkzahlengott.AutoSize = True
        Me.checkzahlengott.BackColor = System.Drawing.Color.Transparent
        Me.checkzahlengott.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkzahlengott.ForeColor = System.Drawing.Color.White
        Me.checkzahlengott.Location = New System.Drawing.Point(288, 282)
        Me.checkzahlengott.Name = "checkzahlengott"
        Me.checkzahlengott.Size = New System.Drawing.Size(303, 27)
        Me.checkzahlengott.TabIndex = 75
        Me.checkzahlengott.Text = "Punktevergabe für Zahlengötter"
        Me.checkzahlengott.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.checkzahlengott.UseVisualStyleBackColor = False
        '
        'checkrichtigesergebnis
        '
        Me.checkrichtigesergebnis.AutoSize = True
        Me.checkrichtigesergebnis.BackColor = System.Drawing.Color.Transparent
        Me.checkrichtigesergebnis.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkrichtigesergebnis.ForeColor = System.Drawing.Color.White
        Me.checkrichtigesergebnis.Location = New System.Drawing.Point(288, 242)
        Me.checkrichtigesergebnis.Name = "checkrichtigesergebnis"
        Me.checkrichtigesergebnis.Size = New System.Drawing.Size(373, 27)
        Me.checkrichtigesergebnis.TabIndex = 74
        Me.checkrichtigesergebnis.Text = "Richtiges Ergebnis bei Fehler anzeigen"
        Me.checkrichtigesergebnis.UseVisualStyleBackColor = False
        '
        'comboTextrechnungen
        '
        Me.comboTextrechnungen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTextrechnungen.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTextrechnungen.FormattingEnabled = True
        Me.comboTextrechnungen.Items.AddRange(New Object() {"alle", "im Zehner", "über Zehner"})
        Me.comboTextrechnungen.Location = New System.Drawing.Point(468, 89)
        Me.comboTextrechnungen.Name = "comboTextrechnungen"
        Me.comboTextrechnungen.Size = New System.Drawing.Size(209, 27)
        Me.comboTextrechnungen.TabIndex = 77
        Me.comboTextrechnungen.TabStop = False
        '
        'comboanzahlrechnungen
        '
        Me.comboanzahlrechnungen.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.comboanzahlrechnungen.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.comboanzahlrechnungen.FormattingEnabled = True
        Me.comboanzahlrechnungen.Items.AddRange(New Object() {"10", "20", "30", "40", "50"})
        Me.comboanzahlrechnungen.Location = New System.Drawing.Point(556, 130)
        Me.comboanzahlrechnungen.Name = "comboanzahlrechnungen"
        Me.comboanzahlrechnungen.Size = New System.Drawing.Size(121, 31)
        Me.comboanzahlrechnungen.TabIndex = 70
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(284, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(189, 24)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Anzahl Aufgaben:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(284, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 24)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Gruppe:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 162)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(239, 347)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 81
        Me.PictureBox1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.White
        Me.LineShape1.BorderWidth = 3
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 271
        Me.LineShape1.X2 = 271
        Me.LineShape1.Y1 = 12
        Me.LineShape1.Y2 = 508
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(711, 546)
        Me.ShapeContainer1.TabIndex = 86
        Me.ShapeContainer1.TabStop = False
        '
        'FormTextrechnungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(711, 546)
        Me.Controls.Add(Me.btnEditTextrechnungen)
        Me.Controls.Add(Me.btnTextrechnungen)
        Me.Controls.Add(Me.btnRechentafel)
        Me.Controls.Add(Me.btnRechnungsarten)
        Me.Controls.Add(Me.btnAB)
        Me.Controls.Add(Me.checkzahlengott)
        Me.Controls.Add(Me.checkrichtigesergebnis)
        Me.Controls.Add(Me.comboTextrechnungen)
        Me.Controls.Add(Me.btnstart)
        Me.Controls.Add(Me.comboanzahlrechnungen)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnTextfile)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormTextrechnungen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "prinonix - RechenQuiz"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnTextfile As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnAB As System.Windows.Forms.Button
    Friend WithEvents checkzahlengott As System.Windows.Forms.CheckBox
    Friend WithEvents checkrichtigesergebnis As System.Windows.Forms.CheckBox
    Friend WithEvents comboTextrechnungen As System.Windows.Forms.ComboBox
    Friend WithEvents btnstart As System.Windows.Forms.Button
    Friend WithEvents comboanzahlrechnungen As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPCName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnRechnungsarten As System.Windows.Forms.Button
    Friend WithEvents btnRechentafel As System.Windows.Forms.Button
    Friend WithEvents btnTextrechnungen As System.Windows.Forms.Button
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents btnEditTextrechnungen As System.Windows.Forms.Button
End Class
