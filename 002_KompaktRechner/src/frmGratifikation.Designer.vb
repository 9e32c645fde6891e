Partial Class frmGratifikation
    Inherits Standartformular

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGratifikation))
        Me.gbAusgabeSozialversicherung = New System.Windows.Forms.GroupBox
        Me.itxtKVZ = New IntelliText.IntelliText
        Me.lblKVZProzent = New System.Windows.Forms.Label
        Me.lblKVZ = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbMaxjahr = New System.Windows.Forms.RadioButton
        Me.rbMaxjahrkleiner1 = New System.Windows.Forms.RadioButton
        Me.lblJahr = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.itxtVerbeitragtesEntgelt = New IntelliText.IntelliText
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbKrankenversicherung = New System.Windows.Forms.ComboBox
        Me.itxtKV = New IntelliText.IntelliText
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbBundesländer = New System.Windows.Forms.ComboBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.rbRVPrivat = New System.Windows.Forms.RadioButton
        Me.rbRVGesetzlich = New System.Windows.Forms.RadioButton
        Me.lblBeiträgeKrankenversicherung = New System.Windows.Forms.Label
        Me.lblKrankenversicherung = New System.Windows.Forms.Label
        Me.lblBundesländer = New System.Windows.Forms.Label
        Me.lblRentenversicherung = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.sbMonate = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.itxtBruttoSonst = New IntelliText.IntelliText
        Me.Label3 = New System.Windows.Forms.Label
        Me.sbAltersEB2006Jahr = New System.Windows.Forms.NumericUpDown
        Me.chkAltersEB = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.rbMinijob800ohneRV = New System.Windows.Forms.RadioButton
        Me.rbMinijob800alle = New System.Windows.Forms.RadioButton
        Me.chkMinijob800 = New System.Windows.Forms.CheckBox
        Me.lblTarif = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rbVergütung = New System.Windows.Forms.RadioButton
        Me.rbSonstBez = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.itxtBrutto = New IntelliText.IntelliText
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtFaktor = New System.Windows.Forms.TextBox
        Me.ZeroIndexLabel = New System.Windows.Forms.Label
        Me.lblFaktor = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.rbGratifikationsaufwand = New System.Windows.Forms.RadioButton
        Me.rbNettogratifikation = New System.Windows.Forms.RadioButton
        Me.cmdBerechnen = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.itxtZielbetrag = New IntelliText.IntelliText
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtPflegeVGesamt = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtPflegeVAGA = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtPflegeV = New System.Windows.Forms.TextBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.rbPVSatz2 = New System.Windows.Forms.RadioButton
        Me.rbPVSatz1 = New System.Windows.Forms.RadioButton
        Me.chkPflegeV = New System.Windows.Forms.CheckBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtSummeAbzüge = New System.Windows.Forms.TextBox
        Me.cbStKl = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtBSatzRV = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtBBGKV = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtBSatzKV = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.txtBemGPV = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.txtBBGPV = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtBBGAV = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.txtBBGRV = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.txtKVSonderbeitragSatz = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.txtBSatzPV = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.txtBSatzAV = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.txtBemGKV = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.txtBemGAV = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.txtBemGRV = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.txtMaßstab = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.txtVFBGesamt = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.txtAltersEB = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.txtVorsorgepauschale = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txtZuschlag = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.txtVersorgungsFB = New System.Windows.Forms.TextBox
        Me.lblSonderbeitrag = New System.Windows.Forms.Label
        Me.txtGesamtAnteil = New System.Windows.Forms.Label
        Me.chkLohnsteuer = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtLSt = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtSolZ = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtKiSt = New System.Windows.Forms.TextBox
        Me.txtSummeSteuer = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.chkKiSt = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.rbKiSt9 = New System.Windows.Forms.RadioButton
        Me.rbKiSt8 = New System.Windows.Forms.RadioButton
        Me.chkSolZ = New System.Windows.Forms.CheckBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtGratifikationskosten = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtNettogratifikation = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtSummeAGAN = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtSummeAGA = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtSummeSV = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtKVSonderbeitragGesamt = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtKrankenVGesamt = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtALUGesamt = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtRentenVGesamt = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtKrankenVAGA = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtALUAGA = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtRentenVAGA = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtKVSonderbeitrag = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtKrankenV = New System.Windows.Forms.TextBox
        Me.chkKrankenV = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtALU = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtRentenV = New System.Windows.Forms.TextBox
        Me.chkALU = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.chkRentenV = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gbAusgabeSozialversicherung.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.sbMonate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbAltersEB2006Jahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbAusgabeSozialversicherung
        '
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtKVZ)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblKVZProzent)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblKVZ)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Panel1)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblJahr)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label8)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtVerbeitragtesEntgelt)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label11)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.cbKrankenversicherung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtKV)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label4)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.cbBundesländer)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Panel12)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblBeiträgeKrankenversicherung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblKrankenversicherung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblBundesländer)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblRentenversicherung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label7)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.sbMonate)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label6)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label2)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtBruttoSonst)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label3)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.sbAltersEB2006Jahr)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.chkAltersEB)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Panel4)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.chkMinijob800)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblTarif)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Panel3)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label5)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtBrutto)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label1)
        Me.gbAusgabeSozialversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAusgabeSozialversicherung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbAusgabeSozialversicherung.Location = New System.Drawing.Point(12, 52)
        Me.gbAusgabeSozialversicherung.Name = "gbAusgabeSozialversicherung"
        Me.gbAusgabeSozialversicherung.Size = New System.Drawing.Size(385, 557)
        Me.gbAusgabeSozialversicherung.TabIndex = 0
        Me.gbAusgabeSozialversicherung.TabStop = False
        Me.gbAusgabeSozialversicherung.Text = "Angaben"
        '
        'itxtKVZ
        '
        Me.itxtKVZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKVZ.Location = New System.Drawing.Point(201, 331)
        Me.itxtKVZ.MaxLength = 4
        Me.itxtKVZ.Name = "itxtKVZ"
        Me.itxtKVZ.Size = New System.Drawing.Size(38, 21)
        Me.itxtKVZ.TabIndex = 328
        Me.itxtKVZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKVZProzent
        '
        Me.lblKVZProzent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVZProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKVZProzent.Location = New System.Drawing.Point(245, 331)
        Me.lblKVZProzent.Name = "lblKVZProzent"
        Me.lblKVZProzent.Size = New System.Drawing.Size(15, 18)
        Me.lblKVZProzent.TabIndex = 330
        Me.lblKVZProzent.Text = "%"
        Me.lblKVZProzent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKVZ
        '
        Me.lblKVZ.AutoSize = True
        Me.lblKVZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKVZ.Location = New System.Drawing.Point(32, 326)
        Me.lblKVZ.Name = "lblKVZ"
        Me.lblKVZ.Size = New System.Drawing.Size(153, 26)
        Me.lblKVZ.TabIndex = 329
        Me.lblKVZ.Text = "Zusatzbeitrag zur gesetzlichen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Krankenversicherun" & _
            "g:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbMaxjahr)
        Me.Panel1.Controls.Add(Me.rbMaxjahrkleiner1)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(192, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(63, 45)
        Me.Panel1.TabIndex = 2
        '
        'rbMaxjahr
        '
        Me.rbMaxjahr.AutoSize = True
        Me.rbMaxjahr.Checked = True
        Me.rbMaxjahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMaxjahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbMaxjahr.Location = New System.Drawing.Point(9, 23)
        Me.rbMaxjahr.Name = "rbMaxjahr"
        Me.rbMaxjahr.Size = New System.Drawing.Size(49, 17)
        Me.rbMaxjahr.TabIndex = 1
        Me.rbMaxjahr.TabStop = True
        Me.rbMaxjahr.Text = "2008"
        Me.rbMaxjahr.UseVisualStyleBackColor = True
        '
        'rbMaxjahrkleiner1
        '
        Me.rbMaxjahrkleiner1.AutoSize = True
        Me.rbMaxjahrkleiner1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMaxjahrkleiner1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbMaxjahrkleiner1.Location = New System.Drawing.Point(9, 0)
        Me.rbMaxjahrkleiner1.Name = "rbMaxjahrkleiner1"
        Me.rbMaxjahrkleiner1.Size = New System.Drawing.Size(49, 17)
        Me.rbMaxjahrkleiner1.TabIndex = 0
        Me.rbMaxjahrkleiner1.Text = "2007"
        Me.rbMaxjahrkleiner1.UseVisualStyleBackColor = True
        '
        'lblJahr
        '
        Me.lblJahr.AutoSize = True
        Me.lblJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJahr.Location = New System.Drawing.Point(32, 68)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(72, 13)
        Me.lblJahr.TabIndex = 327
        Me.lblJahr.Text = "Kalenderjahr:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(290, 473)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 324
        Me.Label8.Text = "€"
        '
        'itxtVerbeitragtesEntgelt
        '
        Me.itxtVerbeitragtesEntgelt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtVerbeitragtesEntgelt.Location = New System.Drawing.Point(201, 470)
        Me.itxtVerbeitragtesEntgelt.MaxLength = 10
        Me.itxtVerbeitragtesEntgelt.Name = "itxtVerbeitragtesEntgelt"
        Me.itxtVerbeitragtesEntgelt.Size = New System.Drawing.Size(83, 21)
        Me.itxtVerbeitragtesEntgelt.TabIndex = 322
        Me.itxtVerbeitragtesEntgelt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(32, 468)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(119, 26)
        Me.Label11.TabIndex = 323
        Me.Label11.Text = "Im Kalenderjahr bereits" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verbeitragtes Entgelt:"
        '
        'cbKrankenversicherung
        '
        Me.cbKrankenversicherung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKrankenversicherung.FormattingEnabled = True
        Me.cbKrankenversicherung.Items.AddRange(New Object() {"Gesetzlich", "Privat", "Privat mit AG-Zuschuss"})
        Me.cbKrankenversicherung.Location = New System.Drawing.Point(201, 293)
        Me.cbKrankenversicherung.Name = "cbKrankenversicherung"
        Me.cbKrankenversicherung.Size = New System.Drawing.Size(147, 21)
        Me.cbKrankenversicherung.TabIndex = 7
        Me.cbKrankenversicherung.TabStop = False
        '
        'itxtKV
        '
        Me.itxtKV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKV.Location = New System.Drawing.Point(201, 364)
        Me.itxtKV.MaxLength = 12
        Me.itxtKV.Name = "itxtKV"
        Me.itxtKV.Size = New System.Drawing.Size(83, 21)
        Me.itxtKV.TabIndex = 5
        Me.itxtKV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(290, 364)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 18)
        Me.Label4.TabIndex = 321
        Me.Label4.Text = "€"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbBundesländer
        '
        Me.cbBundesländer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBundesländer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBundesländer.FormattingEnabled = True
        Me.cbBundesländer.Items.AddRange(New Object() {"Baden-Württemberg", "Bayern", "Berlin Ost", "Berlin West", "Brandenburg", "Bremen", "Hamburg", "Hessen", "Mecklenburg-Vorpommern", "Niedersachsen", "Nordrhein-Westfalen", "Rheinland-Pfalz", "Saarland", "Sachsen", "Sachsen-Anhalt", "Schleswig-Holstein", "Thüringen"})
        Me.cbBundesländer.Location = New System.Drawing.Point(201, 231)
        Me.cbBundesländer.Name = "cbBundesländer"
        Me.cbBundesländer.Size = New System.Drawing.Size(147, 21)
        Me.cbBundesländer.TabIndex = 5
        Me.cbBundesländer.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.rbRVPrivat)
        Me.Panel12.Controls.Add(Me.rbRVGesetzlich)
        Me.Panel12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel12.Location = New System.Drawing.Point(183, 256)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(176, 31)
        Me.Panel12.TabIndex = 4
        '
        'rbRVPrivat
        '
        Me.rbRVPrivat.AutoSize = True
        Me.rbRVPrivat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRVPrivat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRVPrivat.Location = New System.Drawing.Point(97, 6)
        Me.rbRVPrivat.Name = "rbRVPrivat"
        Me.rbRVPrivat.Size = New System.Drawing.Size(53, 17)
        Me.rbRVPrivat.TabIndex = 1
        Me.rbRVPrivat.Text = "Privat"
        '
        'rbRVGesetzlich
        '
        Me.rbRVGesetzlich.AutoSize = True
        Me.rbRVGesetzlich.Checked = True
        Me.rbRVGesetzlich.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRVGesetzlich.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRVGesetzlich.Location = New System.Drawing.Point(18, 6)
        Me.rbRVGesetzlich.Name = "rbRVGesetzlich"
        Me.rbRVGesetzlich.Size = New System.Drawing.Size(73, 17)
        Me.rbRVGesetzlich.TabIndex = 0
        Me.rbRVGesetzlich.TabStop = True
        Me.rbRVGesetzlich.Text = "Gesetzlich"
        '
        'lblBeiträgeKrankenversicherung
        '
        Me.lblBeiträgeKrankenversicherung.AutoSize = True
        Me.lblBeiträgeKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeiträgeKrankenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeiträgeKrankenversicherung.Location = New System.Drawing.Point(32, 359)
        Me.lblBeiträgeKrankenversicherung.Name = "lblBeiträgeKrankenversicherung"
        Me.lblBeiträgeKrankenversicherung.Size = New System.Drawing.Size(157, 26)
        Me.lblBeiträgeKrankenversicherung.TabIndex = 317
        Me.lblBeiträgeKrankenversicherung.Text = "Beiträge zur privaten Kranken- " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und Pflegeversicherung mtl.:"
        '
        'lblKrankenversicherung
        '
        Me.lblKrankenversicherung.AutoSize = True
        Me.lblKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKrankenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKrankenversicherung.Location = New System.Drawing.Point(32, 288)
        Me.lblKrankenversicherung.Name = "lblKrankenversicherung"
        Me.lblKrankenversicherung.Size = New System.Drawing.Size(103, 26)
        Me.lblKrankenversicherung.TabIndex = 316
        Me.lblKrankenversicherung.Text = "Kranken- und " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflegeversicherung:"
        '
        'lblBundesländer
        '
        Me.lblBundesländer.AutoSize = True
        Me.lblBundesländer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBundesländer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBundesländer.Location = New System.Drawing.Point(32, 226)
        Me.lblBundesländer.Name = "lblBundesländer"
        Me.lblBundesländer.Size = New System.Drawing.Size(110, 26)
        Me.lblBundesländer.TabIndex = 315
        Me.lblBundesländer.Text = "Beschäftigungsort im " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bundesland:"
        '
        'lblRentenversicherung
        '
        Me.lblRentenversicherung.AutoSize = True
        Me.lblRentenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRentenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRentenversicherung.Location = New System.Drawing.Point(32, 264)
        Me.lblRentenversicherung.Name = "lblRentenversicherung"
        Me.lblRentenversicherung.Size = New System.Drawing.Size(108, 13)
        Me.lblRentenversicherung.TabIndex = 314
        Me.lblRentenversicherung.Text = "Rentenversicherung:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(257, 437)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 312
        Me.Label7.Text = "Monate"
        '
        'sbMonate
        '
        Me.sbMonate.BackColor = System.Drawing.SystemColors.Window
        Me.sbMonate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbMonate.Location = New System.Drawing.Point(201, 435)
        Me.sbMonate.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.sbMonate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sbMonate.Name = "sbMonate"
        Me.sbMonate.ReadOnly = True
        Me.sbMonate.Size = New System.Drawing.Size(50, 21)
        Me.sbMonate.TabIndex = 11
        Me.sbMonate.TabStop = False
        Me.sbMonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbMonate.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(32, 430)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 26)
        Me.Label6.TabIndex = 311
        Me.Label6.Text = "Beschäftigungsdauer im" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kalenderjahr:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(290, 197)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 307
        Me.Label2.Text = "€"
        '
        'itxtBruttoSonst
        '
        Me.itxtBruttoSonst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtBruttoSonst.Location = New System.Drawing.Point(201, 194)
        Me.itxtBruttoSonst.MaxLength = 10
        Me.itxtBruttoSonst.Name = "itxtBruttoSonst"
        Me.itxtBruttoSonst.Size = New System.Drawing.Size(83, 21)
        Me.itxtBruttoSonst.TabIndex = 3
        Me.itxtBruttoSonst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(32, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 26)
        Me.Label3.TabIndex = 306
        Me.Label3.Text = "Voraussichtlicher sonstiger" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bruttolohn:"
        '
        'sbAltersEB2006Jahr
        '
        Me.sbAltersEB2006Jahr.BackColor = System.Drawing.SystemColors.Window
        Me.sbAltersEB2006Jahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbAltersEB2006Jahr.Location = New System.Drawing.Point(201, 399)
        Me.sbAltersEB2006Jahr.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.sbAltersEB2006Jahr.Minimum = New Decimal(New Integer() {2005, 0, 0, 0})
        Me.sbAltersEB2006Jahr.Name = "sbAltersEB2006Jahr"
        Me.sbAltersEB2006Jahr.ReadOnly = True
        Me.sbAltersEB2006Jahr.Size = New System.Drawing.Size(54, 21)
        Me.sbAltersEB2006Jahr.TabIndex = 10
        Me.sbAltersEB2006Jahr.TabStop = False
        Me.sbAltersEB2006Jahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbAltersEB2006Jahr.Value = New Decimal(New Integer() {2007, 0, 0, 0})
        '
        'chkAltersEB
        '
        Me.chkAltersEB.AutoSize = True
        Me.chkAltersEB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAltersEB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAltersEB.Location = New System.Drawing.Point(15, 400)
        Me.chkAltersEB.Name = "chkAltersEB"
        Me.chkAltersEB.Size = New System.Drawing.Size(168, 17)
        Me.chkAltersEB.TabIndex = 9
        Me.chkAltersEB.TabStop = False
        Me.chkAltersEB.Text = "Erstmaliger Altersentl.betrag:"
        Me.chkAltersEB.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbMinijob800ohneRV)
        Me.Panel4.Controls.Add(Me.rbMinijob800alle)
        Me.Panel4.Location = New System.Drawing.Point(192, 497)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(182, 54)
        Me.Panel4.TabIndex = 6
        '
        'rbMinijob800ohneRV
        '
        Me.rbMinijob800ohneRV.AutoSize = True
        Me.rbMinijob800ohneRV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMinijob800ohneRV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbMinijob800ohneRV.Location = New System.Drawing.Point(9, 36)
        Me.rbMinijob800ohneRV.Name = "rbMinijob800ohneRV"
        Me.rbMinijob800ohneRV.Size = New System.Drawing.Size(158, 17)
        Me.rbMinijob800ohneRV.TabIndex = 1
        Me.rbMinijob800ohneRV.Text = "für alle SV-Zweige außer RV"
        Me.rbMinijob800ohneRV.UseVisualStyleBackColor = True
        '
        'rbMinijob800alle
        '
        Me.rbMinijob800alle.AutoSize = True
        Me.rbMinijob800alle.Checked = True
        Me.rbMinijob800alle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMinijob800alle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbMinijob800alle.Location = New System.Drawing.Point(9, 9)
        Me.rbMinijob800alle.Name = "rbMinijob800alle"
        Me.rbMinijob800alle.Size = New System.Drawing.Size(111, 17)
        Me.rbMinijob800alle.TabIndex = 0
        Me.rbMinijob800alle.TabStop = True
        Me.rbMinijob800alle.Text = "für alle SV-Zweige"
        Me.rbMinijob800alle.UseVisualStyleBackColor = True
        '
        'chkMinijob800
        '
        Me.chkMinijob800.AutoSize = True
        Me.chkMinijob800.Checked = True
        Me.chkMinijob800.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMinijob800.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMinijob800.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMinijob800.Location = New System.Drawing.Point(15, 507)
        Me.chkMinijob800.Name = "chkMinijob800"
        Me.chkMinijob800.Size = New System.Drawing.Size(127, 17)
        Me.chkMinijob800.TabIndex = 12
        Me.chkMinijob800.TabStop = False
        Me.chkMinijob800.Text = "400-800 €-Gleitzone:"
        Me.chkMinijob800.UseVisualStyleBackColor = True
        '
        'lblTarif
        '
        Me.lblTarif.AutoSize = True
        Me.lblTarif.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTarif.Location = New System.Drawing.Point(32, 131)
        Me.lblTarif.Name = "lblTarif"
        Me.lblTarif.Size = New System.Drawing.Size(106, 13)
        Me.lblTarif.TabIndex = 121
        Me.lblTarif.Text = "Art der Gratifikation:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbVergütung)
        Me.Panel3.Controls.Add(Me.rbSonstBez)
        Me.Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel3.Location = New System.Drawing.Point(192, 120)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(167, 69)
        Me.Panel3.TabIndex = 2
        '
        'rbVergütung
        '
        Me.rbVergütung.AutoSize = True
        Me.rbVergütung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbVergütung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbVergütung.Location = New System.Drawing.Point(9, 32)
        Me.rbVergütung.Name = "rbVergütung"
        Me.rbVergütung.Size = New System.Drawing.Size(152, 30)
        Me.rbVergütung.TabIndex = 1
        Me.rbVergütung.Text = "Vergütung für mehrjährige" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tätigkeit"
        Me.rbVergütung.UseVisualStyleBackColor = True
        '
        'rbSonstBez
        '
        Me.rbSonstBez.AutoSize = True
        Me.rbSonstBez.Checked = True
        Me.rbSonstBez.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSonstBez.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbSonstBez.Location = New System.Drawing.Point(9, 9)
        Me.rbSonstBez.Name = "rbSonstBez"
        Me.rbSonstBez.Size = New System.Drawing.Size(102, 17)
        Me.rbSonstBez.TabIndex = 0
        Me.rbSonstBez.TabStop = True
        Me.rbSonstBez.Text = "Sonstiger Bezug"
        Me.rbSonstBez.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(290, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "€"
        '
        'itxtBrutto
        '
        Me.itxtBrutto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtBrutto.Location = New System.Drawing.Point(201, 30)
        Me.itxtBrutto.MaxLength = 8
        Me.itxtBrutto.Name = "itxtBrutto"
        Me.itxtBrutto.Size = New System.Drawing.Size(83, 21)
        Me.itxtBrutto.TabIndex = 1
        Me.itxtBrutto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(32, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "Bruttogratifikation:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtFaktor)
        Me.GroupBox1.Controls.Add(Me.ZeroIndexLabel)
        Me.GroupBox1.Controls.Add(Me.lblFaktor)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.txtPflegeVGesamt)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtPflegeVAGA)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtPflegeV)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Controls.Add(Me.chkPflegeV)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.txtSummeAbzüge)
        Me.GroupBox1.Controls.Add(Me.cbStKl)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.lblSonderbeitrag)
        Me.GroupBox1.Controls.Add(Me.txtGesamtAnteil)
        Me.GroupBox1.Controls.Add(Me.chkLohnsteuer)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txtLSt)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtSolZ)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtKiSt)
        Me.GroupBox1.Controls.Add(Me.txtSummeSteuer)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.chkKiSt)
        Me.GroupBox1.Controls.Add(Me.Panel10)
        Me.GroupBox1.Controls.Add(Me.chkSolZ)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.txtGratifikationskosten)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.txtNettogratifikation)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.txtSummeAGAN)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.txtSummeAGA)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.txtSummeSV)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.txtKVSonderbeitragGesamt)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.txtKrankenVGesamt)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.txtALUGesamt)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.txtRentenVGesamt)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.txtKrankenVAGA)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.txtALUAGA)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.txtRentenVAGA)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.txtKVSonderbeitrag)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.txtKrankenV)
        Me.GroupBox1.Controls.Add(Me.chkKrankenV)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtALU)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtRentenV)
        Me.GroupBox1.Controls.Add(Me.chkALU)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.chkRentenV)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(403, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(609, 557)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Angaben und Ergebnis"
        '
        'txtFaktor
        '
        Me.txtFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaktor.Location = New System.Drawing.Point(229, 30)
        Me.txtFaktor.MaxLength = 3
        Me.txtFaktor.Name = "txtFaktor"
        Me.txtFaktor.Size = New System.Drawing.Size(24, 21)
        Me.txtFaktor.TabIndex = 0
        '
        'ZeroIndexLabel
        '
        Me.ZeroIndexLabel.AutoSize = True
        Me.ZeroIndexLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZeroIndexLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZeroIndexLabel.Location = New System.Drawing.Point(215, 34)
        Me.ZeroIndexLabel.Name = "lbl0"
        Me.ZeroIndexLabel.Size = New System.Drawing.Size(17, 13)
        Me.ZeroIndexLabel.TabIndex = 326
        Me.ZeroIndexLabel.Text = "0,"
        '
        'lblFaktor
        '
        Me.lblFaktor.AutoSize = True
        Me.lblFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaktor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFaktor.Location = New System.Drawing.Point(175, 33)
        Me.lblFaktor.Name = "lblFaktor"
        Me.lblFaktor.Size = New System.Drawing.Size(42, 13)
        Me.lblFaktor.TabIndex = 324
        Me.lblFaktor.Text = "Faktor:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(252, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(11, 13)
        Me.Label12.TabIndex = 323
        Me.Label12.Text = ":"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.cmdBerechnen)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.itxtZielbetrag)
        Me.Panel5.Controls.Add(Me.Label55)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Location = New System.Drawing.Point(390, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(207, 134)
        Me.Panel5.TabIndex = 3
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rbGratifikationsaufwand)
        Me.Panel7.Controls.Add(Me.rbNettogratifikation)
        Me.Panel7.Location = New System.Drawing.Point(6, 18)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(167, 57)
        Me.Panel7.TabIndex = 0
        '
        'rbGratifikationsaufwand
        '
        Me.rbGratifikationsaufwand.AutoSize = True
        Me.rbGratifikationsaufwand.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGratifikationsaufwand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGratifikationsaufwand.Location = New System.Drawing.Point(9, 29)
        Me.rbGratifikationsaufwand.Name = "rbGratifikationsaufwand"
        Me.rbGratifikationsaufwand.Size = New System.Drawing.Size(130, 17)
        Me.rbGratifikationsaufwand.TabIndex = 1
        Me.rbGratifikationsaufwand.Text = "Gratifikationsaufwand"
        Me.rbGratifikationsaufwand.UseVisualStyleBackColor = True
        '
        'rbNettogratifikation
        '
        Me.rbNettogratifikation.AutoSize = True
        Me.rbNettogratifikation.Checked = True
        Me.rbNettogratifikation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNettogratifikation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbNettogratifikation.Location = New System.Drawing.Point(9, 6)
        Me.rbNettogratifikation.Name = "rbNettogratifikation"
        Me.rbNettogratifikation.Size = New System.Drawing.Size(109, 17)
        Me.rbNettogratifikation.TabIndex = 0
        Me.rbNettogratifikation.TabStop = True
        Me.rbNettogratifikation.Text = "Nettogratifikation"
        Me.rbNettogratifikation.UseVisualStyleBackColor = True
        '
        'cmdBerechnen
        '
        Me.cmdBerechnen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBerechnen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBerechnen.Location = New System.Drawing.Point(11, 109)
        Me.cmdBerechnen.Name = "cmdBerechnen"
        Me.cmdBerechnen.Size = New System.Drawing.Size(170, 22)
        Me.cmdBerechnen.TabIndex = 33
        Me.cmdBerechnen.TabStop = False
        Me.cmdBerechnen.Text = "Neu berechnen"
        Me.cmdBerechnen.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(151, 85)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 216
        Me.Label35.Text = "€"
        '
        'itxtZielbetrag
        '
        Me.itxtZielbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtZielbetrag.Location = New System.Drawing.Point(81, 82)
        Me.itxtZielbetrag.MaxLength = 8
        Me.itxtZielbetrag.Name = "itxtZielbetrag"
        Me.itxtZielbetrag.Size = New System.Drawing.Size(64, 21)
        Me.itxtZielbetrag.TabIndex = 2
        Me.itxtZielbetrag.TabStop = False
        Me.itxtZielbetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(8, 85)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(68, 13)
        Me.Label55.TabIndex = 215
        Me.Label55.Text = "in Höhe von:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(8, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(188, 13)
        Me.Label25.TabIndex = 213
        Me.Label25.Text = "Bruttogratifikation ermittlen für"
        '
        'txtPflegeVGesamt
        '
        Me.txtPflegeVGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPflegeVGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPflegeVGesamt.Location = New System.Drawing.Point(495, 220)
        Me.txtPflegeVGesamt.Name = "txtPflegeVGesamt"
        Me.txtPflegeVGesamt.ReadOnly = True
        Me.txtPflegeVGesamt.Size = New System.Drawing.Size(88, 14)
        Me.txtPflegeVGesamt.TabIndex = 316
        Me.txtPflegeVGesamt.TabStop = False
        Me.txtPflegeVGesamt.Text = "2323424"
        Me.txtPflegeVGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(475, 221)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 315
        Me.Label39.Text = "€"
        '
        'txtPflegeVAGA
        '
        Me.txtPflegeVAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPflegeVAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPflegeVAGA.Location = New System.Drawing.Point(383, 220)
        Me.txtPflegeVAGA.Name = "txtPflegeVAGA"
        Me.txtPflegeVAGA.ReadOnly = True
        Me.txtPflegeVAGA.Size = New System.Drawing.Size(88, 14)
        Me.txtPflegeVAGA.TabIndex = 314
        Me.txtPflegeVAGA.TabStop = False
        Me.txtPflegeVAGA.Text = "2323424"
        Me.txtPflegeVAGA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(353, 222)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 313
        Me.Label38.Text = "€"
        '
        'txtPflegeV
        '
        Me.txtPflegeV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPflegeV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPflegeV.Location = New System.Drawing.Point(297, 221)
        Me.txtPflegeV.Name = "txtPflegeV"
        Me.txtPflegeV.ReadOnly = True
        Me.txtPflegeV.Size = New System.Drawing.Size(50, 14)
        Me.txtPflegeV.TabIndex = 312
        Me.txtPflegeV.TabStop = False
        Me.txtPflegeV.Text = "2323424"
        Me.txtPflegeV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rbPVSatz2)
        Me.Panel6.Controls.Add(Me.rbPVSatz1)
        Me.Panel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel6.Location = New System.Drawing.Point(129, 214)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(126, 25)
        Me.Panel6.TabIndex = 2
        '
        'rbPVSatz2
        '
        Me.rbPVSatz2.AutoSize = True
        Me.rbPVSatz2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPVSatz2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPVSatz2.Location = New System.Drawing.Point(61, 4)
        Me.rbPVSatz2.Name = "rbPVSatz2"
        Me.rbPVSatz2.Size = New System.Drawing.Size(62, 17)
        Me.rbPVSatz2.TabIndex = 1
        Me.rbPVSatz2.Text = "1,95%:"
        Me.rbPVSatz2.UseVisualStyleBackColor = True
        '
        'rbPVSatz1
        '
        Me.rbPVSatz1.AutoSize = True
        Me.rbPVSatz1.Checked = True
        Me.rbPVSatz1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPVSatz1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPVSatz1.Location = New System.Drawing.Point(3, 4)
        Me.rbPVSatz1.Name = "rbPVSatz1"
        Me.rbPVSatz1.Size = New System.Drawing.Size(52, 17)
        Me.rbPVSatz1.TabIndex = 0
        Me.rbPVSatz1.TabStop = True
        Me.rbPVSatz1.Text = "1,7%"
        Me.rbPVSatz1.UseVisualStyleBackColor = True
        '
        'chkPflegeV
        '
        Me.chkPflegeV.AutoSize = True
        Me.chkPflegeV.Checked = True
        Me.chkPflegeV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPflegeV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPflegeV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPflegeV.Location = New System.Drawing.Point(15, 219)
        Me.chkPflegeV.Name = "chkPflegeV"
        Me.chkPflegeV.Size = New System.Drawing.Size(118, 17)
        Me.chkPflegeV.TabIndex = 26
        Me.chkPflegeV.TabStop = False
        Me.chkPflegeV.Text = "Pflegeversicherung"
        Me.chkPflegeV.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(32, 326)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(85, 13)
        Me.Label40.TabIndex = 306
        Me.Label40.Text = "Abzüge gesamt:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(354, 326)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 13)
        Me.Label60.TabIndex = 305
        Me.Label60.Text = "€"
        '
        'txtSummeAbzüge
        '
        Me.txtSummeAbzüge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeAbzüge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeAbzüge.Location = New System.Drawing.Point(260, 326)
        Me.txtSummeAbzüge.Name = "txtSummeAbzüge"
        Me.txtSummeAbzüge.ReadOnly = True
        Me.txtSummeAbzüge.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeAbzüge.TabIndex = 304
        Me.txtSummeAbzüge.TabStop = False
        Me.txtSummeAbzüge.Text = "2323424"
        Me.txtSummeAbzüge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbStKl
        '
        Me.cbStKl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStKl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbStKl.FormattingEnabled = True
        Me.cbStKl.Items.AddRange(New Object() {"I", "II", "III", "IV", "V", "VI"})
        Me.cbStKl.Location = New System.Drawing.Point(132, 30)
        Me.cbStKl.Name = "cbStKl"
        Me.cbStKl.Size = New System.Drawing.Size(37, 21)
        Me.cbStKl.TabIndex = 19
        Me.cbStKl.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(31, 470)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(552, 186)
        Me.TabControl1.TabIndex = 297
        Me.TabControl1.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtBSatzRV)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtBBGKV)
        Me.TabPage1.Controls.Add(Me.Label75)
        Me.TabPage1.Controls.Add(Me.txtBSatzKV)
        Me.TabPage1.Controls.Add(Me.Label81)
        Me.TabPage1.Controls.Add(Me.txtBemGPV)
        Me.TabPage1.Controls.Add(Me.Label86)
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label71)
        Me.TabPage1.Controls.Add(Me.txtBBGPV)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.txtBBGAV)
        Me.TabPage1.Controls.Add(Me.Label73)
        Me.TabPage1.Controls.Add(Me.txtBBGRV)
        Me.TabPage1.Controls.Add(Me.Label74)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.txtKVSonderbeitragSatz)
        Me.TabPage1.Controls.Add(Me.Label77)
        Me.TabPage1.Controls.Add(Me.txtBSatzPV)
        Me.TabPage1.Controls.Add(Me.Label78)
        Me.TabPage1.Controls.Add(Me.txtBSatzAV)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.Label80)
        Me.TabPage1.Controls.Add(Me.Label83)
        Me.TabPage1.Controls.Add(Me.txtBemGKV)
        Me.TabPage1.Controls.Add(Me.Label84)
        Me.TabPage1.Controls.Add(Me.txtBemGAV)
        Me.TabPage1.Controls.Add(Me.Label85)
        Me.TabPage1.Controls.Add(Me.txtBemGRV)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(544, 160)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Details Sozialversicherung"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtBSatzRV
        '
        Me.txtBSatzRV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBSatzRV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSatzRV.Location = New System.Drawing.Point(295, 41)
        Me.txtBSatzRV.Name = "txtBSatzRV"
        Me.txtBSatzRV.ReadOnly = True
        Me.txtBSatzRV.Size = New System.Drawing.Size(88, 14)
        Me.txtBSatzRV.TabIndex = 293
        Me.txtBSatzRV.TabStop = False
        Me.txtBSatzRV.Text = "2323424"
        Me.txtBSatzRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(8, 88)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(103, 13)
        Me.Label65.TabIndex = 292
        Me.Label65.Text = "Pflegeversicherung:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(511, 110)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 291
        Me.Label20.Text = "€"
        '
        'txtBBGKV
        '
        Me.txtBBGKV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBBGKV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBBGKV.Location = New System.Drawing.Point(418, 109)
        Me.txtBBGKV.Name = "txtBBGKV"
        Me.txtBBGKV.ReadOnly = True
        Me.txtBBGKV.Size = New System.Drawing.Size(88, 14)
        Me.txtBBGKV.TabIndex = 290
        Me.txtBBGKV.TabStop = False
        Me.txtBBGKV.Text = "2323424"
        Me.txtBBGKV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(389, 109)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(18, 13)
        Me.Label75.TabIndex = 289
        Me.Label75.Text = "%"
        '
        'txtBSatzKV
        '
        Me.txtBSatzKV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBSatzKV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSatzKV.Location = New System.Drawing.Point(295, 109)
        Me.txtBSatzKV.Name = "txtBSatzKV"
        Me.txtBSatzKV.ReadOnly = True
        Me.txtBSatzKV.Size = New System.Drawing.Size(88, 14)
        Me.txtBSatzKV.TabIndex = 288
        Me.txtBSatzKV.TabStop = False
        Me.txtBSatzKV.Text = "2323424"
        Me.txtBSatzKV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(267, 109)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(13, 13)
        Me.Label81.TabIndex = 287
        Me.Label81.Text = "€"
        '
        'txtBemGPV
        '
        Me.txtBemGPV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemGPV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemGPV.Location = New System.Drawing.Point(173, 88)
        Me.txtBemGPV.Name = "txtBemGPV"
        Me.txtBemGPV.ReadOnly = True
        Me.txtBemGPV.Size = New System.Drawing.Size(88, 14)
        Me.txtBemGPV.TabIndex = 286
        Me.txtBemGPV.TabStop = False
        Me.txtBemGPV.Text = "2323424"
        Me.txtBemGPV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(8, 131)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(165, 13)
        Me.Label86.TabIndex = 285
        Me.Label86.Text = "KV-Sonderbeitrag (ab 1.7.2005):"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(8, 109)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(108, 13)
        Me.Label66.TabIndex = 284
        Me.Label66.Text = "Krankenversicherung"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(8, 65)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(132, 13)
        Me.Label64.TabIndex = 282
        Me.Label64.Text = "Arbeitslosenversicherung:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 13)
        Me.Label15.TabIndex = 281
        Me.Label15.Text = "Rentenversicherung:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(206, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 26)
        Me.Label9.TabIndex = 280
        Me.Label9.Text = "Betragsbem.-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "grundlage"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(510, 89)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(13, 13)
        Me.Label71.TabIndex = 275
        Me.Label71.Text = "€"
        '
        'txtBBGPV
        '
        Me.txtBBGPV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBBGPV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBBGPV.Location = New System.Drawing.Point(417, 88)
        Me.txtBBGPV.Name = "txtBBGPV"
        Me.txtBBGPV.ReadOnly = True
        Me.txtBBGPV.Size = New System.Drawing.Size(88, 14)
        Me.txtBBGPV.TabIndex = 274
        Me.txtBBGPV.TabStop = False
        Me.txtBBGPV.Text = "2323424"
        Me.txtBBGPV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(509, 66)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(13, 13)
        Me.Label72.TabIndex = 273
        Me.Label72.Text = "€"
        '
        'txtBBGAV
        '
        Me.txtBBGAV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBBGAV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBBGAV.Location = New System.Drawing.Point(417, 65)
        Me.txtBBGAV.Name = "txtBBGAV"
        Me.txtBBGAV.ReadOnly = True
        Me.txtBBGAV.Size = New System.Drawing.Size(88, 14)
        Me.txtBBGAV.TabIndex = 272
        Me.txtBBGAV.TabStop = False
        Me.txtBBGAV.Text = "2323424"
        Me.txtBBGAV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(510, 43)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(13, 13)
        Me.Label73.TabIndex = 271
        Me.Label73.Text = "€"
        '
        'txtBBGRV
        '
        Me.txtBBGRV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBBGRV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBBGRV.Location = New System.Drawing.Point(417, 42)
        Me.txtBBGRV.Name = "txtBBGRV"
        Me.txtBBGRV.ReadOnly = True
        Me.txtBBGRV.Size = New System.Drawing.Size(88, 14)
        Me.txtBBGRV.TabIndex = 270
        Me.txtBBGRV.TabStop = False
        Me.txtBBGRV.Text = "2323424"
        Me.txtBBGRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(443, 4)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(87, 26)
        Me.Label74.TabIndex = 269
        Me.Label74.Text = "Beitragsbem.-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "grenze"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(389, 131)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(18, 13)
        Me.Label76.TabIndex = 266
        Me.Label76.Text = "%"
        '
        'txtKVSonderbeitragSatz
        '
        Me.txtKVSonderbeitragSatz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVSonderbeitragSatz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVSonderbeitragSatz.Location = New System.Drawing.Point(295, 131)
        Me.txtKVSonderbeitragSatz.Name = "txtKVSonderbeitragSatz"
        Me.txtKVSonderbeitragSatz.ReadOnly = True
        Me.txtKVSonderbeitragSatz.Size = New System.Drawing.Size(88, 14)
        Me.txtKVSonderbeitragSatz.TabIndex = 265
        Me.txtKVSonderbeitragSatz.TabStop = False
        Me.txtKVSonderbeitragSatz.Text = "2323424"
        Me.txtKVSonderbeitragSatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(389, 88)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(18, 13)
        Me.Label77.TabIndex = 264
        Me.Label77.Text = "%"
        '
        'txtBSatzPV
        '
        Me.txtBSatzPV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBSatzPV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSatzPV.Location = New System.Drawing.Point(295, 88)
        Me.txtBSatzPV.Name = "txtBSatzPV"
        Me.txtBSatzPV.ReadOnly = True
        Me.txtBSatzPV.Size = New System.Drawing.Size(88, 14)
        Me.txtBSatzPV.TabIndex = 263
        Me.txtBSatzPV.TabStop = False
        Me.txtBSatzPV.Text = "2323424"
        Me.txtBSatzPV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(388, 65)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(18, 13)
        Me.Label78.TabIndex = 262
        Me.Label78.Text = "%"
        '
        'txtBSatzAV
        '
        Me.txtBSatzAV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBSatzAV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSatzAV.Location = New System.Drawing.Point(294, 65)
        Me.txtBSatzAV.Name = "txtBSatzAV"
        Me.txtBSatzAV.ReadOnly = True
        Me.txtBSatzAV.Size = New System.Drawing.Size(88, 14)
        Me.txtBSatzAV.TabIndex = 261
        Me.txtBSatzAV.TabStop = False
        Me.txtBSatzAV.Text = "2323424"
        Me.txtBSatzAV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(389, 42)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(18, 13)
        Me.Label79.TabIndex = 260
        Me.Label79.Text = "%"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(327, 4)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(78, 13)
        Me.Label80.TabIndex = 258
        Me.Label80.Text = "Beitragssatz"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(267, 88)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(13, 13)
        Me.Label83.TabIndex = 253
        Me.Label83.Text = "€"
        '
        'txtBemGKV
        '
        Me.txtBemGKV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemGKV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemGKV.Location = New System.Drawing.Point(173, 109)
        Me.txtBemGKV.Name = "txtBemGKV"
        Me.txtBemGKV.ReadOnly = True
        Me.txtBemGKV.Size = New System.Drawing.Size(88, 14)
        Me.txtBemGKV.TabIndex = 252
        Me.txtBemGKV.TabStop = False
        Me.txtBemGKV.Text = "2323424"
        Me.txtBemGKV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(266, 65)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(13, 13)
        Me.Label84.TabIndex = 251
        Me.Label84.Text = "€"
        '
        'txtBemGAV
        '
        Me.txtBemGAV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemGAV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemGAV.Location = New System.Drawing.Point(173, 65)
        Me.txtBemGAV.Name = "txtBemGAV"
        Me.txtBemGAV.ReadOnly = True
        Me.txtBemGAV.Size = New System.Drawing.Size(88, 14)
        Me.txtBemGAV.TabIndex = 250
        Me.txtBemGAV.TabStop = False
        Me.txtBemGAV.Text = "2323424"
        Me.txtBemGAV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(266, 42)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(13, 13)
        Me.Label85.TabIndex = 249
        Me.Label85.Text = "€"
        '
        'txtBemGRV
        '
        Me.txtBemGRV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemGRV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemGRV.Location = New System.Drawing.Point(172, 42)
        Me.txtBemGRV.Name = "txtBemGRV"
        Me.txtBemGRV.ReadOnly = True
        Me.txtBemGRV.Size = New System.Drawing.Size(88, 14)
        Me.txtBemGRV.TabIndex = 248
        Me.txtBemGRV.TabStop = False
        Me.txtBemGRV.Text = "2323424"
        Me.txtBemGRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label97)
        Me.TabPage2.Controls.Add(Me.Label98)
        Me.TabPage2.Controls.Add(Me.txtMaßstab)
        Me.TabPage2.Controls.Add(Me.Label95)
        Me.TabPage2.Controls.Add(Me.Label96)
        Me.TabPage2.Controls.Add(Me.txtVFBGesamt)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.TabPage2.Controls.Add(Me.Label88)
        Me.TabPage2.Controls.Add(Me.Label89)
        Me.TabPage2.Controls.Add(Me.Label90)
        Me.TabPage2.Controls.Add(Me.Label91)
        Me.TabPage2.Controls.Add(Me.txtAltersEB)
        Me.TabPage2.Controls.Add(Me.Label92)
        Me.TabPage2.Controls.Add(Me.txtVorsorgepauschale)
        Me.TabPage2.Controls.Add(Me.Label93)
        Me.TabPage2.Controls.Add(Me.txtZuschlag)
        Me.TabPage2.Controls.Add(Me.Label94)
        Me.TabPage2.Controls.Add(Me.txtVersorgungsFB)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(544, 160)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Details Lohnsteuer"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(6, 19)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(304, 13)
        Me.Label59.TabIndex = 305
        Me.Label59.Text = "Anteilige Beträge für den eingestellten Lohnzahlungszeitraum:"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(6, 114)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(103, 13)
        Me.Label97.TabIndex = 303
        Me.Label97.Text = "Maßstablohnsteuer:"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(230, 114)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(13, 13)
        Me.Label98.TabIndex = 302
        Me.Label98.Text = "€"
        '
        'txtMaßstab
        '
        Me.txtMaßstab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMaßstab.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaßstab.Location = New System.Drawing.Point(136, 114)
        Me.txtMaßstab.Name = "txtMaßstab"
        Me.txtMaßstab.ReadOnly = True
        Me.txtMaßstab.Size = New System.Drawing.Size(88, 14)
        Me.txtMaßstab.TabIndex = 301
        Me.txtMaßstab.TabStop = False
        Me.txtMaßstab.Text = "2323424"
        Me.txtMaßstab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(258, 114)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(176, 13)
        Me.Label95.TabIndex = 300
        Me.Label95.Text = "Summe VersorgungsFB + Zuschlag:"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(525, 113)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(13, 13)
        Me.Label96.TabIndex = 299
        Me.Label96.Text = "€"
        '
        'txtVFBGesamt
        '
        Me.txtVFBGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBGesamt.Location = New System.Drawing.Point(432, 113)
        Me.txtVFBGesamt.Name = "txtVFBGesamt"
        Me.txtVFBGesamt.ReadOnly = True
        Me.txtVFBGesamt.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBGesamt.TabIndex = 298
        Me.txtVFBGesamt.TabStop = False
        Me.txtVFBGesamt.Text = "2323424"
        Me.txtVFBGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(6, 79)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(127, 13)
        Me.Label87.TabIndex = 297
        Me.Label87.Text = "Altersentlastungsbetrag:"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(6, 44)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(102, 13)
        Me.Label88.TabIndex = 296
        Me.Label88.Text = "Vorsorgepauschale:"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(258, 79)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(53, 13)
        Me.Label89.TabIndex = 295
        Me.Label89.Text = "Zuschlag:"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(258, 44)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(119, 13)
        Me.Label90.TabIndex = 294
        Me.Label90.Text = "Versorgungsfreibetrag:"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(230, 79)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(13, 13)
        Me.Label91.TabIndex = 293
        Me.Label91.Text = "€"
        '
        'txtAltersEB
        '
        Me.txtAltersEB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAltersEB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAltersEB.Location = New System.Drawing.Point(136, 79)
        Me.txtAltersEB.Name = "txtAltersEB"
        Me.txtAltersEB.ReadOnly = True
        Me.txtAltersEB.Size = New System.Drawing.Size(88, 14)
        Me.txtAltersEB.TabIndex = 292
        Me.txtAltersEB.TabStop = False
        Me.txtAltersEB.Text = "2323424"
        Me.txtAltersEB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(230, 44)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(13, 13)
        Me.Label92.TabIndex = 291
        Me.Label92.Text = "€"
        '
        'txtVorsorgepauschale
        '
        Me.txtVorsorgepauschale.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVorsorgepauschale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVorsorgepauschale.Location = New System.Drawing.Point(136, 44)
        Me.txtVorsorgepauschale.Name = "txtVorsorgepauschale"
        Me.txtVorsorgepauschale.ReadOnly = True
        Me.txtVorsorgepauschale.Size = New System.Drawing.Size(88, 14)
        Me.txtVorsorgepauschale.TabIndex = 290
        Me.txtVorsorgepauschale.TabStop = False
        Me.txtVorsorgepauschale.Text = "2323424"
        Me.txtVorsorgepauschale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(525, 79)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(13, 13)
        Me.Label93.TabIndex = 289
        Me.Label93.Text = "€"
        '
        'txtZuschlag
        '
        Me.txtZuschlag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZuschlag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZuschlag.Location = New System.Drawing.Point(432, 79)
        Me.txtZuschlag.Name = "txtZuschlag"
        Me.txtZuschlag.ReadOnly = True
        Me.txtZuschlag.Size = New System.Drawing.Size(88, 14)
        Me.txtZuschlag.TabIndex = 288
        Me.txtZuschlag.TabStop = False
        Me.txtZuschlag.Text = "2323424"
        Me.txtZuschlag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(525, 43)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(13, 13)
        Me.Label94.TabIndex = 287
        Me.Label94.Text = "€"
        '
        'txtVersorgungsFB
        '
        Me.txtVersorgungsFB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVersorgungsFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersorgungsFB.Location = New System.Drawing.Point(432, 43)
        Me.txtVersorgungsFB.Name = "txtVersorgungsFB"
        Me.txtVersorgungsFB.ReadOnly = True
        Me.txtVersorgungsFB.Size = New System.Drawing.Size(88, 14)
        Me.txtVersorgungsFB.TabIndex = 286
        Me.txtVersorgungsFB.TabStop = False
        Me.txtVersorgungsFB.Text = "2323424"
        Me.txtVersorgungsFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSonderbeitrag
        '
        Me.lblSonderbeitrag.AutoSize = True
        Me.lblSonderbeitrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSonderbeitrag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSonderbeitrag.Location = New System.Drawing.Point(32, 269)
        Me.lblSonderbeitrag.Name = "lblSonderbeitrag"
        Me.lblSonderbeitrag.Size = New System.Drawing.Size(95, 13)
        Me.lblSonderbeitrag.TabIndex = 293
        Me.lblSonderbeitrag.Text = "KV-Sonderbeitrag:"
        '
        'txtGesamtAnteil
        '
        Me.txtGesamtAnteil.AutoSize = True
        Me.txtGesamtAnteil.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtAnteil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtGesamtAnteil.Location = New System.Drawing.Point(403, 369)
        Me.txtGesamtAnteil.Name = "txtGesamtAnteil"
        Me.txtGesamtAnteil.Size = New System.Drawing.Size(164, 13)
        Me.txtGesamtAnteil.TabIndex = 287
        Me.txtGesamtAnteil.Text = "(ist 30,0% v.H. des Bruttolohns)"
        '
        'chkLohnsteuer
        '
        Me.chkLohnsteuer.AutoSize = True
        Me.chkLohnsteuer.Checked = True
        Me.chkLohnsteuer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLohnsteuer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLohnsteuer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLohnsteuer.Location = New System.Drawing.Point(15, 32)
        Me.chkLohnsteuer.Name = "chkLohnsteuer"
        Me.chkLohnsteuer.Size = New System.Drawing.Size(118, 17)
        Me.chkLohnsteuer.TabIndex = 14
        Me.chkLohnsteuer.TabStop = False
        Me.chkLohnsteuer.Text = "Lohnsteuer für StKl"
        Me.chkLohnsteuer.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(353, 33)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(13, 13)
        Me.Label30.TabIndex = 281
        Me.Label30.Text = "€"
        '
        'txtLSt
        '
        Me.txtLSt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSt.Location = New System.Drawing.Point(259, 33)
        Me.txtLSt.Name = "txtLSt"
        Me.txtLSt.ReadOnly = True
        Me.txtLSt.Size = New System.Drawing.Size(88, 14)
        Me.txtLSt.TabIndex = 280
        Me.txtLSt.TabStop = False
        Me.txtLSt.Text = "2323424"
        Me.txtLSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(353, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 13)
        Me.Label29.TabIndex = 279
        Me.Label29.Text = "€"
        '
        'txtSolZ
        '
        Me.txtSolZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSolZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolZ.Location = New System.Drawing.Point(259, 56)
        Me.txtSolZ.Name = "txtSolZ"
        Me.txtSolZ.ReadOnly = True
        Me.txtSolZ.Size = New System.Drawing.Size(88, 14)
        Me.txtSolZ.TabIndex = 278
        Me.txtSolZ.TabStop = False
        Me.txtSolZ.Text = "2323424"
        Me.txtSolZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(353, 80)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 277
        Me.Label26.Text = "€"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(353, 106)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 13)
        Me.Label24.TabIndex = 276
        Me.Label24.Text = "€"
        '
        'txtKiSt
        '
        Me.txtKiSt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiSt.Location = New System.Drawing.Point(259, 79)
        Me.txtKiSt.Name = "txtKiSt"
        Me.txtKiSt.ReadOnly = True
        Me.txtKiSt.Size = New System.Drawing.Size(88, 14)
        Me.txtKiSt.TabIndex = 275
        Me.txtKiSt.TabStop = False
        Me.txtKiSt.Text = "2323424"
        Me.txtKiSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSummeSteuer
        '
        Me.txtSummeSteuer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeSteuer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeSteuer.Location = New System.Drawing.Point(259, 105)
        Me.txtSummeSteuer.Name = "txtSummeSteuer"
        Me.txtSummeSteuer.ReadOnly = True
        Me.txtSummeSteuer.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeSteuer.TabIndex = 274
        Me.txtSummeSteuer.TabStop = False
        Me.txtSummeSteuer.Text = "2323424"
        Me.txtSummeSteuer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(32, 105)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(101, 13)
        Me.Label27.TabIndex = 273
        Me.Label27.Text = "Steuern gesamt:"
        '
        'chkKiSt
        '
        Me.chkKiSt.AutoSize = True
        Me.chkKiSt.Checked = True
        Me.chkKiSt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKiSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKiSt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKiSt.Location = New System.Drawing.Point(15, 77)
        Me.chkKiSt.Name = "chkKiSt"
        Me.chkKiSt.Size = New System.Drawing.Size(92, 17)
        Me.chkKiSt.TabIndex = 21
        Me.chkKiSt.TabStop = False
        Me.chkKiSt.Text = "Kirchensteuer"
        Me.chkKiSt.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label28)
        Me.Panel10.Controls.Add(Me.rbKiSt9)
        Me.Panel10.Controls.Add(Me.rbKiSt8)
        Me.Panel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel10.Location = New System.Drawing.Point(108, 74)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(111, 25)
        Me.Panel10.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(105, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(0, 13)
        Me.Label28.TabIndex = 85
        '
        'rbKiSt9
        '
        Me.rbKiSt9.AutoSize = True
        Me.rbKiSt9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKiSt9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbKiSt9.Location = New System.Drawing.Point(50, 2)
        Me.rbKiSt9.Name = "rbKiSt9"
        Me.rbKiSt9.Size = New System.Drawing.Size(49, 17)
        Me.rbKiSt9.TabIndex = 1
        Me.rbKiSt9.Text = "9 %:"
        Me.rbKiSt9.UseVisualStyleBackColor = True
        '
        'rbKiSt8
        '
        Me.rbKiSt8.AutoSize = True
        Me.rbKiSt8.Checked = True
        Me.rbKiSt8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKiSt8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbKiSt8.Location = New System.Drawing.Point(2, 2)
        Me.rbKiSt8.Name = "rbKiSt8"
        Me.rbKiSt8.Size = New System.Drawing.Size(45, 17)
        Me.rbKiSt8.TabIndex = 0
        Me.rbKiSt8.TabStop = True
        Me.rbKiSt8.Text = "8 %"
        Me.rbKiSt8.UseVisualStyleBackColor = True
        '
        'chkSolZ
        '
        Me.chkSolZ.AutoSize = True
        Me.chkSolZ.Checked = True
        Me.chkSolZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSolZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSolZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSolZ.Location = New System.Drawing.Point(15, 55)
        Me.chkSolZ.Name = "chkSolZ"
        Me.chkSolZ.Size = New System.Drawing.Size(154, 17)
        Me.chkSolZ.TabIndex = 20
        Me.chkSolZ.TabStop = False
        Me.chkSolZ.Text = "Solidaritätszuschlag 5,5%:"
        Me.chkSolZ.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(475, 403)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(14, 13)
        Me.Label69.TabIndex = 269
        Me.Label69.Text = "€"
        '
        'txtGratifikationskosten
        '
        Me.txtGratifikationskosten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGratifikationskosten.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGratifikationskosten.Location = New System.Drawing.Point(383, 402)
        Me.txtGratifikationskosten.Name = "txtGratifikationskosten"
        Me.txtGratifikationskosten.ReadOnly = True
        Me.txtGratifikationskosten.Size = New System.Drawing.Size(88, 14)
        Me.txtGratifikationskosten.TabIndex = 268
        Me.txtGratifikationskosten.TabStop = False
        Me.txtGratifikationskosten.Text = "2323424"
        Me.txtGratifikationskosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(32, 404)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(126, 13)
        Me.Label70.TabIndex = 267
        Me.Label70.Text = "Gratifikationskosten:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(353, 369)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(14, 13)
        Me.Label61.TabIndex = 257
        Me.Label61.Text = "€"
        '
        'txtNettogratifikation
        '
        Me.txtNettogratifikation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNettogratifikation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNettogratifikation.Location = New System.Drawing.Point(259, 369)
        Me.txtNettogratifikation.Name = "txtNettogratifikation"
        Me.txtNettogratifikation.ReadOnly = True
        Me.txtNettogratifikation.Size = New System.Drawing.Size(88, 14)
        Me.txtNettogratifikation.TabIndex = 256
        Me.txtNettogratifikation.TabStop = False
        Me.txtNettogratifikation.Text = "2323424"
        Me.txtNettogratifikation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(32, 369)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(111, 13)
        Me.Label62.TabIndex = 255
        Me.Label62.Text = "Nettogratifikation:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(589, 290)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(14, 13)
        Me.Label51.TabIndex = 254
        Me.Label51.Text = "€"
        '
        'txtSummeAGAN
        '
        Me.txtSummeAGAN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeAGAN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeAGAN.Location = New System.Drawing.Point(495, 290)
        Me.txtSummeAGAN.Name = "txtSummeAGAN"
        Me.txtSummeAGAN.ReadOnly = True
        Me.txtSummeAGAN.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeAGAN.TabIndex = 253
        Me.txtSummeAGAN.TabStop = False
        Me.txtSummeAGAN.Text = "2323424"
        Me.txtSummeAGAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(475, 290)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(14, 13)
        Me.Label52.TabIndex = 252
        Me.Label52.Text = "€"
        '
        'txtSummeAGA
        '
        Me.txtSummeAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeAGA.Location = New System.Drawing.Point(383, 290)
        Me.txtSummeAGA.Name = "txtSummeAGA"
        Me.txtSummeAGA.ReadOnly = True
        Me.txtSummeAGA.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeAGA.TabIndex = 251
        Me.txtSummeAGA.TabStop = False
        Me.txtSummeAGA.Text = "2323424"
        Me.txtSummeAGA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(354, 290)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(14, 13)
        Me.Label53.TabIndex = 250
        Me.Label53.Text = "€"
        '
        'txtSummeSV
        '
        Me.txtSummeSV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeSV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeSV.Location = New System.Drawing.Point(260, 290)
        Me.txtSummeSV.Name = "txtSummeSV"
        Me.txtSummeSV.ReadOnly = True
        Me.txtSummeSV.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeSV.TabIndex = 249
        Me.txtSummeSV.TabStop = False
        Me.txtSummeSV.Text = "2323424"
        Me.txtSummeSV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(32, 290)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(163, 13)
        Me.Label54.TabIndex = 248
        Me.Label54.Text = "Sozialversicherung gesamt:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(589, 269)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(13, 13)
        Me.Label45.TabIndex = 247
        Me.Label45.Text = "€"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(589, 245)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(13, 13)
        Me.Label46.TabIndex = 245
        Me.Label46.Text = "€"
        '
        'txtKVSonderbeitragGesamt
        '
        Me.txtKVSonderbeitragGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVSonderbeitragGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVSonderbeitragGesamt.Location = New System.Drawing.Point(495, 269)
        Me.txtKVSonderbeitragGesamt.Name = "txtKVSonderbeitragGesamt"
        Me.txtKVSonderbeitragGesamt.ReadOnly = True
        Me.txtKVSonderbeitragGesamt.Size = New System.Drawing.Size(88, 14)
        Me.txtKVSonderbeitragGesamt.TabIndex = 244
        Me.txtKVSonderbeitragGesamt.TabStop = False
        Me.txtKVSonderbeitragGesamt.Text = "2323424"
        Me.txtKVSonderbeitragGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(589, 221)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(13, 13)
        Me.Label47.TabIndex = 243
        Me.Label47.Text = "€"
        '
        'txtKrankenVGesamt
        '
        Me.txtKrankenVGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKrankenVGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKrankenVGesamt.Location = New System.Drawing.Point(495, 245)
        Me.txtKrankenVGesamt.Name = "txtKrankenVGesamt"
        Me.txtKrankenVGesamt.ReadOnly = True
        Me.txtKrankenVGesamt.Size = New System.Drawing.Size(88, 14)
        Me.txtKrankenVGesamt.TabIndex = 242
        Me.txtKrankenVGesamt.TabStop = False
        Me.txtKrankenVGesamt.Text = "2323424"
        Me.txtKrankenVGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(589, 198)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(13, 13)
        Me.Label48.TabIndex = 241
        Me.Label48.Text = "€"
        '
        'txtALUGesamt
        '
        Me.txtALUGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtALUGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtALUGesamt.Location = New System.Drawing.Point(495, 198)
        Me.txtALUGesamt.Name = "txtALUGesamt"
        Me.txtALUGesamt.ReadOnly = True
        Me.txtALUGesamt.Size = New System.Drawing.Size(88, 14)
        Me.txtALUGesamt.TabIndex = 240
        Me.txtALUGesamt.TabStop = False
        Me.txtALUGesamt.Text = "2323424"
        Me.txtALUGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(589, 175)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(13, 13)
        Me.Label49.TabIndex = 239
        Me.Label49.Text = "€"
        '
        'txtRentenVGesamt
        '
        Me.txtRentenVGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRentenVGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRentenVGesamt.Location = New System.Drawing.Point(495, 175)
        Me.txtRentenVGesamt.Name = "txtRentenVGesamt"
        Me.txtRentenVGesamt.ReadOnly = True
        Me.txtRentenVGesamt.Size = New System.Drawing.Size(88, 14)
        Me.txtRentenVGesamt.TabIndex = 238
        Me.txtRentenVGesamt.TabStop = False
        Me.txtRentenVGesamt.Text = "2323424"
        Me.txtRentenVGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(552, 159)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(51, 13)
        Me.Label50.TabIndex = 237
        Me.Label50.Text = "Gesamt"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(475, 245)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 232
        Me.Label41.Text = "€"
        '
        'txtKrankenVAGA
        '
        Me.txtKrankenVAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKrankenVAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKrankenVAGA.Location = New System.Drawing.Point(383, 245)
        Me.txtKrankenVAGA.Name = "txtKrankenVAGA"
        Me.txtKrankenVAGA.ReadOnly = True
        Me.txtKrankenVAGA.Size = New System.Drawing.Size(88, 14)
        Me.txtKrankenVAGA.TabIndex = 231
        Me.txtKrankenVAGA.TabStop = False
        Me.txtKrankenVAGA.Text = "2323424"
        Me.txtKrankenVAGA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(475, 198)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 13)
        Me.Label42.TabIndex = 230
        Me.Label42.Text = "€"
        '
        'txtALUAGA
        '
        Me.txtALUAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtALUAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtALUAGA.Location = New System.Drawing.Point(383, 198)
        Me.txtALUAGA.Name = "txtALUAGA"
        Me.txtALUAGA.ReadOnly = True
        Me.txtALUAGA.Size = New System.Drawing.Size(88, 14)
        Me.txtALUAGA.TabIndex = 229
        Me.txtALUAGA.TabStop = False
        Me.txtALUAGA.Text = "2323424"
        Me.txtALUAGA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(475, 175)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 228
        Me.Label43.Text = "€"
        '
        'txtRentenVAGA
        '
        Me.txtRentenVAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRentenVAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRentenVAGA.Location = New System.Drawing.Point(383, 175)
        Me.txtRentenVAGA.Name = "txtRentenVAGA"
        Me.txtRentenVAGA.ReadOnly = True
        Me.txtRentenVAGA.Size = New System.Drawing.Size(88, 14)
        Me.txtRentenVAGA.TabIndex = 227
        Me.txtRentenVAGA.TabStop = False
        Me.txtRentenVAGA.Text = "2323424"
        Me.txtRentenVAGA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(416, 159)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 13)
        Me.Label44.TabIndex = 226
        Me.Label44.Text = "Arbeitgeber"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(354, 269)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 223
        Me.Label37.Text = "€"
        '
        'txtKVSonderbeitrag
        '
        Me.txtKVSonderbeitrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVSonderbeitrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVSonderbeitrag.Location = New System.Drawing.Point(260, 269)
        Me.txtKVSonderbeitrag.Name = "txtKVSonderbeitrag"
        Me.txtKVSonderbeitrag.ReadOnly = True
        Me.txtKVSonderbeitrag.Size = New System.Drawing.Size(88, 14)
        Me.txtKVSonderbeitrag.TabIndex = 222
        Me.txtKVSonderbeitrag.TabStop = False
        Me.txtKVSonderbeitrag.Text = "2323424"
        Me.txtKVSonderbeitrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(354, 245)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 221
        Me.Label36.Text = "€"
        '
        'txtKrankenV
        '
        Me.txtKrankenV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKrankenV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKrankenV.Location = New System.Drawing.Point(260, 245)
        Me.txtKrankenV.Name = "txtKrankenV"
        Me.txtKrankenV.ReadOnly = True
        Me.txtKrankenV.Size = New System.Drawing.Size(88, 14)
        Me.txtKrankenV.TabIndex = 220
        Me.txtKrankenV.TabStop = False
        Me.txtKrankenV.Text = "2323424"
        Me.txtKrankenV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkKrankenV
        '
        Me.chkKrankenV.AutoSize = True
        Me.chkKrankenV.Checked = True
        Me.chkKrankenV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKrankenV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKrankenV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKrankenV.Location = New System.Drawing.Point(15, 244)
        Me.chkKrankenV.Name = "chkKrankenV"
        Me.chkKrankenV.Size = New System.Drawing.Size(167, 17)
        Me.chkKrankenV.TabIndex = 29
        Me.chkKrankenV.TabStop = False
        Me.chkKrankenV.Text = "Krankenversicherung 13,5%:"
        Me.chkKrankenV.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(353, 198)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 217
        Me.Label33.Text = "€"
        '
        'txtALU
        '
        Me.txtALU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtALU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtALU.Location = New System.Drawing.Point(259, 198)
        Me.txtALU.Name = "txtALU"
        Me.txtALU.ReadOnly = True
        Me.txtALU.Size = New System.Drawing.Size(88, 14)
        Me.txtALU.TabIndex = 216
        Me.txtALU.TabStop = False
        Me.txtALU.Text = "2323424"
        Me.txtALU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(353, 175)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 215
        Me.Label32.Text = "€"
        '
        'txtRentenV
        '
        Me.txtRentenV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRentenV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRentenV.Location = New System.Drawing.Point(259, 175)
        Me.txtRentenV.Name = "txtRentenV"
        Me.txtRentenV.ReadOnly = True
        Me.txtRentenV.Size = New System.Drawing.Size(88, 14)
        Me.txtRentenV.TabIndex = 214
        Me.txtRentenV.TabStop = False
        Me.txtRentenV.Text = "2323424"
        Me.txtRentenV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkALU
        '
        Me.chkALU.AutoSize = True
        Me.chkALU.Checked = True
        Me.chkALU.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkALU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkALU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkALU.Location = New System.Drawing.Point(15, 197)
        Me.chkALU.Name = "chkALU"
        Me.chkALU.Size = New System.Drawing.Size(181, 17)
        Me.chkALU.TabIndex = 25
        Me.chkALU.TabStop = False
        Me.chkALU.Text = "Arbeitslosenversicherung 6,5%:"
        Me.chkALU.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(282, 17)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 13)
        Me.Label31.TabIndex = 212
        Me.Label31.Text = "Arbeitnehmer"
        '
        'chkRentenV
        '
        Me.chkRentenV.AutoSize = True
        Me.chkRentenV.Checked = True
        Me.chkRentenV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRentenV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRentenV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRentenV.Location = New System.Drawing.Point(15, 174)
        Me.chkRentenV.Name = "chkRentenV"
        Me.chkRentenV.Size = New System.Drawing.Size(163, 17)
        Me.chkRentenV.TabIndex = 24
        Me.chkRentenV.TabStop = False
        Me.chkRentenV.Text = "Rentenversicherung 19,5%:"
        Me.chkRentenV.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(914, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 318
        Me.PictureBox1.TabStop = False
        '
        'frmGratifikation
        '
        Me.ClientSize = New System.Drawing.Size(1024, 642)
        Me.Controls.Add(Me.gbAusgabeSozialversicherung)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmGratifikation"
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.gbAusgabeSozialversicherung, 0)
        Me.gbAusgabeSozialversicherung.ResumeLayout(False)
        Me.gbAusgabeSozialversicherung.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.sbMonate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbAltersEB2006Jahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
