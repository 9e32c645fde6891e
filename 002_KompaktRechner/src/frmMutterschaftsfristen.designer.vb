<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMutterschaftsfristen
    Inherits Standartformular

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
        Me.gbEinkommen = New System.Windows.Forms.GroupBox()
        Me.chkgebTermin = New System.Windows.Forms.CheckBox()
        Me.cbGeburtsart = New System.Windows.Forms.ComboBox()
        Me.lblGeburtsart = New System.Windows.Forms.Label()
        Me.dtpEntbindungstermin = New System.Windows.Forms.DateTimePicker()
        Me.dtpMutmaßlicherEntbindungstermin = New System.Windows.Forms.DateTimePicker()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.itxtGewinneinkünfte = New IntelliText.IntelliText()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.itxtSummeEinkünfte = New IntelliText.IntelliText()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblMutmaßlicherTermin = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtGesamtEnde = New System.Windows.Forms.TextBox()
        Me.txtGesamtBeginn = New System.Windows.Forms.TextBox()
        Me.txtGesamtDauer = New System.Windows.Forms.TextBox()
        Me.lblGesamt = New System.Windows.Forms.Label()
        Me.txtSchwangerschaftEnde = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristAbDauer = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristAbEnde = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristVorDauer = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristVorEnde = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristDauer = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristEnde = New System.Windows.Forms.TextBox()
        Me.txtBisBeginnSchutzfristDauer = New System.Windows.Forms.TextBox()
        Me.txtBisBeginnSchutzfristEnde = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristAbBeginn = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristVorBeginn = New System.Windows.Forms.TextBox()
        Me.txtSchutzfristBeginn = New System.Windows.Forms.TextBox()
        Me.txtBisBeginnSchutzfristBeginn = New System.Windows.Forms.TextBox()
        Me.txtSchwangerschaftBeginn = New System.Windows.Forms.TextBox()
        Me.lblSchutzfristBisEnde = New System.Windows.Forms.Label()
        Me.lblSchutzfristVorEntbindung = New System.Windows.Forms.Label()
        Me.lblSchutzfristGesamt = New System.Windows.Forms.Label()
        Me.lblSchwangerschaftVorBeginn = New System.Windows.Forms.Label()
        Me.txtSchwangerschaftDauer = New System.Windows.Forms.TextBox()
        Me.lblSchwangerschaftGesamt = New System.Windows.Forms.Label()
        Me.lblDauer = New System.Windows.Forms.Label()
        Me.lblEnde = New System.Windows.Forms.Label()
        Me.lblBeginn = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.IntelliText4 = New IntelliText.IntelliText()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.IntelliText5 = New IntelliText.IntelliText()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gbEinkommen.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbEinkommen
        '
        Me.gbEinkommen.Controls.Add(Me.chkgebTermin)
        Me.gbEinkommen.Controls.Add(Me.cbGeburtsart)
        Me.gbEinkommen.Controls.Add(Me.lblGeburtsart)
        Me.gbEinkommen.Controls.Add(Me.dtpEntbindungstermin)
        Me.gbEinkommen.Controls.Add(Me.dtpMutmaßlicherEntbindungstermin)
        Me.gbEinkommen.Controls.Add(Me.Panel6)
        Me.gbEinkommen.Controls.Add(Me.lblMutmaßlicherTermin)
        Me.gbEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEinkommen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbEinkommen.Location = New System.Drawing.Point(12, 52)
        Me.gbEinkommen.Name = "gbEinkommen"
        Me.gbEinkommen.Size = New System.Drawing.Size(498, 135)
        Me.gbEinkommen.TabIndex = 6
        Me.gbEinkommen.TabStop = False
        Me.gbEinkommen.Text = "Angaben"
        '
        'chkgebTermin
        '
        Me.chkgebTermin.AutoSize = True
        Me.chkgebTermin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkgebTermin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkgebTermin.Location = New System.Drawing.Point(9, 73)
        Me.chkgebTermin.Name = "chkgebTermin"
        Me.chkgebTermin.Size = New System.Drawing.Size(124, 17)
        Me.chkgebTermin.TabIndex = 2
        Me.chkgebTermin.Text = "Tag der Entbindung:"
        Me.chkgebTermin.UseVisualStyleBackColor = True
        '
        'cbGeburtsart
        '
        Me.cbGeburtsart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGeburtsart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGeburtsart.FormattingEnabled = True
        Me.cbGeburtsart.Items.AddRange(New Object() {"Normalgeburt", "Mehrlingsgeburt", "Frühgeburt", "Totgeburt"})
        Me.cbGeburtsart.Location = New System.Drawing.Point(255, 105)
        Me.cbGeburtsart.Name = "cbGeburtsart"
        Me.cbGeburtsart.Size = New System.Drawing.Size(121, 21)
        Me.cbGeburtsart.TabIndex = 4
        '
        'lblGeburtsart
        '
        Me.lblGeburtsart.AutoSize = True
        Me.lblGeburtsart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeburtsart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGeburtsart.Location = New System.Drawing.Point(29, 108)
        Me.lblGeburtsart.Name = "lblGeburtsart"
        Me.lblGeburtsart.Size = New System.Drawing.Size(81, 13)
        Me.lblGeburtsart.TabIndex = 43
        Me.lblGeburtsart.Text = "Art der Geburt:"
        Me.lblGeburtsart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpEntbindungstermin
        '
        Me.dtpEntbindungstermin.Enabled = False
        Me.dtpEntbindungstermin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEntbindungstermin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEntbindungstermin.Location = New System.Drawing.Point(255, 68)
        Me.dtpEntbindungstermin.Name = "dtpEntbindungstermin"
        Me.dtpEntbindungstermin.Size = New System.Drawing.Size(96, 21)
        Me.dtpEntbindungstermin.TabIndex = 3
        '
        'dtpMutmaßlicherEntbindungstermin
        '
        Me.dtpMutmaßlicherEntbindungstermin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMutmaßlicherEntbindungstermin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpMutmaßlicherEntbindungstermin.Location = New System.Drawing.Point(255, 31)
        Me.dtpMutmaßlicherEntbindungstermin.Name = "dtpMutmaßlicherEntbindungstermin"
        Me.dtpMutmaßlicherEntbindungstermin.Size = New System.Drawing.Size(96, 21)
        Me.dtpMutmaßlicherEntbindungstermin.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label47)
        Me.Panel6.Controls.Add(Me.itxtGewinneinkünfte)
        Me.Panel6.Controls.Add(Me.Label48)
        Me.Panel6.Controls.Add(Me.Label45)
        Me.Panel6.Controls.Add(Me.itxtSummeEinkünfte)
        Me.Panel6.Controls.Add(Me.Label46)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Location = New System.Drawing.Point(6, 496)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(302, 101)
        Me.Panel6.TabIndex = 33
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(265, 79)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(13, 13)
        Me.Label47.TabIndex = 36
        Me.Label47.Text = "€"
        '
        'itxtGewinneinkünfte
        '
        Me.itxtGewinneinkünfte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtGewinneinkünfte.Location = New System.Drawing.Point(176, 76)
        Me.itxtGewinneinkünfte.MaxLength = 12
        Me.itxtGewinneinkünfte.Name = "itxtGewinneinkünfte"
        Me.itxtGewinneinkünfte.Size = New System.Drawing.Size(83, 21)
        Me.itxtGewinneinkünfte.TabIndex = 1
        Me.itxtGewinneinkünfte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(26, 79)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(125, 13)
        Me.Label48.TabIndex = 35
        Me.Label48.Text = "Davon Gewinneinkünfte:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(265, 51)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(13, 13)
        Me.Label45.TabIndex = 33
        Me.Label45.Text = "€"
        '
        'itxtSummeEinkünfte
        '
        Me.itxtSummeEinkünfte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtSummeEinkünfte.Location = New System.Drawing.Point(176, 48)
        Me.itxtSummeEinkünfte.MaxLength = 12
        Me.itxtSummeEinkünfte.Name = "itxtSummeEinkünfte"
        Me.itxtSummeEinkünfte.Size = New System.Drawing.Size(83, 21)
        Me.itxtSummeEinkünfte.TabIndex = 0
        Me.itxtSummeEinkünfte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(26, 51)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(112, 13)
        Me.Label46.TabIndex = 32
        Me.Label46.Text = "Summe der Einkünfte:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(26, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(195, 26)
        Me.Label42.TabIndex = 30
        Me.Label42.Text = "Entlastungsbetrag für Gewinneinkünfte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "§ 32c EStG (2007)"
        '
        'lblMutmaßlicherTermin
        '
        Me.lblMutmaßlicherTermin.AutoSize = True
        Me.lblMutmaßlicherTermin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMutmaßlicherTermin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMutmaßlicherTermin.Location = New System.Drawing.Point(29, 26)
        Me.lblMutmaßlicherTermin.Name = "lblMutmaßlicherTermin"
        Me.lblMutmaßlicherTermin.Size = New System.Drawing.Size(162, 26)
        Me.lblMutmaßlicherTermin.TabIndex = 3
        Me.lblMutmaßlicherTermin.Text = "Mutmaßlicher Entbindungstermin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "laut ärztlicher Bescheinigung:"
        Me.lblMutmaßlicherTermin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtGesamtEnde)
        Me.GroupBox1.Controls.Add(Me.txtGesamtBeginn)
        Me.GroupBox1.Controls.Add(Me.txtGesamtDauer)
        Me.GroupBox1.Controls.Add(Me.lblGesamt)
        Me.GroupBox1.Controls.Add(Me.txtSchwangerschaftEnde)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristAbDauer)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristAbEnde)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristVorDauer)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristVorEnde)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristDauer)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristEnde)
        Me.GroupBox1.Controls.Add(Me.txtBisBeginnSchutzfristDauer)
        Me.GroupBox1.Controls.Add(Me.txtBisBeginnSchutzfristEnde)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristAbBeginn)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristVorBeginn)
        Me.GroupBox1.Controls.Add(Me.txtSchutzfristBeginn)
        Me.GroupBox1.Controls.Add(Me.txtBisBeginnSchutzfristBeginn)
        Me.GroupBox1.Controls.Add(Me.txtSchwangerschaftBeginn)
        Me.GroupBox1.Controls.Add(Me.lblSchutzfristBisEnde)
        Me.GroupBox1.Controls.Add(Me.lblSchutzfristVorEntbindung)
        Me.GroupBox1.Controls.Add(Me.lblSchutzfristGesamt)
        Me.GroupBox1.Controls.Add(Me.lblSchwangerschaftVorBeginn)
        Me.GroupBox1.Controls.Add(Me.txtSchwangerschaftDauer)
        Me.GroupBox1.Controls.Add(Me.lblSchwangerschaftGesamt)
        Me.GroupBox1.Controls.Add(Me.lblDauer)
        Me.GroupBox1.Controls.Add(Me.lblEnde)
        Me.GroupBox1.Controls.Add(Me.lblBeginn)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 193)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(498, 311)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ergebnis"
        '
        'txtGesamtEnde
        '
        Me.txtGesamtEnde.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtEnde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtEnde.Location = New System.Drawing.Point(294, 277)
        Me.txtGesamtEnde.Name = "txtGesamtEnde"
        Me.txtGesamtEnde.ReadOnly = True
        Me.txtGesamtEnde.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamtEnde.TabIndex = 148
        Me.txtGesamtEnde.TabStop = False
        Me.txtGesamtEnde.Text = "2323424"
        Me.txtGesamtEnde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGesamtBeginn
        '
        Me.txtGesamtBeginn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtBeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtBeginn.Location = New System.Drawing.Point(200, 277)
        Me.txtGesamtBeginn.Name = "txtGesamtBeginn"
        Me.txtGesamtBeginn.ReadOnly = True
        Me.txtGesamtBeginn.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamtBeginn.TabIndex = 147
        Me.txtGesamtBeginn.TabStop = False
        Me.txtGesamtBeginn.Text = "2323424"
        Me.txtGesamtBeginn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGesamtDauer
        '
        Me.txtGesamtDauer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtDauer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtDauer.Location = New System.Drawing.Point(421, 277)
        Me.txtGesamtDauer.Name = "txtGesamtDauer"
        Me.txtGesamtDauer.ReadOnly = True
        Me.txtGesamtDauer.Size = New System.Drawing.Size(50, 14)
        Me.txtGesamtDauer.TabIndex = 146
        Me.txtGesamtDauer.TabStop = False
        Me.txtGesamtDauer.Text = "300"
        Me.txtGesamtDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGesamt
        '
        Me.lblGesamt.AutoSize = True
        Me.lblGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGesamt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGesamt.Location = New System.Drawing.Point(14, 265)
        Me.lblGesamt.Name = "lblGesamt"
        Me.lblGesamt.Size = New System.Drawing.Size(165, 26)
        Me.lblGesamt.TabIndex = 145
        Me.lblGesamt.Text = "Schwangerschaft und Schutzfrist" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "insgesamt:"
        Me.lblGesamt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSchwangerschaftEnde
        '
        Me.txtSchwangerschaftEnde.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchwangerschaftEnde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchwangerschaftEnde.Location = New System.Drawing.Point(294, 175)
        Me.txtSchwangerschaftEnde.Name = "txtSchwangerschaftEnde"
        Me.txtSchwangerschaftEnde.ReadOnly = True
        Me.txtSchwangerschaftEnde.Size = New System.Drawing.Size(88, 14)
        Me.txtSchwangerschaftEnde.TabIndex = 144
        Me.txtSchwangerschaftEnde.TabStop = False
        Me.txtSchwangerschaftEnde.Text = "2323424"
        Me.txtSchwangerschaftEnde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristAbDauer
        '
        Me.txtSchutzfristAbDauer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristAbDauer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristAbDauer.Location = New System.Drawing.Point(421, 135)
        Me.txtSchutzfristAbDauer.Name = "txtSchutzfristAbDauer"
        Me.txtSchutzfristAbDauer.ReadOnly = True
        Me.txtSchutzfristAbDauer.Size = New System.Drawing.Size(50, 14)
        Me.txtSchutzfristAbDauer.TabIndex = 142
        Me.txtSchutzfristAbDauer.TabStop = False
        Me.txtSchutzfristAbDauer.Text = "300"
        Me.txtSchutzfristAbDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristAbEnde
        '
        Me.txtSchutzfristAbEnde.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristAbEnde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristAbEnde.Location = New System.Drawing.Point(294, 135)
        Me.txtSchutzfristAbEnde.Name = "txtSchutzfristAbEnde"
        Me.txtSchutzfristAbEnde.ReadOnly = True
        Me.txtSchutzfristAbEnde.Size = New System.Drawing.Size(88, 14)
        Me.txtSchutzfristAbEnde.TabIndex = 141
        Me.txtSchutzfristAbEnde.TabStop = False
        Me.txtSchutzfristAbEnde.Text = "2323424"
        Me.txtSchutzfristAbEnde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristVorDauer
        '
        Me.txtSchutzfristVorDauer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristVorDauer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristVorDauer.Location = New System.Drawing.Point(421, 95)
        Me.txtSchutzfristVorDauer.Name = "txtSchutzfristVorDauer"
        Me.txtSchutzfristVorDauer.ReadOnly = True
        Me.txtSchutzfristVorDauer.Size = New System.Drawing.Size(50, 14)
        Me.txtSchutzfristVorDauer.TabIndex = 140
        Me.txtSchutzfristVorDauer.TabStop = False
        Me.txtSchutzfristVorDauer.Text = "300"
        Me.txtSchutzfristVorDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristVorEnde
        '
        Me.txtSchutzfristVorEnde.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristVorEnde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristVorEnde.Location = New System.Drawing.Point(294, 95)
        Me.txtSchutzfristVorEnde.Name = "txtSchutzfristVorEnde"
        Me.txtSchutzfristVorEnde.ReadOnly = True
        Me.txtSchutzfristVorEnde.Size = New System.Drawing.Size(88, 14)
        Me.txtSchutzfristVorEnde.TabIndex = 139
        Me.txtSchutzfristVorEnde.TabStop = False
        Me.txtSchutzfristVorEnde.Text = "2323424"
        Me.txtSchutzfristVorEnde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristDauer
        '
        Me.txtSchutzfristDauer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristDauer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristDauer.Location = New System.Drawing.Point(421, 55)
        Me.txtSchutzfristDauer.Name = "txtSchutzfristDauer"
        Me.txtSchutzfristDauer.ReadOnly = True
        Me.txtSchutzfristDauer.Size = New System.Drawing.Size(50, 14)
        Me.txtSchutzfristDauer.TabIndex = 138
        Me.txtSchutzfristDauer.TabStop = False
        Me.txtSchutzfristDauer.Text = "300"
        Me.txtSchutzfristDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristEnde
        '
        Me.txtSchutzfristEnde.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristEnde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristEnde.Location = New System.Drawing.Point(294, 55)
        Me.txtSchutzfristEnde.Name = "txtSchutzfristEnde"
        Me.txtSchutzfristEnde.ReadOnly = True
        Me.txtSchutzfristEnde.Size = New System.Drawing.Size(88, 14)
        Me.txtSchutzfristEnde.TabIndex = 137
        Me.txtSchutzfristEnde.TabStop = False
        Me.txtSchutzfristEnde.Text = "2323424"
        Me.txtSchutzfristEnde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBisBeginnSchutzfristDauer
        '
        Me.txtBisBeginnSchutzfristDauer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBisBeginnSchutzfristDauer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBisBeginnSchutzfristDauer.Location = New System.Drawing.Point(421, 227)
        Me.txtBisBeginnSchutzfristDauer.Name = "txtBisBeginnSchutzfristDauer"
        Me.txtBisBeginnSchutzfristDauer.ReadOnly = True
        Me.txtBisBeginnSchutzfristDauer.Size = New System.Drawing.Size(50, 14)
        Me.txtBisBeginnSchutzfristDauer.TabIndex = 136
        Me.txtBisBeginnSchutzfristDauer.TabStop = False
        Me.txtBisBeginnSchutzfristDauer.Text = "300"
        Me.txtBisBeginnSchutzfristDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBisBeginnSchutzfristEnde
        '
        Me.txtBisBeginnSchutzfristEnde.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBisBeginnSchutzfristEnde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBisBeginnSchutzfristEnde.Location = New System.Drawing.Point(294, 227)
        Me.txtBisBeginnSchutzfristEnde.Name = "txtBisBeginnSchutzfristEnde"
        Me.txtBisBeginnSchutzfristEnde.ReadOnly = True
        Me.txtBisBeginnSchutzfristEnde.Size = New System.Drawing.Size(88, 14)
        Me.txtBisBeginnSchutzfristEnde.TabIndex = 135
        Me.txtBisBeginnSchutzfristEnde.TabStop = False
        Me.txtBisBeginnSchutzfristEnde.Text = "2323424"
        Me.txtBisBeginnSchutzfristEnde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristAbBeginn
        '
        Me.txtSchutzfristAbBeginn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristAbBeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristAbBeginn.Location = New System.Drawing.Point(200, 135)
        Me.txtSchutzfristAbBeginn.Name = "txtSchutzfristAbBeginn"
        Me.txtSchutzfristAbBeginn.ReadOnly = True
        Me.txtSchutzfristAbBeginn.Size = New System.Drawing.Size(88, 14)
        Me.txtSchutzfristAbBeginn.TabIndex = 134
        Me.txtSchutzfristAbBeginn.TabStop = False
        Me.txtSchutzfristAbBeginn.Text = "2323424"
        Me.txtSchutzfristAbBeginn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristVorBeginn
        '
        Me.txtSchutzfristVorBeginn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristVorBeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristVorBeginn.Location = New System.Drawing.Point(200, 95)
        Me.txtSchutzfristVorBeginn.Name = "txtSchutzfristVorBeginn"
        Me.txtSchutzfristVorBeginn.ReadOnly = True
        Me.txtSchutzfristVorBeginn.Size = New System.Drawing.Size(88, 14)
        Me.txtSchutzfristVorBeginn.TabIndex = 133
        Me.txtSchutzfristVorBeginn.TabStop = False
        Me.txtSchutzfristVorBeginn.Text = "2323424"
        Me.txtSchutzfristVorBeginn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchutzfristBeginn
        '
        Me.txtSchutzfristBeginn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchutzfristBeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchutzfristBeginn.Location = New System.Drawing.Point(200, 55)
        Me.txtSchutzfristBeginn.Name = "txtSchutzfristBeginn"
        Me.txtSchutzfristBeginn.ReadOnly = True
        Me.txtSchutzfristBeginn.Size = New System.Drawing.Size(88, 14)
        Me.txtSchutzfristBeginn.TabIndex = 132
        Me.txtSchutzfristBeginn.TabStop = False
        Me.txtSchutzfristBeginn.Text = "2323424"
        Me.txtSchutzfristBeginn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBisBeginnSchutzfristBeginn
        '
        Me.txtBisBeginnSchutzfristBeginn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBisBeginnSchutzfristBeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBisBeginnSchutzfristBeginn.Location = New System.Drawing.Point(200, 227)
        Me.txtBisBeginnSchutzfristBeginn.Name = "txtBisBeginnSchutzfristBeginn"
        Me.txtBisBeginnSchutzfristBeginn.ReadOnly = True
        Me.txtBisBeginnSchutzfristBeginn.Size = New System.Drawing.Size(88, 14)
        Me.txtBisBeginnSchutzfristBeginn.TabIndex = 131
        Me.txtBisBeginnSchutzfristBeginn.TabStop = False
        Me.txtBisBeginnSchutzfristBeginn.Text = "2323424"
        Me.txtBisBeginnSchutzfristBeginn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSchwangerschaftBeginn
        '
        Me.txtSchwangerschaftBeginn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchwangerschaftBeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchwangerschaftBeginn.Location = New System.Drawing.Point(200, 175)
        Me.txtSchwangerschaftBeginn.Name = "txtSchwangerschaftBeginn"
        Me.txtSchwangerschaftBeginn.ReadOnly = True
        Me.txtSchwangerschaftBeginn.Size = New System.Drawing.Size(88, 14)
        Me.txtSchwangerschaftBeginn.TabIndex = 130
        Me.txtSchwangerschaftBeginn.TabStop = False
        Me.txtSchwangerschaftBeginn.Text = "2323424"
        Me.txtSchwangerschaftBeginn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSchutzfristBisEnde
        '
        Me.lblSchutzfristBisEnde.AutoSize = True
        Me.lblSchutzfristBisEnde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchutzfristBisEnde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSchutzfristBisEnde.Location = New System.Drawing.Point(14, 135)
        Me.lblSchutzfristBisEnde.Name = "lblSchutzfristBisEnde"
        Me.lblSchutzfristBisEnde.Size = New System.Drawing.Size(168, 13)
        Me.lblSchutzfristBisEnde.TabIndex = 129
        Me.lblSchutzfristBisEnde.Text = "Schutzfrist nach Niederkunftstag:"
        Me.lblSchutzfristBisEnde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSchutzfristVorEntbindung
        '
        Me.lblSchutzfristVorEntbindung.AutoSize = True
        Me.lblSchutzfristVorEntbindung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchutzfristVorEntbindung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSchutzfristVorEntbindung.Location = New System.Drawing.Point(14, 95)
        Me.lblSchutzfristVorEntbindung.Name = "lblSchutzfristVorEntbindung"
        Me.lblSchutzfristVorEntbindung.Size = New System.Drawing.Size(161, 13)
        Me.lblSchutzfristVorEntbindung.TabIndex = 110
        Me.lblSchutzfristVorEntbindung.Text = "Schutzfrist vor Niederkunftstag:"
        Me.lblSchutzfristVorEntbindung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSchutzfristGesamt
        '
        Me.lblSchutzfristGesamt.AutoSize = True
        Me.lblSchutzfristGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchutzfristGesamt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSchutzfristGesamt.Location = New System.Drawing.Point(14, 55)
        Me.lblSchutzfristGesamt.Name = "lblSchutzfristGesamt"
        Me.lblSchutzfristGesamt.Size = New System.Drawing.Size(113, 13)
        Me.lblSchutzfristGesamt.TabIndex = 109
        Me.lblSchutzfristGesamt.Text = "Schutzfrist insgesamt:"
        Me.lblSchutzfristGesamt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSchwangerschaftVorBeginn
        '
        Me.lblSchwangerschaftVorBeginn.AutoSize = True
        Me.lblSchwangerschaftVorBeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchwangerschaftVorBeginn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSchwangerschaftVorBeginn.Location = New System.Drawing.Point(14, 215)
        Me.lblSchwangerschaftVorBeginn.Name = "lblSchwangerschaftVorBeginn"
        Me.lblSchwangerschaftVorBeginn.Size = New System.Drawing.Size(166, 26)
        Me.lblSchwangerschaftVorBeginn.TabIndex = 108
        Me.lblSchwangerschaftVorBeginn.Text = "Schwangerschaftszeit vor Beginn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der Schutzfrist:"
        Me.lblSchwangerschaftVorBeginn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSchwangerschaftDauer
        '
        Me.txtSchwangerschaftDauer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSchwangerschaftDauer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchwangerschaftDauer.Location = New System.Drawing.Point(421, 175)
        Me.txtSchwangerschaftDauer.Name = "txtSchwangerschaftDauer"
        Me.txtSchwangerschaftDauer.ReadOnly = True
        Me.txtSchwangerschaftDauer.Size = New System.Drawing.Size(50, 14)
        Me.txtSchwangerschaftDauer.TabIndex = 106
        Me.txtSchwangerschaftDauer.TabStop = False
        Me.txtSchwangerschaftDauer.Text = "300"
        Me.txtSchwangerschaftDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSchwangerschaftGesamt
        '
        Me.lblSchwangerschaftGesamt.AutoSize = True
        Me.lblSchwangerschaftGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchwangerschaftGesamt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSchwangerschaftGesamt.Location = New System.Drawing.Point(14, 175)
        Me.lblSchwangerschaftGesamt.Name = "lblSchwangerschaftGesamt"
        Me.lblSchwangerschaftGesamt.Size = New System.Drawing.Size(145, 13)
        Me.lblSchwangerschaftGesamt.TabIndex = 38
        Me.lblSchwangerschaftGesamt.Text = "Schwangerschaft insgesamt:"
        Me.lblSchwangerschaftGesamt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDauer
        '
        Me.lblDauer.AutoSize = True
        Me.lblDauer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDauer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDauer.Location = New System.Drawing.Point(435, 25)
        Me.lblDauer.Name = "lblDauer"
        Me.lblDauer.Size = New System.Drawing.Size(36, 13)
        Me.lblDauer.TabIndex = 36
        Me.lblDauer.Text = "Dauer"
        Me.lblDauer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEnde
        '
        Me.lblEnde.AutoSize = True
        Me.lblEnde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnde.Location = New System.Drawing.Point(351, 25)
        Me.lblEnde.Name = "lblEnde"
        Me.lblEnde.Size = New System.Drawing.Size(31, 13)
        Me.lblEnde.TabIndex = 35
        Me.lblEnde.Text = "Ende"
        Me.lblEnde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBeginn
        '
        Me.lblBeginn.AutoSize = True
        Me.lblBeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeginn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeginn.Location = New System.Drawing.Point(249, 25)
        Me.lblBeginn.Name = "lblBeginn"
        Me.lblBeginn.Size = New System.Drawing.Size(39, 13)
        Me.lblBeginn.TabIndex = 34
        Me.lblBeginn.Text = "Beginn"
        Me.lblBeginn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.IntelliText4)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.IntelliText5)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(6, 496)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(302, 101)
        Me.Panel4.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(265, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "€"
        '
        'IntelliText4
        '
        Me.IntelliText4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntelliText4.Location = New System.Drawing.Point(176, 76)
        Me.IntelliText4.MaxLength = 12
        Me.IntelliText4.Name = "IntelliText4"
        Me.IntelliText4.Size = New System.Drawing.Size(83, 21)
        Me.IntelliText4.TabIndex = 1
        Me.IntelliText4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(26, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 13)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "Davon Gewinneinkünfte:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(265, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "€"
        '
        'IntelliText5
        '
        Me.IntelliText5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntelliText5.Location = New System.Drawing.Point(176, 48)
        Me.IntelliText5.MaxLength = 12
        Me.IntelliText5.Name = "IntelliText5"
        Me.IntelliText5.Size = New System.Drawing.Size(83, 21)
        Me.IntelliText5.TabIndex = 0
        Me.IntelliText5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(26, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Summe der Einkünfte:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(26, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(195, 26)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Entlastungsbetrag für Gewinneinkünfte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "§ 32c EStG (2007)"
        '
        'frmMutterschaftsfristen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 536)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbEinkommen)
        Me.Name = "frmMutterschaftsfristen"
        Me.Text = "Mutterschaftsfristen"
        Me.Controls.SetChildIndex(Me.gbEinkommen, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.gbEinkommen.ResumeLayout(False)
        Me.gbEinkommen.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbEinkommen As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents itxtGewinneinkünfte As IntelliText.IntelliText
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents itxtSummeEinkünfte As IntelliText.IntelliText
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lblMutmaßlicherTermin As System.Windows.Forms.Label
    Friend WithEvents cbGeburtsart As System.Windows.Forms.ComboBox
    Friend WithEvents lblGeburtsart As System.Windows.Forms.Label
    Friend WithEvents dtpEntbindungstermin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpMutmaßlicherEntbindungstermin As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSchutzfristVorEntbindung As System.Windows.Forms.Label
    Friend WithEvents lblSchutzfristGesamt As System.Windows.Forms.Label
    Friend WithEvents lblSchwangerschaftVorBeginn As System.Windows.Forms.Label
    Friend WithEvents txtSchwangerschaftDauer As System.Windows.Forms.TextBox
    Friend WithEvents lblSchwangerschaftGesamt As System.Windows.Forms.Label
    Friend WithEvents lblDauer As System.Windows.Forms.Label
    Friend WithEvents lblEnde As System.Windows.Forms.Label
    Friend WithEvents lblBeginn As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents IntelliText4 As IntelliText.IntelliText
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents IntelliText5 As IntelliText.IntelliText
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblSchutzfristBisEnde As System.Windows.Forms.Label
    Friend WithEvents txtSchwangerschaftBeginn As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristAbDauer As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristAbEnde As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristVorDauer As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristVorEnde As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristDauer As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristEnde As System.Windows.Forms.TextBox
    Friend WithEvents txtBisBeginnSchutzfristDauer As System.Windows.Forms.TextBox
    Friend WithEvents txtBisBeginnSchutzfristEnde As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristAbBeginn As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristVorBeginn As System.Windows.Forms.TextBox
    Friend WithEvents txtSchutzfristBeginn As System.Windows.Forms.TextBox
    Friend WithEvents txtBisBeginnSchutzfristBeginn As System.Windows.Forms.TextBox
    Friend WithEvents chkgebTermin As System.Windows.Forms.CheckBox
    Friend WithEvents txtSchwangerschaftEnde As System.Windows.Forms.TextBox
    Friend WithEvents txtGesamtDauer As System.Windows.Forms.TextBox
    Friend WithEvents lblGesamt As System.Windows.Forms.Label
    Friend WithEvents txtGesamtEnde As System.Windows.Forms.TextBox
    Friend WithEvents txtGesamtBeginn As System.Windows.Forms.TextBox

End Class
