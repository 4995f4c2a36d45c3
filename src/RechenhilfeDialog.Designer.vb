<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechenhilfeDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechenhilfeDialog))
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtRechenweg = New System.Windows.Forms.TextBox
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.txt2 = New System.Windows.Forms.TextBox
        Me.txt3 = New System.Windows.Forms.TextBox
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.txt5 = New System.Windows.Forms.TextBox
        Me.txt6 = New System.Windows.Forms.TextBox
        Me.txt7 = New System.Windows.Forms.TextBox
        Me.txt8 = New System.Windows.Forms.TextBox
        Me.txt9 = New System.Windows.Forms.TextBox
        Me.txt10 = New System.Windows.Forms.TextBox
        Me.btnclose = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblEinerstelle = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Image = Global.MathTest.My.Resources.Resources.ok_haekchen
        Me.btnOK.Location = New System.Drawing.Point(413, 17)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 38)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnOK, "Ergebnis übernehmen")
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(4, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 31)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Ergebnis"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 31)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Rechenweg"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRechenweg
        '
        Me.txtRechenweg.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRechenweg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRechenweg.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRechenweg.Location = New System.Drawing.Point(144, 70)
        Me.txtRechenweg.Multiline = True
        Me.txtRechenweg.Name = "txtRechenweg"
        Me.txtRechenweg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRechenweg.Size = New System.Drawing.Size(554, 322)
        Me.txtRechenweg.TabIndex = 17
        Me.txtRechenweg.TabStop = False
        '
        'txt1
        '
        Me.txt1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt1.Location = New System.Drawing.Point(144, 21)
        Me.txt1.MaxLength = 1
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(20, 27)
        Me.txt1.TabIndex = 1
        Me.txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt2
        '
        Me.txt2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2.Location = New System.Drawing.Point(171, 21)
        Me.txt2.MaxLength = 1
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(20, 27)
        Me.txt2.TabIndex = 2
        Me.txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt3
        '
        Me.txt3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3.Location = New System.Drawing.Point(198, 21)
        Me.txt3.MaxLength = 1
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(20, 27)
        Me.txt3.TabIndex = 3
        Me.txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4
        '
        Me.txt4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4.Location = New System.Drawing.Point(225, 21)
        Me.txt4.MaxLength = 1
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(20, 27)
        Me.txt4.TabIndex = 4
        Me.txt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt5
        '
        Me.txt5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt5.Location = New System.Drawing.Point(252, 21)
        Me.txt5.MaxLength = 1
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(20, 27)
        Me.txt5.TabIndex = 5
        Me.txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt6
        '
        Me.txt6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt6.Location = New System.Drawing.Point(279, 21)
        Me.txt6.MaxLength = 1
        Me.txt6.Name = "txt6"
        Me.txt6.Size = New System.Drawing.Size(20, 27)
        Me.txt6.TabIndex = 6
        Me.txt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt7
        '
        Me.txt7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt7.Location = New System.Drawing.Point(306, 21)
        Me.txt7.MaxLength = 1
        Me.txt7.Name = "txt7"
        Me.txt7.Size = New System.Drawing.Size(20, 27)
        Me.txt7.TabIndex = 7
        Me.txt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt8
        '
        Me.txt8.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt8.Location = New System.Drawing.Point(333, 21)
        Me.txt8.MaxLength = 1
        Me.txt8.Name = "txt8"
        Me.txt8.Size = New System.Drawing.Size(20, 27)
        Me.txt8.TabIndex = 8
        Me.txt8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt9
        '
        Me.txt9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt9.Location = New System.Drawing.Point(360, 21)
        Me.txt9.MaxLength = 1
        Me.txt9.Name = "txt9"
        Me.txt9.Size = New System.Drawing.Size(20, 27)
        Me.txt9.TabIndex = 9
        Me.txt9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt10
        '
        Me.txt10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt10.Location = New System.Drawing.Point(387, 21)
        Me.txt10.MaxLength = 1
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(20, 27)
        Me.txt10.TabIndex = 10
        Me.txt10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnclose
        '
        Me.btnclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.Image = Global.MathTest.My.Resources.Resources.close_kreuz
        Me.btnclose.Location = New System.Drawing.Point(515, 398)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(183, 55)
        Me.btnclose.TabIndex = 39
        Me.btnclose.TabStop = False
        Me.btnclose.Text = "abbrechen"
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnclose, "Schließen - ohne Übergabe des Ergebnisses")
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'lblEinerstelle
        '
        Me.lblEinerstelle.BackColor = System.Drawing.Color.Transparent
        Me.lblEinerstelle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEinerstelle.ForeColor = System.Drawing.Color.White
        Me.lblEinerstelle.Location = New System.Drawing.Point(519, 21)
        Me.lblEinerstelle.Name = "lblEinerstelle"
        Me.lblEinerstelle.Size = New System.Drawing.Size(186, 31)
        Me.lblEinerstelle.TabIndex = 40
        Me.lblEinerstelle.Text = "Einerstelle ist rechts!"
        Me.lblEinerstelle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RechenhilfeDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(710, 465)
        Me.Controls.Add(Me.lblEinerstelle)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.txt10)
        Me.Controls.Add(Me.txt9)
        Me.Controls.Add(Me.txt8)
        Me.Controls.Add(Me.txt7)
        Me.Controls.Add(Me.txt6)
        Me.Controls.Add(Me.txt5)
        Me.Controls.Add(Me.txt4)
        Me.Controls.Add(Me.txt3)
        Me.Controls.Add(Me.txt2)
        Me.Controls.Add(Me.txtRechenweg)
        Me.Controls.Add(Me.txt1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RechenhilfeDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info!!"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRechenweg As System.Windows.Forms.TextBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents txt9 As System.Windows.Forms.TextBox
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblEinerstelle As System.Windows.Forms.Label
End Class
