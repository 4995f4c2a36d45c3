<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRechentafel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRechentafel))
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnTextfile = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnTextrechnungen = New System.Windows.Forms.Button()
        Me.btnRechnungsarten = New System.Windows.Forms.Button()
        Me.btnstart = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.btnAB = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.lblPCName = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.checkaddition = New System.Windows.Forms.CheckBox()
        Me.comboDivision = New System.Windows.Forms.ComboBox()
        Me.checksubtraktion = New System.Windows.Forms.CheckBox()
        Me.checkzahlengott = New System.Windows.Forms.CheckBox()
        Me.checkmultiplikation = New System.Windows.Forms.CheckBox()
        Me.checkrichtigesergebnis = New System.Windows.Forms.CheckBox()
        Me.checkdivision = New System.Windows.Forms.CheckBox()
        Me.comboMultiplikation = New System.Windows.Forms.ComboBox()
        Me.comboAddition = New System.Windows.Forms.ComboBox()
        Me.comboanzahlrechnungen = New System.Windows.Forms.ComboBox()
        Me.comboSubtraktion = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.combozahlenbereich = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.txtName.Location = New System.Drawing.Point(445, 18)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(232, 30)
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
        Me.btnTextfile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline)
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
        Me.btnInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline)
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
        'btnTextrechnungen
        '
        Me.btnTextrechnungen.BackColor = System.Drawing.Color.Transparent
        Me.btnTextrechnungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTextrechnungen.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTextrechnungen.FlatAppearance.BorderSize = 0
        Me.btnTextrechnungen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTextrechnungen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTextrechnungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTextrechnungen.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.btnTextrechnungen.ForeColor = System.Drawing.Color.White
        Me.btnTextrechnungen.Image = My.Resources.Resources.menue_pfeil
        Me.btnTextrechnungen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTextrechnungen.Location = New System.Drawing.Point(12, 112)
        Me.btnTextrechnungen.Name = "btnTextrechnungen"
        Me.btnTextrechnungen.Size = New System.Drawing.Size(207, 44)
        Me.btnTextrechnungen.TabIndex = 85
        Me.btnTextrechnungen.TabStop = False
        Me.btnTextrechnungen.Text = "Textrechnungen"
        Me.btnTextrechnungen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTextrechnungen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnTextrechnungen, "Textrechnungen üben")
        Me.btnTextrechnungen.UseVisualStyleBackColor = False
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
        Me.btnRechnungsarten.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.btnRechnungsarten.ForeColor = System.Drawing.Color.White
        Me.btnRechnungsarten.Image = My.Resources.Resources.menue_pfeil
        Me.btnRechnungsarten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRechnungsarten.Location = New System.Drawing.Point(12, 12)
        Me.btnRechnungsarten.Name = "btnRechnungsarten"
        Me.btnRechnungsarten.Size = New System.Drawing.Size(239, 44)
        Me.btnRechnungsarten.TabIndex = 82
        Me.btnRechnungsarten.TabStop = False
        Me.btnRechnungsarten.Text = "Rechnungsarten"
        Me.btnRechnungsarten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRechnungsarten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRechnungsarten, "Rechnungsarten üben")
        Me.btnRechnungsarten.UseVisualStyleBackColor = False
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
        Me.btnstart.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.btnstart.ForeColor = System.Drawing.Color.White
        Me.btnstart.Image = My.Resources.Resources.ok_haekchen
        Me.btnstart.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnstart.Location = New System.Drawing.Point(533, 368)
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
        Me.btnclose.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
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
        Me.btnAB.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.btnAB.ForeColor = System.Drawing.Color.White
        Me.btnAB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAB.Location = New System.Drawing.Point(278, 373)
        Me.btnAB.Name = "btnAB"
        Me.btnAB.Size = New System.Drawing.Size(240, 37)
        Me.btnAB.TabIndex = 79
        Me.btnAB.Text = "Arbeitsblatt erstellen"
        Me.btnAB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAB, "Arbeitsblatt für Rechentafel erstellen")
        Me.btnAB.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.Image = My.Resources.Resources.menue_current
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(12, 62)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(173, 44)
        Me.Button3.TabIndex = 84
        Me.Button3.TabStop = False
        Me.Button3.Text = "Rechentafel"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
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
        'checkaddition
        '
        Me.checkaddition.AutoSize = True
        Me.checkaddition.BackColor = System.Drawing.Color.Transparent
        Me.checkaddition.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.checkaddition.ForeColor = System.Drawing.Color.White
        Me.checkaddition.Location = New System.Drawing.Point(288, 202)
        Me.checkaddition.Name = "checkaddition"
        Me.checkaddition.Size = New System.Drawing.Size(157, 28)
        Me.checkaddition.TabIndex = 66
        Me.checkaddition.Text = "Addition ( + )"
        Me.checkaddition.UseVisualStyleBackColor = False
        '
        'comboDivision
        '
        Me.comboDivision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboDivision.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboDivision.FormattingEnabled = True
        Me.comboDivision.Items.AddRange(New Object() {"2x2", "3x3", "4x4", "5x5"})
        Me.comboDivision.Location = New System.Drawing.Point(556, 322)
        Me.comboDivision.Name = "comboDivision"
        Me.comboDivision.Size = New System.Drawing.Size(121, 27)
        Me.comboDivision.TabIndex = 80
        Me.comboDivision.TabStop = False
        Me.comboDivision.Visible = False
        '
        'checksubtraktion
        '
        Me.checksubtraktion.AutoSize = True
        Me.checksubtraktion.BackColor = System.Drawing.Color.Transparent
        Me.checksubtraktion.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.checksubtraktion.ForeColor = System.Drawing.Color.White
        Me.checksubtraktion.Location = New System.Drawing.Point(288, 242)
        Me.checksubtraktion.Name = "checksubtraktion"
        Me.checksubtraktion.Size = New System.Drawing.Size(185, 28)
        Me.checksubtraktion.TabIndex = 67
        Me.checksubtraktion.Text = "Subtraktion ( - )"
        Me.checksubtraktion.UseVisualStyleBackColor = False
        '
        'checkzahlengott
        '
        Me.checkzahlengott.AutoSize = True
        Me.checkzahlengott.BackColor = System.Drawing.Color.Transparent
        Me.checkzahlengott.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Italic)
        Me.checkzahlengott.ForeColor = System.Drawing.Color.White
        Me.checkzahlengott.Location = New System.Drawing.Point(288, 467)
        Me.checkzahlengott.Name = "checkzahlengott"
        Me.checkzahlengott.Size = New System.Drawing.Size(303, 27)
        Me.checkzahlengott.TabIndex = 75
        Me.checkzahlengott.Text = "Punktevergabe für Zahlengötter"
        Me.checkzahlengott.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.checkzahlengott.UseVisualStyleBackColor = False
        '
        'checkmultiplikation
        '
        Me.checkmultiplikation.AutoSize = True
        Me.checkmultiplikation.BackColor = System.Drawing.Color.Transparent
        Me.checkmultiplikation.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.checkmultiplikation.ForeColor = System.Drawing.Color.White
        Me.checkmultiplikation.Location = New System.Drawing.Point(288, 282)
        Me.checkmultiplikation.Name = "checkmultiplikation"
        Me.checkmultiplikation.Size = New System.Drawing.Size(205, 28)
        Me.checkmultiplikation.TabIndex = 68
        Me.checkmultiplikation.Text = "Multiplikation ( x )"
        Me.checkmultiplikation.UseVisualStyleBackColor = False
        '
        'checkrichtigesergebnis
        '
        Me.checkrichtigesergebnis.AutoSize = True
        Me.checkrichtigesergebnis.BackColor = System.Drawing.Color.Transparent
        Me.checkrichtigesergebnis.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Italic)
        Me.checkrichtigesergebnis.ForeColor = System.Drawing.Color.White
        Me.checkrichtigesergebnis.Location = New System.Drawing.Point(288, 427)
        Me.checkrichtigesergebnis.Name = "checkrichtigesergebnis"
        Me.checkrichtigesergebnis.Size = New System.Drawing.Size(373, 27)
        Me.checkrichtigesergebnis.TabIndex = 74
        Me.checkrichtigesergebnis.Text = "Richtiges Ergebnis bei Fehler anzeigen"
        Me.checkrichtigesergebnis.UseVisualStyleBackColor = False
        '
        'checkdivision
        '
        Me.checkdivision.AutoSize = True
        Me.checkdivision.BackColor = System.Drawing.Color.Transparent
        Me.checkdivision.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.checkdivision.ForeColor = System.Drawing.Color.White
        Me.checkdivision.Location = New System.Drawing.Point(289, 322)
        Me.checkdivision.Name = "checkdivision"
        Me.checkdivision.Size = New System.Drawing.Size(148, 28)
        Me.checkdivision.TabIndex = 69
        Me.checkdivision.Text = "Division ( / )"
        Me.checkdivision.UseVisualStyleBackColor = False
        Me.checkdivision.Visible = False
        '
        'comboMultiplikation
        '
        Me.comboMultiplikation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboMultiplikation.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMultiplikation.FormattingEnabled = True
        Me.comboMultiplikation.Items.AddRange(New Object() {"2x2", "3x3", "4x4", "5x5"})
        Me.comboMultiplikation.Location = New System.Drawing.Point(556, 282)
        Me.comboMultiplikation.Name = "comboMultiplikation"
        Me.comboMultiplikation.Size = New System.Drawing.Size(121, 27)
        Me.comboMultiplikation.TabIndex = 73
        Me.comboMultiplikation.TabStop = False
        '
        'comboAddition
        '
        Me.comboAddition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAddition.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAddition.FormattingEnabled = True
        Me.comboAddition.Items.AddRange(New Object() {"2x2", "3x3", "4x4", "5x5"})
        Me.comboAddition.Location = New System.Drawing.Point(556, 202)
        Me.comboAddition.Name = "comboAddition"
        Me.comboAddition.Size = New System.Drawing.Size(121, 27)
        Me.comboAddition.TabIndex = 77
        Me.comboAddition.TabStop = False
        '
        'comboanzahlrechnungen
        '
        Me.comboanzahlrechnungen.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.comboanzahlrechnungen.Enabled = False
        Me.comboanzahlrechnungen.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.comboanzahlrechnungen.FormattingEnabled = True
        Me.comboanzahlrechnungen.Items.AddRange(New Object() {"10", "20", "30", "40", "50"})
        Me.comboanzahlrechnungen.Location = New System.Drawing.Point(556, 130)
        Me.comboanzahlrechnungen.Name = "comboanzahlrechnungen"
        Me.comboanzahlrechnungen.Size = New System.Drawing.Size(121, 31)
        Me.comboanzahlrechnungen.TabIndex = 70
        '
        'comboSubtraktion
        '
        Me.comboSubtraktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSubtraktion.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboSubtraktion.FormattingEnabled = True
        Me.comboSubtraktion.Items.AddRange(New Object() {"2x2", "3x3", "4x4", "5x5"})
        Me.comboSubtraktion.Location = New System.Drawing.Point(556, 242)
        Me.comboSubtraktion.Name = "comboSubtraktion"
        Me.comboSubtraktion.Size = New System.Drawing.Size(121, 27)
        Me.comboSubtraktion.TabIndex = 78
        Me.comboSubtraktion.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Enabled = False
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(284, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(221, 24)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Anzahl Rechnungen:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(284, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 24)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Zahlenbereich:"
        '
        'combozahlenbereich
        '
        Me.combozahlenbereich.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.combozahlenbereich.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.combozahlenbereich.FormattingEnabled = True
        Me.combozahlenbereich.Items.AddRange(New Object() {"10", "20", "50", "100", "500", "1000", "10000", "100000"})
        Me.combozahlenbereich.Location = New System.Drawing.Point(556, 86)
        Me.combozahlenbereich.Name = "combozahlenbereich"
        Me.combozahlenbereich.Size = New System.Drawing.Size(121, 31)
        Me.combozahlenbereich.TabIndex = 65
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
        'FormRechentafel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(711, 546)
        Me.Controls.Add(Me.btnTextrechnungen)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btnRechnungsarten)
        Me.Controls.Add(Me.checkaddition)
        Me.Controls.Add(Me.btnAB)
        Me.Controls.Add(Me.comboDivision)
        Me.Controls.Add(Me.checksubtraktion)
        Me.Controls.Add(Me.checkzahlengott)
        Me.Controls.Add(Me.checkmultiplikation)
        Me.Controls.Add(Me.checkrichtigesergebnis)
        Me.Controls.Add(Me.checkdivision)
        Me.Controls.Add(Me.comboMultiplikation)
        Me.Controls.Add(Me.comboAddition)
        Me.Controls.Add(Me.btnstart)
        Me.Controls.Add(Me.comboanzahlrechnungen)
        Me.Controls.Add(Me.comboSubtraktion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.combozahlenbereich)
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
        Me.Name = "FormRechentafel"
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
    Friend WithEvents checkaddition As System.Windows.Forms.CheckBox
    Friend WithEvents btnAB As System.Windows.Forms.Button
    Friend WithEvents comboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents checksubtraktion As System.Windows.Forms.CheckBox
    Friend WithEvents checkzahlengott As System.Windows.Forms.CheckBox
    Friend WithEvents checkmultiplikation As System.Windows.Forms.CheckBox
    Friend WithEvents checkrichtigesergebnis As System.Windows.Forms.CheckBox
    Friend WithEvents checkdivision As System.Windows.Forms.CheckBox
    Friend WithEvents comboMultiplikation As System.Windows.Forms.ComboBox
    Friend WithEvents comboAddition As System.Windows.Forms.ComboBox
    Friend WithEvents btnstart As System.Windows.Forms.Button
    Friend WithEvents comboanzahlrechnungen As System.Windows.Forms.ComboBox
    Friend WithEvents comboSubtraktion As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents combozahlenbereich As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPCName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnRechnungsarten As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnTextrechnungen As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
