Partial Class frmLohnsteuer
    Inherits KompaktRechner.Standartformular

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLohnsteuer))
    Me.gbEinkommen = New System.Windows.Forms.GroupBox()
    Me.itxtKVZ = New IntelliText.IntelliText()
    Me.lblKVZProzent = New System.Windows.Forms.Label()
    Me.lblKVZ = New System.Windows.Forms.Label()
    Me.chkDezember = New System.Windows.Forms.CheckBox()
    Me.chkVorsorge = New System.Windows.Forms.CheckBox()
    Me.lblTarif = New System.Windows.Forms.Label()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.rbBesondere = New System.Windows.Forms.RadioButton()
    Me.rbAllgemeine = New System.Windows.Forms.RadioButton()
    Me.chkPvZuschlag = New System.Windows.Forms.CheckBox()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.rbKiSt9 = New System.Windows.Forms.RadioButton()
    Me.rbKiSt8 = New System.Windows.Forms.RadioButton()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.cbKrankenversicherung = New System.Windows.Forms.ComboBox()
    Me.itxtKV = New IntelliText.IntelliText()
    Me.lblEuroKV = New System.Windows.Forms.Label()
    Me.cbBundesländer = New System.Windows.Forms.ComboBox()
    Me.Panel12 = New System.Windows.Forms.Panel()
    Me.rbRVPrivat = New System.Windows.Forms.RadioButton()
    Me.rbRVGesetzlich = New System.Windows.Forms.RadioButton()
    Me.lblBeiträgeKrankenversicherung = New System.Windows.Forms.Label()
    Me.lblKrankenversicherung = New System.Windows.Forms.Label()
    Me.lblBundesländer = New System.Windows.Forms.Label()
    Me.lblRentenversicherung = New System.Windows.Forms.Label()
    Me.itxtBrutto = New IntelliText.IntelliText()
    Me.lblWährung1 = New System.Windows.Forms.Label()
    Me.sbKinder = New System.Windows.Forms.NumericUpDown()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.cbZeitraum = New System.Windows.Forms.ComboBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.sbJahr = New System.Windows.Forms.NumericUpDown()
    Me.lblJahr = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.txtFaktor = New System.Windows.Forms.TextBox()
    Me.lbl0 = New System.Windows.Forms.Label()
    Me.lblFaktor = New System.Windows.Forms.Label()
    Me.lblWährung6 = New System.Windows.Forms.Label()
    Me.txtVorsorge = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.lblWährung5 = New System.Windows.Forms.Label()
    Me.lblWährung4 = New System.Windows.Forms.Label()
    Me.lblWährung3 = New System.Windows.Forms.Label()
    Me.lblWährung2 = New System.Windows.Forms.Label()
    Me.txtGrenz = New System.Windows.Forms.TextBox()
    Me.txtDurchschnitt = New System.Windows.Forms.TextBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.txtGesamt = New System.Windows.Forms.TextBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.txtKiSt = New System.Windows.Forms.TextBox()
    Me.txtSolZ = New System.Windows.Forms.TextBox()
    Me.txtLohnsteuer = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.chkKiSt = New System.Windows.Forms.CheckBox()
    Me.chkSolZ = New System.Windows.Forms.CheckBox()
    Me.cbStKl = New System.Windows.Forms.ComboBox()
    Me.Label27 = New System.Windows.Forms.Label()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.lblTabellenStufen = New System.Windows.Forms.Label()
    Me.txtMaßstab6 = New System.Windows.Forms.TextBox()
    Me.txtMaßstab5 = New System.Windows.Forms.TextBox()
    Me.txtMaßstab4 = New System.Windows.Forms.TextBox()
    Me.txtMaßstab3 = New System.Windows.Forms.TextBox()
    Me.txtMaßstab2 = New System.Windows.Forms.TextBox()
    Me.txtMaßstab1 = New System.Windows.Forms.TextBox()
    Me.txtKiSt6 = New System.Windows.Forms.TextBox()
    Me.txtKiSt5 = New System.Windows.Forms.TextBox()
    Me.txtKiSt4 = New System.Windows.Forms.TextBox()
    Me.txtKiSt3 = New System.Windows.Forms.TextBox()
    Me.txtKiSt2 = New System.Windows.Forms.TextBox()
    Me.txtKiSt1 = New System.Windows.Forms.TextBox()
    Me.txtSolZ6 = New System.Windows.Forms.TextBox()
    Me.txtSolZ5 = New System.Windows.Forms.TextBox()
    Me.txtSolZ4 = New System.Windows.Forms.TextBox()
    Me.txtSolZ3 = New System.Windows.Forms.TextBox()
    Me.txtSolZ2 = New System.Windows.Forms.TextBox()
    Me.txtSolZ1 = New System.Windows.Forms.TextBox()
    Me.txtLohnsteuer6 = New System.Windows.Forms.TextBox()
    Me.txtLohnsteuer5 = New System.Windows.Forms.TextBox()
    Me.txtLohnsteuer4 = New System.Windows.Forms.TextBox()
    Me.txtLohnsteuer3 = New System.Windows.Forms.TextBox()
    Me.txtLohnsteuer2 = New System.Windows.Forms.TextBox()
    Me.txtLohnsteuer1 = New System.Windows.Forms.TextBox()
    Me.Label30 = New System.Windows.Forms.Label()
    Me.Label29 = New System.Windows.Forms.Label()
    Me.Label28 = New System.Windows.Forms.Label()
    Me.Label26 = New System.Windows.Forms.Label()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.lblKiSt = New System.Windows.Forms.Label()
    Me.lblSolZ = New System.Windows.Forms.Label()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.gbEinkommen.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.Panel12.SuspendLayout()
    CType(Me.sbKinder, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'gbEinkommen
    '
    Me.gbEinkommen.Controls.Add(Me.itxtKVZ)
    Me.gbEinkommen.Controls.Add(Me.lblKVZProzent)
    Me.gbEinkommen.Controls.Add(Me.lblKVZ)
    Me.gbEinkommen.Controls.Add(Me.chkDezember)
    Me.gbEinkommen.Controls.Add(Me.chkVorsorge)
    Me.gbEinkommen.Controls.Add(Me.lblTarif)
    Me.gbEinkommen.Controls.Add(Me.Panel1)
    Me.gbEinkommen.Controls.Add(Me.chkPvZuschlag)
    Me.gbEinkommen.Controls.Add(Me.Panel2)
    Me.gbEinkommen.Controls.Add(Me.Label13)
    Me.gbEinkommen.Controls.Add(Me.cbKrankenversicherung)
    Me.gbEinkommen.Controls.Add(Me.itxtKV)
    Me.gbEinkommen.Controls.Add(Me.lblEuroKV)
    Me.gbEinkommen.Controls.Add(Me.cbBundesländer)
    Me.gbEinkommen.Controls.Add(Me.Panel12)
    Me.gbEinkommen.Controls.Add(Me.lblBeiträgeKrankenversicherung)
    Me.gbEinkommen.Controls.Add(Me.lblKrankenversicherung)
    Me.gbEinkommen.Controls.Add(Me.lblBundesländer)
    Me.gbEinkommen.Controls.Add(Me.lblRentenversicherung)
    Me.gbEinkommen.Controls.Add(Me.itxtBrutto)
    Me.gbEinkommen.Controls.Add(Me.lblWährung1)
    Me.gbEinkommen.Controls.Add(Me.sbKinder)
    Me.gbEinkommen.Controls.Add(Me.Label2)
    Me.gbEinkommen.Controls.Add(Me.cbZeitraum)
    Me.gbEinkommen.Controls.Add(Me.Label9)
    Me.gbEinkommen.Controls.Add(Me.Label1)
    Me.gbEinkommen.Controls.Add(Me.sbJahr)
    Me.gbEinkommen.Controls.Add(Me.lblJahr)
    Me.gbEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.gbEinkommen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
    Me.gbEinkommen.Location = New System.Drawing.Point(12, 52)
    Me.gbEinkommen.Name = "gbEinkommen"
    Me.gbEinkommen.Size = New System.Drawing.Size(368, 511)
    Me.gbEinkommen.TabIndex = 1
    Me.gbEinkommen.TabStop = False
    Me.gbEinkommen.Text = "Angaben"
    '
    'itxtKVZ
    '
    Me.itxtKVZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.itxtKVZ.Location = New System.Drawing.Point(211, 308)
    Me.itxtKVZ.MaxLength = 4
    Me.itxtKVZ.Name = "itxtKVZ"
    Me.itxtKVZ.Size = New System.Drawing.Size(38, 21)
    Me.itxtKVZ.TabIndex = 11
    Me.itxtKVZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'lblKVZProzent
    '
    Me.lblKVZProzent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblKVZProzent.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblKVZProzent.Location = New System.Drawing.Point(255, 308)
    Me.lblKVZProzent.Name = "lblKVZProzent"
    Me.lblKVZProzent.Size = New System.Drawing.Size(15, 18)
    Me.lblKVZProzent.TabIndex = 132
    Me.lblKVZProzent.Text = "%"
    Me.lblKVZProzent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblKVZ
    '
    Me.lblKVZ.AutoSize = True
    Me.lblKVZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblKVZ.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblKVZ.Location = New System.Drawing.Point(33, 300)
    Me.lblKVZ.Name = "lblKVZ"
    Me.lblKVZ.Size = New System.Drawing.Size(153, 26)
    Me.lblKVZ.TabIndex = 131
    Me.lblKVZ.Text = "Zusatzbeitrag zur gesetzlichen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Krankenversicherung:"
    '
    'chkDezember
    '
    Me.chkDezember.AutoSize = True
    Me.chkDezember.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkDezember.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkDezember.Location = New System.Drawing.Point(271, 88)
    Me.chkDezember.Name = "chkDezember"
    Me.chkDezember.Size = New System.Drawing.Size(74, 17)
    Me.chkDezember.TabIndex = 3
    Me.chkDezember.Text = "Dezember"
    Me.chkDezember.UseVisualStyleBackColor = True
    '
    'chkVorsorge
    '
    Me.chkVorsorge.AutoSize = True
    Me.chkVorsorge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkVorsorge.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkVorsorge.Location = New System.Drawing.Point(16, 474)
    Me.chkVorsorge.Name = "chkVorsorge"
    Me.chkVorsorge.Size = New System.Drawing.Size(273, 17)
    Me.chkVorsorge.TabIndex = 14
    Me.chkVorsorge.TabStop = False
    Me.chkVorsorge.Text = "Vorsorgepauschale Günstigerprfg. (2008 und 2009)"
    Me.chkVorsorge.UseVisualStyleBackColor = True
    '
    'lblTarif
    '
    Me.lblTarif.AutoSize = True
    Me.lblTarif.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTarif.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblTarif.Location = New System.Drawing.Point(33, 421)
    Me.lblTarif.Name = "lblTarif"
    Me.lblTarif.Size = New System.Drawing.Size(45, 13)
    Me.lblTarif.TabIndex = 128
    Me.lblTarif.Text = "Tabelle:"
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.rbBesondere)
    Me.Panel1.Controls.Add(Me.rbAllgemeine)
    Me.Panel1.Location = New System.Drawing.Point(187, 414)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(162, 54)
    Me.Panel1.TabIndex = 127
    '
    'rbBesondere
    '
    Me.rbBesondere.AutoSize = True
    Me.rbBesondere.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbBesondere.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rbBesondere.Location = New System.Drawing.Point(24, 31)
    Me.rbBesondere.Name = "rbBesondere"
    Me.rbBesondere.Size = New System.Drawing.Size(76, 17)
    Me.rbBesondere.TabIndex = 15
    Me.rbBesondere.TabStop = True
    Me.rbBesondere.Text = "Besondere"
    Me.rbBesondere.UseVisualStyleBackColor = True
    '
    'rbAllgemeine
    '
    Me.rbAllgemeine.AutoSize = True
    Me.rbAllgemeine.Checked = True
    Me.rbAllgemeine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbAllgemeine.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rbAllgemeine.Location = New System.Drawing.Point(24, 8)
    Me.rbAllgemeine.Name = "rbAllgemeine"
    Me.rbAllgemeine.Size = New System.Drawing.Size(76, 17)
    Me.rbAllgemeine.TabIndex = 14
    Me.rbAllgemeine.TabStop = True
    Me.rbAllgemeine.Text = "Allgemeine"
    Me.rbAllgemeine.UseVisualStyleBackColor = True
    '
    'chkPvZuschlag
    '
    Me.chkPvZuschlag.AutoSize = True
    Me.chkPvZuschlag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkPvZuschlag.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkPvZuschlag.Location = New System.Drawing.Point(16, 386)
    Me.chkPvZuschlag.Name = "chkPvZuschlag"
    Me.chkPvZuschlag.Size = New System.Drawing.Size(233, 17)
    Me.chkPvZuschlag.TabIndex = 13
    Me.chkPvZuschlag.TabStop = False
    Me.chkPvZuschlag.Text = "Pflegeversicherungszuschlag für Kinderlose"
    Me.chkPvZuschlag.UseVisualStyleBackColor = True
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.rbKiSt9)
    Me.Panel2.Controls.Add(Me.rbKiSt8)
    Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Panel2.Location = New System.Drawing.Point(194, 148)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(121, 30)
    Me.Panel2.TabIndex = 125
    '
    'rbKiSt9
    '
    Me.rbKiSt9.AutoSize = True
    Me.rbKiSt9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbKiSt9.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rbKiSt9.Location = New System.Drawing.Point(64, 3)
    Me.rbKiSt9.Name = "rbKiSt9"
    Me.rbKiSt9.Size = New System.Drawing.Size(45, 17)
    Me.rbKiSt9.TabIndex = 6
    Me.rbKiSt9.Text = "9 %"
    Me.rbKiSt9.UseVisualStyleBackColor = True
    '
    'rbKiSt8
    '
    Me.rbKiSt8.AutoSize = True
    Me.rbKiSt8.Checked = True
    Me.rbKiSt8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbKiSt8.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rbKiSt8.Location = New System.Drawing.Point(16, 3)
    Me.rbKiSt8.Name = "rbKiSt8"
    Me.rbKiSt8.Size = New System.Drawing.Size(45, 17)
    Me.rbKiSt8.TabIndex = 5
    Me.rbKiSt8.TabStop = True
    Me.rbKiSt8.Text = "8 %"
    Me.rbKiSt8.UseVisualStyleBackColor = True
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label13.Location = New System.Drawing.Point(33, 150)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(97, 13)
    Me.Label13.TabIndex = 124
    Me.Label13.Text = "Kirchensteuersatz:"
    '
    'cbKrankenversicherung
    '
    Me.cbKrankenversicherung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbKrankenversicherung.FormattingEnabled = True
    Me.cbKrankenversicherung.Items.AddRange(New Object() {"Gesetzlich", "Privat", "Privat mit AG-Zuschuss"})
    Me.cbKrankenversicherung.Location = New System.Drawing.Point(211, 269)
    Me.cbKrankenversicherung.Name = "cbKrankenversicherung"
    Me.cbKrankenversicherung.Size = New System.Drawing.Size(147, 21)
    Me.cbKrankenversicherung.TabIndex = 10
    Me.cbKrankenversicherung.TabStop = False
    '
    'itxtKV
    '
    Me.itxtKV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.itxtKV.Location = New System.Drawing.Point(211, 350)
    Me.itxtKV.MaxLength = 12
    Me.itxtKV.Name = "itxtKV"
    Me.itxtKV.Size = New System.Drawing.Size(71, 21)
    Me.itxtKV.TabIndex = 12
    Me.itxtKV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'lblEuroKV
    '
    Me.lblEuroKV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblEuroKV.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblEuroKV.Location = New System.Drawing.Point(288, 350)
    Me.lblEuroKV.Name = "lblEuroKV"
    Me.lblEuroKV.Size = New System.Drawing.Size(15, 18)
    Me.lblEuroKV.TabIndex = 121
    Me.lblEuroKV.Text = "€"
    Me.lblEuroKV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'cbBundesländer
    '
    Me.cbBundesländer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbBundesländer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbBundesländer.FormattingEnabled = True
    Me.cbBundesländer.Items.AddRange(New Object() {"Baden-Württemberg", "Bayern", "Berlin Ost", "Berlin West", "Brandenburg", "Bremen", "Hamburg", "Hessen", "Mecklenburg-Vorpommern", "Niedersachsen", "Nordrhein-Westfalen", "Rheinland-Pfalz", "Saarland", "Sachsen", "Sachsen-Anhalt", "Schleswig-Holstein", "Thüringen"})
    Me.cbBundesländer.Location = New System.Drawing.Point(211, 195)
    Me.cbBundesländer.Name = "cbBundesländer"
    Me.cbBundesländer.Size = New System.Drawing.Size(147, 21)
    Me.cbBundesländer.TabIndex = 7
    Me.cbBundesländer.TabStop = False
    '
    'Panel12
    '
    Me.Panel12.Controls.Add(Me.rbRVPrivat)
    Me.Panel12.Controls.Add(Me.rbRVGesetzlich)
    Me.Panel12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Panel12.Location = New System.Drawing.Point(187, 215)
    Me.Panel12.Name = "Panel12"
    Me.Panel12.Size = New System.Drawing.Size(162, 45)
    Me.Panel12.TabIndex = 115
    '
    'rbRVPrivat
    '
    Me.rbRVPrivat.AutoSize = True
    Me.rbRVPrivat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbRVPrivat.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rbRVPrivat.Location = New System.Drawing.Point(103, 17)
    Me.rbRVPrivat.Name = "rbRVPrivat"
    Me.rbRVPrivat.Size = New System.Drawing.Size(53, 17)
    Me.rbRVPrivat.TabIndex = 9
    Me.rbRVPrivat.TabStop = True
    Me.rbRVPrivat.Text = "Privat"
    '
    'rbRVGesetzlich
    '
    Me.rbRVGesetzlich.AutoSize = True
    Me.rbRVGesetzlich.Checked = True
    Me.rbRVGesetzlich.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbRVGesetzlich.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rbRVGesetzlich.Location = New System.Drawing.Point(24, 17)
    Me.rbRVGesetzlich.Name = "rbRVGesetzlich"
    Me.rbRVGesetzlich.Size = New System.Drawing.Size(73, 17)
    Me.rbRVGesetzlich.TabIndex = 8
    Me.rbRVGesetzlich.TabStop = True
    Me.rbRVGesetzlich.Text = "Gesetzlich"
    '
    'lblBeiträgeKrankenversicherung
    '
    Me.lblBeiträgeKrankenversicherung.AutoSize = True
    Me.lblBeiträgeKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblBeiträgeKrankenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblBeiträgeKrankenversicherung.Location = New System.Drawing.Point(33, 342)
    Me.lblBeiträgeKrankenversicherung.Name = "lblBeiträgeKrankenversicherung"
    Me.lblBeiträgeKrankenversicherung.Size = New System.Drawing.Size(172, 26)
    Me.lblBeiträgeKrankenversicherung.TabIndex = 112
    Me.lblBeiträgeKrankenversicherung.Text = "Beiträge zur privaten Kranken- " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und Pflegeversicherung monatlich:"
    '
    'lblKrankenversicherung
    '
    Me.lblKrankenversicherung.AutoSize = True
    Me.lblKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblKrankenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblKrankenversicherung.Location = New System.Drawing.Point(33, 261)
    Me.lblKrankenversicherung.Name = "lblKrankenversicherung"
    Me.lblKrankenversicherung.Size = New System.Drawing.Size(103, 26)
    Me.lblKrankenversicherung.TabIndex = 111
    Me.lblKrankenversicherung.Text = "Kranken- und " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflegeversicherung:"
    '
    'lblBundesländer
    '
    Me.lblBundesländer.AutoSize = True
    Me.lblBundesländer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblBundesländer.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblBundesländer.Location = New System.Drawing.Point(33, 187)
    Me.lblBundesländer.Name = "lblBundesländer"
    Me.lblBundesländer.Size = New System.Drawing.Size(110, 26)
    Me.lblBundesländer.TabIndex = 110
    Me.lblBundesländer.Text = "Beschäftigungsort im " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bundesland:"
    '
    'lblRentenversicherung
    '
    Me.lblRentenversicherung.AutoSize = True
    Me.lblRentenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblRentenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblRentenversicherung.Location = New System.Drawing.Point(33, 231)
    Me.lblRentenversicherung.Name = "lblRentenversicherung"
    Me.lblRentenversicherung.Size = New System.Drawing.Size(108, 13)
    Me.lblRentenversicherung.TabIndex = 109
    Me.lblRentenversicherung.Text = "Rentenversicherung:"
    '
    'itxtBrutto
    '
    Me.itxtBrutto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.itxtBrutto.Location = New System.Drawing.Point(211, 22)
    Me.itxtBrutto.MaxLength = 10
    Me.itxtBrutto.Name = "itxtBrutto"
    Me.itxtBrutto.Size = New System.Drawing.Size(71, 21)
    Me.itxtBrutto.TabIndex = 0
    Me.itxtBrutto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'lblWährung1
    '
    Me.lblWährung1.AutoSize = True
    Me.lblWährung1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblWährung1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblWährung1.Location = New System.Drawing.Point(288, 25)
    Me.lblWährung1.Name = "lblWährung1"
    Me.lblWährung1.Size = New System.Drawing.Size(13, 13)
    Me.lblWährung1.TabIndex = 17
    Me.lblWährung1.Text = "€"
    '
    'sbKinder
    '
    Me.sbKinder.BackColor = System.Drawing.SystemColors.Window
    Me.sbKinder.DecimalPlaces = 1
    Me.sbKinder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.sbKinder.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
    Me.sbKinder.Location = New System.Drawing.Point(211, 119)
    Me.sbKinder.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
    Me.sbKinder.Name = "sbKinder"
    Me.sbKinder.ReadOnly = True
    Me.sbKinder.Size = New System.Drawing.Size(54, 21)
    Me.sbKinder.TabIndex = 4
    Me.sbKinder.TabStop = False
    Me.sbKinder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Location = New System.Drawing.Point(33, 118)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(137, 13)
    Me.Label2.TabIndex = 10
    Me.Label2.Text = "Zahl der Kinderfreibeträge:"
    '
    'cbZeitraum
    '
    Me.cbZeitraum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbZeitraum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbZeitraum.FormattingEnabled = True
    Me.cbZeitraum.Items.AddRange(New Object() {"Jahr", "Monat", "Woche", "Tag"})
    Me.cbZeitraum.Location = New System.Drawing.Point(211, 54)
    Me.cbZeitraum.Name = "cbZeitraum"
    Me.cbZeitraum.Size = New System.Drawing.Size(71, 21)
    Me.cbZeitraum.TabIndex = 1
    Me.cbZeitraum.TabStop = False
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label9.Location = New System.Drawing.Point(33, 58)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(117, 13)
    Me.Label9.TabIndex = 8
    Me.Label9.Text = "Lohnzahlungszeitraum:"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(33, 22)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(94, 13)
    Me.Label1.TabIndex = 5
    Me.Label1.Text = "Bruttoarbeitslohn:"
    '
    'sbJahr
    '
    Me.sbJahr.BackColor = System.Drawing.SystemColors.Window
    Me.sbJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.sbJahr.Location = New System.Drawing.Point(211, 87)
    Me.sbJahr.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
    Me.sbJahr.Minimum = New Decimal(New Integer() {1996, 0, 0, 0})
    Me.sbJahr.Name = "sbJahr"
    Me.sbJahr.ReadOnly = True
    Me.sbJahr.Size = New System.Drawing.Size(54, 21)
    Me.sbJahr.TabIndex = 2
    Me.sbJahr.TabStop = False
    Me.sbJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.sbJahr.Value = New Decimal(New Integer() {2007, 0, 0, 0})
    '
    'lblJahr
    '
    Me.lblJahr.AutoSize = True
    Me.lblJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblJahr.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblJahr.Location = New System.Drawing.Point(33, 89)
    Me.lblJahr.Name = "lblJahr"
    Me.lblJahr.Size = New System.Drawing.Size(32, 13)
    Me.lblJahr.TabIndex = 0
    Me.lblJahr.Text = "Jahr:"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.txtFaktor)
    Me.GroupBox1.Controls.Add(Me.lbl0)
    Me.GroupBox1.Controls.Add(Me.lblFaktor)
    Me.GroupBox1.Controls.Add(Me.lblWährung6)
    Me.GroupBox1.Controls.Add(Me.txtVorsorge)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Controls.Add(Me.Label17)
    Me.GroupBox1.Controls.Add(Me.Label16)
    Me.GroupBox1.Controls.Add(Me.lblWährung5)
    Me.GroupBox1.Controls.Add(Me.lblWährung4)
    Me.GroupBox1.Controls.Add(Me.lblWährung3)
    Me.GroupBox1.Controls.Add(Me.lblWährung2)
    Me.GroupBox1.Controls.Add(Me.txtGrenz)
    Me.GroupBox1.Controls.Add(Me.txtDurchschnitt)
    Me.GroupBox1.Controls.Add(Me.Label11)
    Me.GroupBox1.Controls.Add(Me.Label7)
    Me.GroupBox1.Controls.Add(Me.txtGesamt)
    Me.GroupBox1.Controls.Add(Me.Label6)
    Me.GroupBox1.Controls.Add(Me.txtKiSt)
    Me.GroupBox1.Controls.Add(Me.txtSolZ)
    Me.GroupBox1.Controls.Add(Me.txtLohnsteuer)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.chkKiSt)
    Me.GroupBox1.Controls.Add(Me.chkSolZ)
    Me.GroupBox1.Controls.Add(Me.cbStKl)
    Me.GroupBox1.Controls.Add(Me.Label27)
    Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
    Me.GroupBox1.Location = New System.Drawing.Point(386, 52)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(531, 217)
    Me.GroupBox1.TabIndex = 2
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Analyse"
    '
    'txtFaktor
    '
    Me.txtFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFaktor.Location = New System.Drawing.Point(227, 23)
    Me.txtFaktor.MaxLength = 3
    Me.txtFaktor.Name = "txtFaktor"
    Me.txtFaktor.Size = New System.Drawing.Size(24, 21)
    Me.txtFaktor.TabIndex = 17
    '
    'lbl0
    '
    Me.lbl0.AutoSize = True
    Me.lbl0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lbl0.Location = New System.Drawing.Point(215, 26)
    Me.lbl0.Name = "lbl0"
    Me.lbl0.Size = New System.Drawing.Size(17, 13)
    Me.lbl0.TabIndex = 112
    Me.lbl0.Text = "0,"
    '
    'lblFaktor
    '
    Me.lblFaktor.AutoSize = True
    Me.lblFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblFaktor.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblFaktor.Location = New System.Drawing.Point(175, 25)
    Me.lblFaktor.Name = "lblFaktor"
    Me.lblFaktor.Size = New System.Drawing.Size(42, 13)
    Me.lblFaktor.TabIndex = 103
    Me.lblFaktor.Text = "Faktor:"
    '
    'lblWährung6
    '
    Me.lblWährung6.AutoSize = True
    Me.lblWährung6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblWährung6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblWährung6.Location = New System.Drawing.Point(363, 189)
    Me.lblWährung6.Name = "lblWährung6"
    Me.lblWährung6.Size = New System.Drawing.Size(13, 13)
    Me.lblWährung6.TabIndex = 102
    Me.lblWährung6.Text = "€"
    '
    'txtVorsorge
    '
    Me.txtVorsorge.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtVorsorge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtVorsorge.Location = New System.Drawing.Point(268, 189)
    Me.txtVorsorge.Name = "txtVorsorge"
    Me.txtVorsorge.ReadOnly = True
    Me.txtVorsorge.Size = New System.Drawing.Size(88, 14)
    Me.txtVorsorge.TabIndex = 101
    Me.txtVorsorge.TabStop = False
    Me.txtVorsorge.Text = "2323424"
    Me.txtVorsorge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label4.Location = New System.Drawing.Point(32, 190)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(139, 13)
    Me.Label4.TabIndex = 100
    Me.Label4.Text = "Vorsorgepauschale jährlich:"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label17.Location = New System.Drawing.Point(362, 163)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(18, 13)
    Me.Label17.TabIndex = 99
    Me.Label17.Text = "%"
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label16.Location = New System.Drawing.Point(362, 137)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(18, 13)
    Me.Label16.TabIndex = 98
    Me.Label16.Text = "%"
    '
    'lblWährung5
    '
    Me.lblWährung5.AutoSize = True
    Me.lblWährung5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblWährung5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblWährung5.Location = New System.Drawing.Point(362, 114)
    Me.lblWährung5.Name = "lblWährung5"
    Me.lblWährung5.Size = New System.Drawing.Size(14, 13)
    Me.lblWährung5.TabIndex = 97
    Me.lblWährung5.Text = "€"
    '
    'lblWährung4
    '
    Me.lblWährung4.AutoSize = True
    Me.lblWährung4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblWährung4.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblWährung4.Location = New System.Drawing.Point(362, 84)
    Me.lblWährung4.Name = "lblWährung4"
    Me.lblWährung4.Size = New System.Drawing.Size(13, 13)
    Me.lblWährung4.TabIndex = 96
    Me.lblWährung4.Text = "€"
    '
    'lblWährung3
    '
    Me.lblWährung3.AutoSize = True
    Me.lblWährung3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblWährung3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblWährung3.Location = New System.Drawing.Point(362, 57)
    Me.lblWährung3.Name = "lblWährung3"
    Me.lblWährung3.Size = New System.Drawing.Size(13, 13)
    Me.lblWährung3.TabIndex = 95
    Me.lblWährung3.Text = "€"
    '
    'lblWährung2
    '
    Me.lblWährung2.AutoSize = True
    Me.lblWährung2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblWährung2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblWährung2.Location = New System.Drawing.Point(363, 25)
    Me.lblWährung2.Name = "lblWährung2"
    Me.lblWährung2.Size = New System.Drawing.Size(13, 13)
    Me.lblWährung2.TabIndex = 94
    Me.lblWährung2.Text = "€"
    '
    'txtGrenz
    '
    Me.txtGrenz.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtGrenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtGrenz.Location = New System.Drawing.Point(268, 163)
    Me.txtGrenz.Name = "txtGrenz"
    Me.txtGrenz.ReadOnly = True
    Me.txtGrenz.Size = New System.Drawing.Size(88, 14)
    Me.txtGrenz.TabIndex = 93
    Me.txtGrenz.TabStop = False
    Me.txtGrenz.Text = "2323424"
    Me.txtGrenz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtDurchschnitt
    '
    Me.txtDurchschnitt.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtDurchschnitt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtDurchschnitt.Location = New System.Drawing.Point(268, 137)
    Me.txtDurchschnitt.Name = "txtDurchschnitt"
    Me.txtDurchschnitt.ReadOnly = True
    Me.txtDurchschnitt.Size = New System.Drawing.Size(88, 14)
    Me.txtDurchschnitt.TabIndex = 92
    Me.txtDurchschnitt.TabStop = False
    Me.txtDurchschnitt.Text = "2323424"
    Me.txtDurchschnitt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label11.Location = New System.Drawing.Point(32, 164)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(86, 13)
    Me.Label11.TabIndex = 91
    Me.Label11.Text = "Grenzbelastung:"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label7.Location = New System.Drawing.Point(32, 138)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(123, 13)
    Me.Label7.TabIndex = 90
    Me.Label7.Text = "Durchschnittsbelastung:"
    '
    'txtGesamt
    '
    Me.txtGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtGesamt.Location = New System.Drawing.Point(268, 114)
    Me.txtGesamt.Name = "txtGesamt"
    Me.txtGesamt.ReadOnly = True
    Me.txtGesamt.Size = New System.Drawing.Size(88, 14)
    Me.txtGesamt.TabIndex = 89
    Me.txtGesamt.TabStop = False
    Me.txtGesamt.Text = "2323424"
    Me.txtGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label6.Location = New System.Drawing.Point(32, 115)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(101, 13)
    Me.Label6.TabIndex = 88
    Me.Label6.Text = "Steuern gesamt:"
    '
    'txtKiSt
    '
    Me.txtKiSt.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtKiSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtKiSt.Location = New System.Drawing.Point(268, 84)
    Me.txtKiSt.Name = "txtKiSt"
    Me.txtKiSt.ReadOnly = True
    Me.txtKiSt.Size = New System.Drawing.Size(88, 14)
    Me.txtKiSt.TabIndex = 87
    Me.txtKiSt.TabStop = False
    Me.txtKiSt.Text = "2323424"
    Me.txtKiSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSolZ
    '
    Me.txtSolZ.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtSolZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSolZ.Location = New System.Drawing.Point(268, 57)
    Me.txtSolZ.Name = "txtSolZ"
    Me.txtSolZ.ReadOnly = True
    Me.txtSolZ.Size = New System.Drawing.Size(88, 14)
    Me.txtSolZ.TabIndex = 86
    Me.txtSolZ.TabStop = False
    Me.txtSolZ.Text = "2323424"
    Me.txtSolZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtLohnsteuer
    '
    Me.txtLohnsteuer.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtLohnsteuer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLohnsteuer.Location = New System.Drawing.Point(268, 25)
    Me.txtLohnsteuer.Name = "txtLohnsteuer"
    Me.txtLohnsteuer.ReadOnly = True
    Me.txtLohnsteuer.Size = New System.Drawing.Size(88, 14)
    Me.txtLohnsteuer.TabIndex = 85
    Me.txtLohnsteuer.TabStop = False
    Me.txtLohnsteuer.Text = "2323424"
    Me.txtLohnsteuer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(251, 26)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(11, 13)
    Me.Label3.TabIndex = 83
    Me.Label3.Text = ":"
    '
    'chkKiSt
    '
    Me.chkKiSt.AutoSize = True
    Me.chkKiSt.Checked = True
    Me.chkKiSt.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkKiSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkKiSt.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkKiSt.Location = New System.Drawing.Point(15, 84)
    Me.chkKiSt.Name = "chkKiSt"
    Me.chkKiSt.Size = New System.Drawing.Size(92, 17)
    Me.chkKiSt.TabIndex = 19
    Me.chkKiSt.TabStop = False
    Me.chkKiSt.Text = "Kirchensteuer"
    Me.chkKiSt.UseVisualStyleBackColor = True
    '
    'chkSolZ
    '
    Me.chkSolZ.AutoSize = True
    Me.chkSolZ.Checked = True
    Me.chkSolZ.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkSolZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkSolZ.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkSolZ.Location = New System.Drawing.Point(15, 57)
    Me.chkSolZ.Name = "chkSolZ"
    Me.chkSolZ.Size = New System.Drawing.Size(154, 17)
    Me.chkSolZ.TabIndex = 18
    Me.chkSolZ.TabStop = False
    Me.chkSolZ.Text = "Solidaritätszuschlag 5,5%:"
    Me.chkSolZ.UseVisualStyleBackColor = True
    '
    'cbStKl
    '
    Me.cbStKl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbStKl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbStKl.FormattingEnabled = True
    Me.cbStKl.Items.AddRange(New Object() {"I", "II", "III", "IV", "V", "VI"})
    Me.cbStKl.Location = New System.Drawing.Point(132, 23)
    Me.cbStKl.Name = "cbStKl"
    Me.cbStKl.Size = New System.Drawing.Size(37, 21)
    Me.cbStKl.TabIndex = 16
    Me.cbStKl.TabStop = False
    '
    'Label27
    '
    Me.Label27.AutoSize = True
    Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label27.Location = New System.Drawing.Point(32, 26)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(99, 13)
    Me.Label27.TabIndex = 77
    Me.Label27.Text = "Lohnsteuer für StKl"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.lblTabellenStufen)
    Me.GroupBox2.Controls.Add(Me.txtMaßstab6)
    Me.GroupBox2.Controls.Add(Me.txtMaßstab5)
    Me.GroupBox2.Controls.Add(Me.txtMaßstab4)
    Me.GroupBox2.Controls.Add(Me.txtMaßstab3)
    Me.GroupBox2.Controls.Add(Me.txtMaßstab2)
    Me.GroupBox2.Controls.Add(Me.txtMaßstab1)
    Me.GroupBox2.Controls.Add(Me.txtKiSt6)
    Me.GroupBox2.Controls.Add(Me.txtKiSt5)
    Me.GroupBox2.Controls.Add(Me.txtKiSt4)
    Me.GroupBox2.Controls.Add(Me.txtKiSt3)
    Me.GroupBox2.Controls.Add(Me.txtKiSt2)
    Me.GroupBox2.Controls.Add(Me.txtKiSt1)
    Me.GroupBox2.Controls.Add(Me.txtSolZ6)
    Me.GroupBox2.Controls.Add(Me.txtSolZ5)
    Me.GroupBox2.Controls.Add(Me.txtSolZ4)
    Me.GroupBox2.Controls.Add(Me.txtSolZ3)
    Me.GroupBox2.Controls.Add(Me.txtSolZ2)
    Me.GroupBox2.Controls.Add(Me.txtSolZ1)
    Me.GroupBox2.Controls.Add(Me.txtLohnsteuer6)
    Me.GroupBox2.Controls.Add(Me.txtLohnsteuer5)
    Me.GroupBox2.Controls.Add(Me.txtLohnsteuer4)
    Me.GroupBox2.Controls.Add(Me.txtLohnsteuer3)
    Me.GroupBox2.Controls.Add(Me.txtLohnsteuer2)
    Me.GroupBox2.Controls.Add(Me.txtLohnsteuer1)
    Me.GroupBox2.Controls.Add(Me.Label30)
    Me.GroupBox2.Controls.Add(Me.Label29)
    Me.GroupBox2.Controls.Add(Me.Label28)
    Me.GroupBox2.Controls.Add(Me.Label26)
    Me.GroupBox2.Controls.Add(Me.Label25)
    Me.GroupBox2.Controls.Add(Me.Label24)
    Me.GroupBox2.Controls.Add(Me.Label23)
    Me.GroupBox2.Controls.Add(Me.lblKiSt)
    Me.GroupBox2.Controls.Add(Me.lblSolZ)
    Me.GroupBox2.Controls.Add(Me.Label19)
    Me.GroupBox2.Controls.Add(Me.Label18)
    Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
    Me.GroupBox2.Location = New System.Drawing.Point(386, 275)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(531, 288)
    Me.GroupBox2.TabIndex = 3
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Tabelle"
    '
    'lblTabellenStufen
    '
    Me.lblTabellenStufen.AutoSize = True
    Me.lblTabellenStufen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTabellenStufen.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblTabellenStufen.Location = New System.Drawing.Point(26, 261)
    Me.lblTabellenStufen.Name = "lblTabellenStufen"
    Me.lblTabellenStufen.Size = New System.Drawing.Size(61, 13)
    Me.lblTabellenStufen.TabIndex = 134
    Me.lblTabellenStufen.Text = "Lohnsteuer"
    '
    'txtMaßstab6
    '
    Me.txtMaßstab6.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtMaßstab6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMaßstab6.Location = New System.Drawing.Point(412, 228)
    Me.txtMaßstab6.Name = "txtMaßstab6"
    Me.txtMaßstab6.ReadOnly = True
    Me.txtMaßstab6.Size = New System.Drawing.Size(88, 14)
    Me.txtMaßstab6.TabIndex = 133
    Me.txtMaßstab6.TabStop = False
    Me.txtMaßstab6.Text = "2323424"
    Me.txtMaßstab6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtMaßstab5
    '
    Me.txtMaßstab5.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtMaßstab5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMaßstab5.Location = New System.Drawing.Point(412, 196)
    Me.txtMaßstab5.Name = "txtMaßstab5"
    Me.txtMaßstab5.ReadOnly = True
    Me.txtMaßstab5.Size = New System.Drawing.Size(88, 14)
    Me.txtMaßstab5.TabIndex = 132
    Me.txtMaßstab5.TabStop = False
    Me.txtMaßstab5.Text = "2323424"
    Me.txtMaßstab5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtMaßstab4
    '
    Me.txtMaßstab4.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtMaßstab4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMaßstab4.Location = New System.Drawing.Point(412, 164)
    Me.txtMaßstab4.Name = "txtMaßstab4"
    Me.txtMaßstab4.ReadOnly = True
    Me.txtMaßstab4.Size = New System.Drawing.Size(88, 14)
    Me.txtMaßstab4.TabIndex = 131
    Me.txtMaßstab4.TabStop = False
    Me.txtMaßstab4.Text = "2323424"
    Me.txtMaßstab4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtMaßstab3
    '
    Me.txtMaßstab3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtMaßstab3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMaßstab3.Location = New System.Drawing.Point(412, 131)
    Me.txtMaßstab3.Name = "txtMaßstab3"
    Me.txtMaßstab3.ReadOnly = True
    Me.txtMaßstab3.Size = New System.Drawing.Size(88, 14)
    Me.txtMaßstab3.TabIndex = 130
    Me.txtMaßstab3.TabStop = False
    Me.txtMaßstab3.Text = "2323424"
    Me.txtMaßstab3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtMaßstab2
    '
    Me.txtMaßstab2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtMaßstab2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMaßstab2.Location = New System.Drawing.Point(412, 100)
    Me.txtMaßstab2.Name = "txtMaßstab2"
    Me.txtMaßstab2.ReadOnly = True
    Me.txtMaßstab2.Size = New System.Drawing.Size(88, 14)
    Me.txtMaßstab2.TabIndex = 129
    Me.txtMaßstab2.TabStop = False
    Me.txtMaßstab2.Text = "2323424"
    Me.txtMaßstab2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtMaßstab1
    '
    Me.txtMaßstab1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtMaßstab1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMaßstab1.Location = New System.Drawing.Point(412, 68)
    Me.txtMaßstab1.Name = "txtMaßstab1"
    Me.txtMaßstab1.ReadOnly = True
    Me.txtMaßstab1.Size = New System.Drawing.Size(88, 14)
    Me.txtMaßstab1.TabIndex = 128
    Me.txtMaßstab1.TabStop = False
    Me.txtMaßstab1.Text = "2323424"
    Me.txtMaßstab1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtKiSt6
    '
    Me.txtKiSt6.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtKiSt6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtKiSt6.Location = New System.Drawing.Point(303, 228)
    Me.txtKiSt6.Name = "txtKiSt6"
    Me.txtKiSt6.ReadOnly = True
    Me.txtKiSt6.Size = New System.Drawing.Size(88, 14)
    Me.txtKiSt6.TabIndex = 121
    Me.txtKiSt6.TabStop = False
    Me.txtKiSt6.Text = "2323424"
    Me.txtKiSt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtKiSt5
    '
    Me.txtKiSt5.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtKiSt5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtKiSt5.Location = New System.Drawing.Point(303, 196)
    Me.txtKiSt5.Name = "txtKiSt5"
    Me.txtKiSt5.ReadOnly = True
    Me.txtKiSt5.Size = New System.Drawing.Size(88, 14)
    Me.txtKiSt5.TabIndex = 120
    Me.txtKiSt5.TabStop = False
    Me.txtKiSt5.Text = "2323424"
    Me.txtKiSt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtKiSt4
    '
    Me.txtKiSt4.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtKiSt4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtKiSt4.Location = New System.Drawing.Point(303, 164)
    Me.txtKiSt4.Name = "txtKiSt4"
    Me.txtKiSt4.ReadOnly = True
    Me.txtKiSt4.Size = New System.Drawing.Size(88, 14)
    Me.txtKiSt4.TabIndex = 119
    Me.txtKiSt4.TabStop = False
    Me.txtKiSt4.Text = "2323424"
    Me.txtKiSt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtKiSt3
    '
    Me.txtKiSt3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtKiSt3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtKiSt3.Location = New System.Drawing.Point(303, 132)
    Me.txtKiSt3.Name = "txtKiSt3"
    Me.txtKiSt3.ReadOnly = True
    Me.txtKiSt3.Size = New System.Drawing.Size(88, 14)
    Me.txtKiSt3.TabIndex = 118
    Me.txtKiSt3.TabStop = False
    Me.txtKiSt3.Text = "2323424"
    Me.txtKiSt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtKiSt2
    '
    Me.txtKiSt2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtKiSt2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtKiSt2.Location = New System.Drawing.Point(303, 100)
    Me.txtKiSt2.Name = "txtKiSt2"
    Me.txtKiSt2.ReadOnly = True
    Me.txtKiSt2.Size = New System.Drawing.Size(88, 14)
    Me.txtKiSt2.TabIndex = 117
    Me.txtKiSt2.TabStop = False
    Me.txtKiSt2.Text = "2323424"
    Me.txtKiSt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtKiSt1
    '
    Me.txtKiSt1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtKiSt1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtKiSt1.Location = New System.Drawing.Point(303, 68)
    Me.txtKiSt1.Name = "txtKiSt1"
    Me.txtKiSt1.ReadOnly = True
    Me.txtKiSt1.Size = New System.Drawing.Size(88, 14)
    Me.txtKiSt1.TabIndex = 116
    Me.txtKiSt1.TabStop = False
    Me.txtKiSt1.Text = "2323424"
    Me.txtKiSt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSolZ6
    '
    Me.txtSolZ6.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtSolZ6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSolZ6.Location = New System.Drawing.Point(194, 228)
    Me.txtSolZ6.Name = "txtSolZ6"
    Me.txtSolZ6.ReadOnly = True
    Me.txtSolZ6.Size = New System.Drawing.Size(88, 14)
    Me.txtSolZ6.TabIndex = 115
    Me.txtSolZ6.TabStop = False
    Me.txtSolZ6.Text = "2323424"
    Me.txtSolZ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSolZ5
    '
    Me.txtSolZ5.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtSolZ5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSolZ5.Location = New System.Drawing.Point(194, 196)
    Me.txtSolZ5.Name = "txtSolZ5"
    Me.txtSolZ5.ReadOnly = True
    Me.txtSolZ5.Size = New System.Drawing.Size(88, 14)
    Me.txtSolZ5.TabIndex = 114
    Me.txtSolZ5.TabStop = False
    Me.txtSolZ5.Text = "2323424"
    Me.txtSolZ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSolZ4
    '
    Me.txtSolZ4.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtSolZ4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSolZ4.Location = New System.Drawing.Point(194, 164)
    Me.txtSolZ4.Name = "txtSolZ4"
    Me.txtSolZ4.ReadOnly = True
    Me.txtSolZ4.Size = New System.Drawing.Size(88, 14)
    Me.txtSolZ4.TabIndex = 113
    Me.txtSolZ4.TabStop = False
    Me.txtSolZ4.Text = "2323424"
    Me.txtSolZ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSolZ3
    '
    Me.txtSolZ3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtSolZ3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSolZ3.Location = New System.Drawing.Point(194, 132)
    Me.txtSolZ3.Name = "txtSolZ3"
    Me.txtSolZ3.ReadOnly = True
    Me.txtSolZ3.Size = New System.Drawing.Size(88, 14)
    Me.txtSolZ3.TabIndex = 112
    Me.txtSolZ3.TabStop = False
    Me.txtSolZ3.Text = "2323424"
    Me.txtSolZ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSolZ2
    '
    Me.txtSolZ2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtSolZ2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSolZ2.Location = New System.Drawing.Point(194, 100)
    Me.txtSolZ2.Name = "txtSolZ2"
    Me.txtSolZ2.ReadOnly = True
    Me.txtSolZ2.Size = New System.Drawing.Size(88, 14)
    Me.txtSolZ2.TabIndex = 111
    Me.txtSolZ2.TabStop = False
    Me.txtSolZ2.Text = "2323424"
    Me.txtSolZ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSolZ1
    '
    Me.txtSolZ1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtSolZ1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSolZ1.Location = New System.Drawing.Point(194, 68)
    Me.txtSolZ1.Name = "txtSolZ1"
    Me.txtSolZ1.ReadOnly = True
    Me.txtSolZ1.Size = New System.Drawing.Size(88, 14)
    Me.txtSolZ1.TabIndex = 110
    Me.txtSolZ1.TabStop = False
    Me.txtSolZ1.Text = "2323424"
    Me.txtSolZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtLohnsteuer6
    '
    Me.txtLohnsteuer6.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtLohnsteuer6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLohnsteuer6.Location = New System.Drawing.Point(69, 228)
    Me.txtLohnsteuer6.Name = "txtLohnsteuer6"
    Me.txtLohnsteuer6.ReadOnly = True
    Me.txtLohnsteuer6.Size = New System.Drawing.Size(88, 14)
    Me.txtLohnsteuer6.TabIndex = 109
    Me.txtLohnsteuer6.TabStop = False
    Me.txtLohnsteuer6.Text = "2323424"
    Me.txtLohnsteuer6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtLohnsteuer5
    '
    Me.txtLohnsteuer5.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtLohnsteuer5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLohnsteuer5.Location = New System.Drawing.Point(69, 196)
    Me.txtLohnsteuer5.Name = "txtLohnsteuer5"
    Me.txtLohnsteuer5.ReadOnly = True
    Me.txtLohnsteuer5.Size = New System.Drawing.Size(88, 14)
    Me.txtLohnsteuer5.TabIndex = 108
    Me.txtLohnsteuer5.TabStop = False
    Me.txtLohnsteuer5.Text = "2323424"
    Me.txtLohnsteuer5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtLohnsteuer4
    '
    Me.txtLohnsteuer4.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtLohnsteuer4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLohnsteuer4.Location = New System.Drawing.Point(69, 164)
    Me.txtLohnsteuer4.Name = "txtLohnsteuer4"
    Me.txtLohnsteuer4.ReadOnly = True
    Me.txtLohnsteuer4.Size = New System.Drawing.Size(88, 14)
    Me.txtLohnsteuer4.TabIndex = 107
    Me.txtLohnsteuer4.TabStop = False
    Me.txtLohnsteuer4.Text = "2323424"
    Me.txtLohnsteuer4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtLohnsteuer3
    '
    Me.txtLohnsteuer3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtLohnsteuer3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLohnsteuer3.Location = New System.Drawing.Point(69, 132)
    Me.txtLohnsteuer3.Name = "txtLohnsteuer3"
    Me.txtLohnsteuer3.ReadOnly = True
    Me.txtLohnsteuer3.Size = New System.Drawing.Size(88, 14)
    Me.txtLohnsteuer3.TabIndex = 106
    Me.txtLohnsteuer3.TabStop = False
    Me.txtLohnsteuer3.Text = "2323424"
    Me.txtLohnsteuer3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtLohnsteuer2
    '
    Me.txtLohnsteuer2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtLohnsteuer2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLohnsteuer2.Location = New System.Drawing.Point(69, 100)
    Me.txtLohnsteuer2.Name = "txtLohnsteuer2"
    Me.txtLohnsteuer2.ReadOnly = True
    Me.txtLohnsteuer2.Size = New System.Drawing.Size(88, 14)
    Me.txtLohnsteuer2.TabIndex = 105
    Me.txtLohnsteuer2.TabStop = False
    Me.txtLohnsteuer2.Text = "2323424"
    Me.txtLohnsteuer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtLohnsteuer1
    '
    Me.txtLohnsteuer1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtLohnsteuer1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLohnsteuer1.Location = New System.Drawing.Point(69, 68)
    Me.txtLohnsteuer1.Name = "txtLohnsteuer1"
    Me.txtLohnsteuer1.ReadOnly = True
    Me.txtLohnsteuer1.Size = New System.Drawing.Size(88, 14)
    Me.txtLohnsteuer1.TabIndex = 104
    Me.txtLohnsteuer1.TabStop = False
    Me.txtLohnsteuer1.Text = "2323424"
    Me.txtLohnsteuer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label30
    '
    Me.Label30.AutoSize = True
    Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label30.Location = New System.Drawing.Point(28, 228)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(17, 13)
    Me.Label30.TabIndex = 103
    Me.Label30.Text = "VI"
    '
    'Label29
    '
    Me.Label29.AutoSize = True
    Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label29.Location = New System.Drawing.Point(32, 196)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(13, 13)
    Me.Label29.TabIndex = 102
    Me.Label29.Text = "V"
    '
    'Label28
    '
    Me.Label28.AutoSize = True
    Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label28.Location = New System.Drawing.Point(28, 164)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(17, 13)
    Me.Label28.TabIndex = 101
    Me.Label28.Text = "IV"
    '
    'Label26
    '
    Me.Label26.AutoSize = True
    Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label26.Location = New System.Drawing.Point(26, 132)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(19, 13)
    Me.Label26.TabIndex = 100
    Me.Label26.Text = "III"
    '
    'Label25
    '
    Me.Label25.AutoSize = True
    Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label25.Location = New System.Drawing.Point(30, 100)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(15, 13)
    Me.Label25.TabIndex = 99
    Me.Label25.Text = "II"
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label24.Location = New System.Drawing.Point(34, 68)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(11, 13)
    Me.Label24.TabIndex = 98
    Me.Label24.Text = "I"
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label23.Location = New System.Drawing.Point(427, 28)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(99, 13)
    Me.Label23.TabIndex = 97
    Me.Label23.Text = "Maßstablohnsteuer"
    '
    'lblKiSt
    '
    Me.lblKiSt.AutoSize = True
    Me.lblKiSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblKiSt.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblKiSt.Location = New System.Drawing.Point(333, 28)
    Me.lblKiSt.Name = "lblKiSt"
    Me.lblKiSt.Size = New System.Drawing.Size(73, 26)
    Me.lblKiSt.TabIndex = 95
    Me.lblKiSt.Text = "Kirchensteuer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8 %"
    Me.lblKiSt.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lblSolZ
    '
    Me.lblSolZ.AutoSize = True
    Me.lblSolZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblSolZ.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblSolZ.Location = New System.Drawing.Point(200, 28)
    Me.lblSolZ.Name = "lblSolZ"
    Me.lblSolZ.Size = New System.Drawing.Size(101, 26)
    Me.lblSolZ.TabIndex = 94
    Me.lblSolZ.Text = "Solidaritätszuschlag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5,5 %"
    Me.lblSolZ.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label19.Location = New System.Drawing.Point(105, 28)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(61, 13)
    Me.Label19.TabIndex = 93
    Me.Label19.Text = "Lohnsteuer"
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label18.Location = New System.Drawing.Point(13, 28)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(68, 13)
    Me.Label18.TabIndex = 92
    Me.Label18.Text = "Steuerklasse"
    '
    'PictureBox1
    '
    Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(819, 2)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox1.TabIndex = 100
    Me.PictureBox1.TabStop = False
    '
    'frmLohnsteuer
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
    Me.ClientSize = New System.Drawing.Size(929, 598)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.gbEinkommen)
    Me.Name = "frmLohnsteuer"
    Me.Controls.SetChildIndex(Me.gbEinkommen, 0)
    Me.Controls.SetChildIndex(Me.GroupBox2, 0)
    Me.Controls.SetChildIndex(Me.PictureBox1, 0)
    Me.Controls.SetChildIndex(Me.GroupBox1, 0)
    Me.gbEinkommen.ResumeLayout(False)
    Me.gbEinkommen.PerformLayout()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.Panel12.ResumeLayout(False)
    Me.Panel12.PerformLayout()
    CType(Me.sbKinder, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

    End Sub
End Class
