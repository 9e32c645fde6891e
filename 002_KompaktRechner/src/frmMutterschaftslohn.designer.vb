Partial Class frmMutterschaftslohn
    Inherits KompaktRechner.Standartformular

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbEinkommen = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbMaxjahr = New System.Windows.Forms.RadioButton()
        Me.rbMaxjahrkleiner1 = New System.Windows.Forms.RadioButton()
        Me.lblJahr = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.itxtEntgeltVerringert = New IntelliText.IntelliText()
        Me.lblEntgeltVerringertEingabe = New System.Windows.Forms.Label()
        Me.lblBundesland = New System.Windows.Forms.Label()
        Me.cbBundesländer = New System.Windows.Forms.ComboBox()
        Me.cbBemessungszeitraum = New System.Windows.Forms.ComboBox()
        Me.lblAusgabezeitraum = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.spTage = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.itxtEntgelt = New IntelliText.IntelliText()
        Me.lblEntgelt = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.itxtGewinneinkünfte = New IntelliText.IntelliText()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.itxtSummeEinkünfte = New IntelliText.IntelliText()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblBemessungszeitraum = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtU2Monat = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtU2Tage = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtU2Woche = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtU2Tag = New System.Windows.Forms.TextBox()
        Me.lblU2 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtAnteilGesamtMonat = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtAnteilGesamtTage = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtAnteilGesamtWoche = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtAnteilGesamtTag = New System.Windows.Forms.TextBox()
        Me.lblAnteilGesamt = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtPVMonat = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtPVTage = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtPVWoche = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtPVTag = New System.Windows.Forms.TextBox()
        Me.lblPV = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtKVMonat = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtKVTage = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtKVWoche = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtKVTag = New System.Windows.Forms.TextBox()
        Me.lblKV = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAVMonat = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAVTage = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtAVWoche = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtAVTag = New System.Windows.Forms.TextBox()
        Me.lblAV = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMutterschaftslohnMonat = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMutterschaftslohnTage = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMutterschaftslohnWoche = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMutterschaftslohnTag = New System.Windows.Forms.TextBox()
        Me.lblMutterschaftslohn = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtRVMonat = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtEntgeltVerringertMonat = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtBemessungsgrundlageMonat = New System.Windows.Forms.TextBox()
        Me.lblMonat = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtRVTage = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtRVWoche = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtRVTag = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtEntgeltVerringertTage = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtEntgeltVerringertWoche = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtEntgeltVerringertTag = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBemessungsgrundlageTage = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtBemessungsgrundlageWoche = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtBemessungsgrundlageTag = New System.Windows.Forms.TextBox()
        Me.lblRV = New System.Windows.Forms.Label()
        Me.lblEntgeltVerringert = New System.Windows.Forms.Label()
        Me.lblBemessungsgrundlage = New System.Windows.Forms.Label()
        Me.lblVariabel = New System.Windows.Forms.Label()
        Me.lblWoche = New System.Windows.Forms.Label()
        Me.lblTag = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.IntelliText4 = New IntelliText.IntelliText()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.IntelliText5 = New IntelliText.IntelliText()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gbEinkommen.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.spTage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbEinkommen
        '
        Me.gbEinkommen.Controls.Add(Me.Panel1)
        Me.gbEinkommen.Controls.Add(Me.lblJahr)
        Me.gbEinkommen.Controls.Add(Me.Label17)
        Me.gbEinkommen.Controls.Add(Me.itxtEntgeltVerringert)
        Me.gbEinkommen.Controls.Add(Me.lblEntgeltVerringertEingabe)
        Me.gbEinkommen.Controls.Add(Me.lblBundesland)
        Me.gbEinkommen.Controls.Add(Me.cbBundesländer)
        Me.gbEinkommen.Controls.Add(Me.cbBemessungszeitraum)
        Me.gbEinkommen.Controls.Add(Me.lblAusgabezeitraum)
        Me.gbEinkommen.Controls.Add(Me.Label28)
        Me.gbEinkommen.Controls.Add(Me.spTage)
        Me.gbEinkommen.Controls.Add(Me.Label5)
        Me.gbEinkommen.Controls.Add(Me.itxtEntgelt)
        Me.gbEinkommen.Controls.Add(Me.lblEntgelt)
        Me.gbEinkommen.Controls.Add(Me.Panel6)
        Me.gbEinkommen.Controls.Add(Me.lblBemessungszeitraum)
        Me.gbEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEinkommen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbEinkommen.Location = New System.Drawing.Point(12, 52)
        Me.gbEinkommen.Name = "gbEinkommen"
        Me.gbEinkommen.Size = New System.Drawing.Size(651, 258)
        Me.gbEinkommen.TabIndex = 5
        Me.gbEinkommen.TabStop = False
        Me.gbEinkommen.Text = "Angaben"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbMaxjahr)
        Me.Panel1.Controls.Add(Me.rbMaxjahrkleiner1)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(202, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(115, 53)
        Me.Panel1.TabIndex = 0
        '
        'rbMaxjahr
        '
        Me.rbMaxjahr.AutoSize = True
        Me.rbMaxjahr.Checked = True
        Me.rbMaxjahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMaxjahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbMaxjahr.Location = New System.Drawing.Point(19, 29)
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
        Me.rbMaxjahrkleiner1.Location = New System.Drawing.Point(19, 6)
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
        Me.lblJahr.Location = New System.Drawing.Point(15, 30)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(32, 13)
        Me.lblJahr.TabIndex = 171
        Me.lblJahr.Text = "Jahr:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(310, 227)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 170
        Me.Label17.Text = "€"
        '
        'itxtEntgeltVerringert
        '
        Me.itxtEntgeltVerringert.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtEntgeltVerringert.Location = New System.Drawing.Point(221, 224)
        Me.itxtEntgeltVerringert.MaxLength = 12
        Me.itxtEntgeltVerringert.Name = "itxtEntgeltVerringert"
        Me.itxtEntgeltVerringert.Size = New System.Drawing.Size(83, 21)
        Me.itxtEntgeltVerringert.TabIndex = 6
        Me.itxtEntgeltVerringert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEntgeltVerringertEingabe
        '
        Me.lblEntgeltVerringertEingabe.AutoSize = True
        Me.lblEntgeltVerringertEingabe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntgeltVerringertEingabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntgeltVerringertEingabe.Location = New System.Drawing.Point(15, 219)
        Me.lblEntgeltVerringertEingabe.Name = "lblEntgeltVerringertEingabe"
        Me.lblEntgeltVerringertEingabe.Size = New System.Drawing.Size(148, 26)
        Me.lblEntgeltVerringertEingabe.TabIndex = 169
        Me.lblEntgeltVerringertEingabe.Text = "Verringertes Entgelt während" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beschäftigungsverbot:"
        '
        'lblBundesland
        '
        Me.lblBundesland.AutoSize = True
        Me.lblBundesland.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBundesland.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBundesland.Location = New System.Drawing.Point(15, 89)
        Me.lblBundesland.Name = "lblBundesland"
        Me.lblBundesland.Size = New System.Drawing.Size(66, 13)
        Me.lblBundesland.TabIndex = 167
        Me.lblBundesland.Text = "Bundesland:"
        '
        'cbBundesländer
        '
        Me.cbBundesländer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBundesländer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBundesländer.FormattingEnabled = True
        Me.cbBundesländer.Items.AddRange(New Object() {"Baden-Württemberg", "Bayern", "Berlin Ost", "Berlin West", "Brandenburg", "Bremen", "Hamburg", "Hessen", "Mecklenburg-Vorpommern", "Niedersachsen", "Nordrhein-Westfalen", "Rheinland-Pfalz", "Saarland", "Sachsen", "Sachsen-Anhalt", "Schleswig-Holstein", "Thüringen"})
        Me.cbBundesländer.Location = New System.Drawing.Point(221, 86)
        Me.cbBundesländer.Name = "cbBundesländer"
        Me.cbBundesländer.Size = New System.Drawing.Size(147, 21)
        Me.cbBundesländer.TabIndex = 2
        Me.cbBundesländer.TabStop = False
        '
        'cbBemessungszeitraum
        '
        Me.cbBemessungszeitraum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBemessungszeitraum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBemessungszeitraum.FormattingEnabled = True
        Me.cbBemessungszeitraum.Items.AddRange(New Object() {"1 Monat", "3 Monate", "1 Woche", "13 Wochen", "1 Tag", "2 Tage", "3 Tage", "4 Tage", "5 Tage", "6 Tage"})
        Me.cbBemessungszeitraum.Location = New System.Drawing.Point(221, 116)
        Me.cbBemessungszeitraum.Name = "cbBemessungszeitraum"
        Me.cbBemessungszeitraum.Size = New System.Drawing.Size(102, 21)
        Me.cbBemessungszeitraum.TabIndex = 3
        '
        'lblAusgabezeitraum
        '
        Me.lblAusgabezeitraum.AutoSize = True
        Me.lblAusgabezeitraum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAusgabezeitraum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAusgabezeitraum.Location = New System.Drawing.Point(15, 179)
        Me.lblAusgabezeitraum.Name = "lblAusgabezeitraum"
        Me.lblAusgabezeitraum.Size = New System.Drawing.Size(182, 26)
        Me.lblAusgabezeitraum.TabIndex = 44
        Me.lblAusgabezeitraum.Text = "Zeitraum des Beschäftigungsverbots" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Tagen:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(15, 136)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(0, 13)
        Me.Label28.TabIndex = 43
        '
        'spTage
        '
        Me.spTage.BackColor = System.Drawing.SystemColors.Window
        Me.spTage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spTage.Location = New System.Drawing.Point(221, 184)
        Me.spTage.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.spTage.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.spTage.Name = "spTage"
        Me.spTage.ReadOnly = True
        Me.spTage.Size = New System.Drawing.Size(53, 21)
        Me.spTage.TabIndex = 5
        Me.spTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.spTage.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(310, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "€"
        '
        'itxtEntgelt
        '
        Me.itxtEntgelt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtEntgelt.Location = New System.Drawing.Point(221, 146)
        Me.itxtEntgelt.MaxLength = 12
        Me.itxtEntgelt.Name = "itxtEntgelt"
        Me.itxtEntgelt.Size = New System.Drawing.Size(83, 21)
        Me.itxtEntgelt.TabIndex = 4
        Me.itxtEntgelt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEntgelt
        '
        Me.lblEntgelt.AutoSize = True
        Me.lblEntgelt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntgelt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntgelt.Location = New System.Drawing.Point(15, 149)
        Me.lblEntgelt.Name = "lblEntgelt"
        Me.lblEntgelt.Size = New System.Drawing.Size(191, 13)
        Me.lblEntgelt.TabIndex = 34
        Me.lblEntgelt.Text = "Bruttoentgelt im Bemessungszeitraum:"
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
        'lblBemessungszeitraum
        '
        Me.lblBemessungszeitraum.AutoSize = True
        Me.lblBemessungszeitraum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBemessungszeitraum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBemessungszeitraum.Location = New System.Drawing.Point(15, 119)
        Me.lblBemessungszeitraum.Name = "lblBemessungszeitraum"
        Me.lblBemessungszeitraum.Size = New System.Drawing.Size(111, 13)
        Me.lblBemessungszeitraum.TabIndex = 3
        Me.lblBemessungszeitraum.Text = "Bemessungszeitraum:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.txtU2Monat)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.txtU2Tage)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.txtU2Woche)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.txtU2Tag)
        Me.GroupBox1.Controls.Add(Me.lblU2)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.txtAnteilGesamtMonat)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.txtAnteilGesamtTage)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.txtAnteilGesamtWoche)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.txtAnteilGesamtTag)
        Me.GroupBox1.Controls.Add(Me.lblAnteilGesamt)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.txtPVMonat)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.txtPVTage)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.txtPVWoche)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.txtPVTag)
        Me.GroupBox1.Controls.Add(Me.lblPV)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtKVMonat)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtKVTage)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.txtKVWoche)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.txtKVTag)
        Me.GroupBox1.Controls.Add(Me.lblKV)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtAVMonat)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtAVTage)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtAVWoche)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.txtAVTag)
        Me.GroupBox1.Controls.Add(Me.lblAV)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtMutterschaftslohnMonat)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtMutterschaftslohnTage)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtMutterschaftslohnWoche)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtMutterschaftslohnTag)
        Me.GroupBox1.Controls.Add(Me.lblMutterschaftslohn)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.txtRVMonat)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtEntgeltVerringertMonat)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtBemessungsgrundlageMonat)
        Me.GroupBox1.Controls.Add(Me.lblMonat)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtRVTage)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtRVWoche)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txtRVTag)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtEntgeltVerringertTage)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtEntgeltVerringertWoche)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtEntgeltVerringertTag)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtBemessungsgrundlageTage)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txtBemessungsgrundlageWoche)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtBemessungsgrundlageTag)
        Me.GroupBox1.Controls.Add(Me.lblRV)
        Me.GroupBox1.Controls.Add(Me.lblEntgeltVerringert)
        Me.GroupBox1.Controls.Add(Me.lblBemessungsgrundlage)
        Me.GroupBox1.Controls.Add(Me.lblVariabel)
        Me.GroupBox1.Controls.Add(Me.lblWoche)
        Me.GroupBox1.Controls.Add(Me.lblTag)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 316)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(651, 405)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ergebnis"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(287, 370)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(13, 13)
        Me.Label58.TabIndex = 191
        Me.Label58.Text = "€"
        '
        'txtU2Monat
        '
        Me.txtU2Monat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtU2Monat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU2Monat.Location = New System.Drawing.Point(193, 370)
        Me.txtU2Monat.Name = "txtU2Monat"
        Me.txtU2Monat.ReadOnly = True
        Me.txtU2Monat.Size = New System.Drawing.Size(88, 14)
        Me.txtU2Monat.TabIndex = 190
        Me.txtU2Monat.TabStop = False
        Me.txtU2Monat.Text = "2323424"
        Me.txtU2Monat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(626, 370)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(13, 13)
        Me.Label59.TabIndex = 189
        Me.Label59.Text = "€"
        '
        'txtU2Tage
        '
        Me.txtU2Tage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtU2Tage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU2Tage.Location = New System.Drawing.Point(532, 370)
        Me.txtU2Tage.Name = "txtU2Tage"
        Me.txtU2Tage.ReadOnly = True
        Me.txtU2Tage.Size = New System.Drawing.Size(88, 14)
        Me.txtU2Tage.TabIndex = 188
        Me.txtU2Tage.TabStop = False
        Me.txtU2Tage.Text = "2323424"
        Me.txtU2Tage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(400, 370)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 13)
        Me.Label60.TabIndex = 187
        Me.Label60.Text = "€"
        '
        'txtU2Woche
        '
        Me.txtU2Woche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtU2Woche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU2Woche.Location = New System.Drawing.Point(306, 370)
        Me.txtU2Woche.Name = "txtU2Woche"
        Me.txtU2Woche.ReadOnly = True
        Me.txtU2Woche.Size = New System.Drawing.Size(88, 14)
        Me.txtU2Woche.TabIndex = 186
        Me.txtU2Woche.TabStop = False
        Me.txtU2Woche.Text = "2323424"
        Me.txtU2Woche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(513, 370)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(13, 13)
        Me.Label61.TabIndex = 185
        Me.Label61.Text = "€"
        '
        'txtU2Tag
        '
        Me.txtU2Tag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtU2Tag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU2Tag.Location = New System.Drawing.Point(419, 370)
        Me.txtU2Tag.Name = "txtU2Tag"
        Me.txtU2Tag.ReadOnly = True
        Me.txtU2Tag.Size = New System.Drawing.Size(88, 14)
        Me.txtU2Tag.TabIndex = 184
        Me.txtU2Tag.TabStop = False
        Me.txtU2Tag.Text = "2323424"
        Me.txtU2Tag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblU2
        '
        Me.lblU2.AutoSize = True
        Me.lblU2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblU2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblU2.Location = New System.Drawing.Point(17, 370)
        Me.lblU2.Name = "lblU2"
        Me.lblU2.Size = New System.Drawing.Size(128, 13)
        Me.lblU2.TabIndex = 183
        Me.lblU2.Text = "U2-Erstattungsanspruch:"
        Me.lblU2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(287, 340)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(13, 13)
        Me.Label53.TabIndex = 182
        Me.Label53.Text = "€"
        '
        'txtAnteilGesamtMonat
        '
        Me.txtAnteilGesamtMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAnteilGesamtMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnteilGesamtMonat.Location = New System.Drawing.Point(193, 340)
        Me.txtAnteilGesamtMonat.Name = "txtAnteilGesamtMonat"
        Me.txtAnteilGesamtMonat.ReadOnly = True
        Me.txtAnteilGesamtMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtAnteilGesamtMonat.TabIndex = 181
        Me.txtAnteilGesamtMonat.TabStop = False
        Me.txtAnteilGesamtMonat.Text = "2323424"
        Me.txtAnteilGesamtMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(626, 340)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(13, 13)
        Me.Label54.TabIndex = 180
        Me.Label54.Text = "€"
        '
        'txtAnteilGesamtTage
        '
        Me.txtAnteilGesamtTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAnteilGesamtTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnteilGesamtTage.Location = New System.Drawing.Point(532, 340)
        Me.txtAnteilGesamtTage.Name = "txtAnteilGesamtTage"
        Me.txtAnteilGesamtTage.ReadOnly = True
        Me.txtAnteilGesamtTage.Size = New System.Drawing.Size(88, 14)
        Me.txtAnteilGesamtTage.TabIndex = 179
        Me.txtAnteilGesamtTage.TabStop = False
        Me.txtAnteilGesamtTage.Text = "2323424"
        Me.txtAnteilGesamtTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(400, 340)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(13, 13)
        Me.Label55.TabIndex = 178
        Me.Label55.Text = "€"
        '
        'txtAnteilGesamtWoche
        '
        Me.txtAnteilGesamtWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAnteilGesamtWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnteilGesamtWoche.Location = New System.Drawing.Point(306, 340)
        Me.txtAnteilGesamtWoche.Name = "txtAnteilGesamtWoche"
        Me.txtAnteilGesamtWoche.ReadOnly = True
        Me.txtAnteilGesamtWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtAnteilGesamtWoche.TabIndex = 177
        Me.txtAnteilGesamtWoche.TabStop = False
        Me.txtAnteilGesamtWoche.Text = "2323424"
        Me.txtAnteilGesamtWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(513, 340)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(13, 13)
        Me.Label56.TabIndex = 176
        Me.Label56.Text = "€"
        '
        'txtAnteilGesamtTag
        '
        Me.txtAnteilGesamtTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAnteilGesamtTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnteilGesamtTag.Location = New System.Drawing.Point(419, 340)
        Me.txtAnteilGesamtTag.Name = "txtAnteilGesamtTag"
        Me.txtAnteilGesamtTag.ReadOnly = True
        Me.txtAnteilGesamtTag.Size = New System.Drawing.Size(88, 14)
        Me.txtAnteilGesamtTag.TabIndex = 175
        Me.txtAnteilGesamtTag.TabStop = False
        Me.txtAnteilGesamtTag.Text = "2323424"
        Me.txtAnteilGesamtTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAnteilGesamt
        '
        Me.lblAnteilGesamt.AutoSize = True
        Me.lblAnteilGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnteilGesamt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnteilGesamt.Location = New System.Drawing.Point(17, 340)
        Me.lblAnteilGesamt.Name = "lblAnteilGesamt"
        Me.lblAnteilGesamt.Size = New System.Drawing.Size(151, 13)
        Me.lblAnteilGesamt.TabIndex = 174
        Me.lblAnteilGesamt.Text = "Arbeitgeberanteile insgesamt:"
        Me.lblAnteilGesamt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(287, 307)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 173
        Me.Label44.Text = "€"
        '
        'txtPVMonat
        '
        Me.txtPVMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPVMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPVMonat.Location = New System.Drawing.Point(193, 307)
        Me.txtPVMonat.Name = "txtPVMonat"
        Me.txtPVMonat.ReadOnly = True
        Me.txtPVMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtPVMonat.TabIndex = 172
        Me.txtPVMonat.TabStop = False
        Me.txtPVMonat.Text = "2323424"
        Me.txtPVMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(626, 307)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(13, 13)
        Me.Label49.TabIndex = 171
        Me.Label49.Text = "€"
        '
        'txtPVTage
        '
        Me.txtPVTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPVTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPVTage.Location = New System.Drawing.Point(532, 307)
        Me.txtPVTage.Name = "txtPVTage"
        Me.txtPVTage.ReadOnly = True
        Me.txtPVTage.Size = New System.Drawing.Size(88, 14)
        Me.txtPVTage.TabIndex = 170
        Me.txtPVTage.TabStop = False
        Me.txtPVTage.Text = "2323424"
        Me.txtPVTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(400, 307)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(13, 13)
        Me.Label50.TabIndex = 169
        Me.Label50.Text = "€"
        '
        'txtPVWoche
        '
        Me.txtPVWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPVWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPVWoche.Location = New System.Drawing.Point(306, 307)
        Me.txtPVWoche.Name = "txtPVWoche"
        Me.txtPVWoche.ReadOnly = True
        Me.txtPVWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtPVWoche.TabIndex = 168
        Me.txtPVWoche.TabStop = False
        Me.txtPVWoche.Text = "2323424"
        Me.txtPVWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(513, 307)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(13, 13)
        Me.Label51.TabIndex = 167
        Me.Label51.Text = "€"
        '
        'txtPVTag
        '
        Me.txtPVTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPVTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPVTag.Location = New System.Drawing.Point(419, 307)
        Me.txtPVTag.Name = "txtPVTag"
        Me.txtPVTag.ReadOnly = True
        Me.txtPVTag.Size = New System.Drawing.Size(88, 14)
        Me.txtPVTag.TabIndex = 166
        Me.txtPVTag.TabStop = False
        Me.txtPVTag.Text = "2323424"
        Me.txtPVTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPV
        '
        Me.lblPV.AutoSize = True
        Me.lblPV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPV.Location = New System.Drawing.Point(17, 294)
        Me.lblPV.Name = "lblPV"
        Me.lblPV.Size = New System.Drawing.Size(170, 26)
        Me.lblPV.TabIndex = 165
        Me.lblPV.Text = "Arbeitgeberanteil zur gesetzlichen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflegeversicherung 0.85%:"
        Me.lblPV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(287, 262)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 164
        Me.Label38.Text = "€"
        '
        'txtKVMonat
        '
        Me.txtKVMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVMonat.Location = New System.Drawing.Point(193, 262)
        Me.txtKVMonat.Name = "txtKVMonat"
        Me.txtKVMonat.ReadOnly = True
        Me.txtKVMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtKVMonat.TabIndex = 163
        Me.txtKVMonat.TabStop = False
        Me.txtKVMonat.Text = "2323424"
        Me.txtKVMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(626, 262)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 162
        Me.Label39.Text = "€"
        '
        'txtKVTage
        '
        Me.txtKVTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVTage.Location = New System.Drawing.Point(532, 262)
        Me.txtKVTage.Name = "txtKVTage"
        Me.txtKVTage.ReadOnly = True
        Me.txtKVTage.Size = New System.Drawing.Size(88, 14)
        Me.txtKVTage.TabIndex = 161
        Me.txtKVTage.TabStop = False
        Me.txtKVTage.Text = "2323424"
        Me.txtKVTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(400, 262)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 160
        Me.Label40.Text = "€"
        '
        'txtKVWoche
        '
        Me.txtKVWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVWoche.Location = New System.Drawing.Point(306, 262)
        Me.txtKVWoche.Name = "txtKVWoche"
        Me.txtKVWoche.ReadOnly = True
        Me.txtKVWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtKVWoche.TabIndex = 159
        Me.txtKVWoche.TabStop = False
        Me.txtKVWoche.Text = "2323424"
        Me.txtKVWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(513, 262)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 158
        Me.Label41.Text = "€"
        '
        'txtKVTag
        '
        Me.txtKVTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVTag.Location = New System.Drawing.Point(419, 262)
        Me.txtKVTag.Name = "txtKVTag"
        Me.txtKVTag.ReadOnly = True
        Me.txtKVTag.Size = New System.Drawing.Size(88, 14)
        Me.txtKVTag.TabIndex = 157
        Me.txtKVTag.TabStop = False
        Me.txtKVTag.Text = "2323424"
        Me.txtKVTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKV
        '
        Me.lblKV.AutoSize = True
        Me.lblKV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKV.Location = New System.Drawing.Point(17, 250)
        Me.lblKV.Name = "lblKV"
        Me.lblKV.Size = New System.Drawing.Size(170, 26)
        Me.lblKV.TabIndex = 156
        Me.lblKV.Text = "Arbeitgeberanteil zur gesetzlichen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Krankenversicherung 7.3%:"
        Me.lblKV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(287, 217)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 155
        Me.Label3.Text = "€"
        '
        'txtAVMonat
        '
        Me.txtAVMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAVMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAVMonat.Location = New System.Drawing.Point(193, 217)
        Me.txtAVMonat.Name = "txtAVMonat"
        Me.txtAVMonat.ReadOnly = True
        Me.txtAVMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtAVMonat.TabIndex = 154
        Me.txtAVMonat.TabStop = False
        Me.txtAVMonat.Text = "2323424"
        Me.txtAVMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(626, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 153
        Me.Label7.Text = "€"
        '
        'txtAVTage
        '
        Me.txtAVTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAVTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAVTage.Location = New System.Drawing.Point(532, 217)
        Me.txtAVTage.Name = "txtAVTage"
        Me.txtAVTage.ReadOnly = True
        Me.txtAVTage.Size = New System.Drawing.Size(88, 14)
        Me.txtAVTage.TabIndex = 152
        Me.txtAVTage.TabStop = False
        Me.txtAVTage.Text = "2323424"
        Me.txtAVTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(400, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 151
        Me.Label16.Text = "€"
        '
        'txtAVWoche
        '
        Me.txtAVWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAVWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAVWoche.Location = New System.Drawing.Point(306, 217)
        Me.txtAVWoche.Name = "txtAVWoche"
        Me.txtAVWoche.ReadOnly = True
        Me.txtAVWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtAVWoche.TabIndex = 150
        Me.txtAVWoche.TabStop = False
        Me.txtAVWoche.Text = "2323424"
        Me.txtAVWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(513, 217)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 149
        Me.Label36.Text = "€"
        '
        'txtAVTag
        '
        Me.txtAVTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAVTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAVTag.Location = New System.Drawing.Point(419, 217)
        Me.txtAVTag.Name = "txtAVTag"
        Me.txtAVTag.ReadOnly = True
        Me.txtAVTag.Size = New System.Drawing.Size(88, 14)
        Me.txtAVTag.TabIndex = 148
        Me.txtAVTag.TabStop = False
        Me.txtAVTag.Text = "2323424"
        Me.txtAVTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAV
        '
        Me.lblAV.AutoSize = True
        Me.lblAV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAV.Location = New System.Drawing.Point(17, 205)
        Me.lblAV.Name = "lblAV"
        Me.lblAV.Size = New System.Drawing.Size(170, 26)
        Me.lblAV.TabIndex = 147
        Me.lblAV.Text = "Arbeitgeberanteil zur gesetzlichen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arbeitslosenversicherung 1.6%:"
        Me.lblAV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(287, 130)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 146
        Me.Label8.Text = "€"
        '
        'txtMutterschaftslohnMonat
        '
        Me.txtMutterschaftslohnMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMutterschaftslohnMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMutterschaftslohnMonat.Location = New System.Drawing.Point(193, 130)
        Me.txtMutterschaftslohnMonat.Name = "txtMutterschaftslohnMonat"
        Me.txtMutterschaftslohnMonat.ReadOnly = True
        Me.txtMutterschaftslohnMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtMutterschaftslohnMonat.TabIndex = 145
        Me.txtMutterschaftslohnMonat.TabStop = False
        Me.txtMutterschaftslohnMonat.Text = "2323424"
        Me.txtMutterschaftslohnMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(626, 130)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 144
        Me.Label14.Text = "€"
        '
        'txtMutterschaftslohnTage
        '
        Me.txtMutterschaftslohnTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMutterschaftslohnTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMutterschaftslohnTage.Location = New System.Drawing.Point(532, 130)
        Me.txtMutterschaftslohnTage.Name = "txtMutterschaftslohnTage"
        Me.txtMutterschaftslohnTage.ReadOnly = True
        Me.txtMutterschaftslohnTage.Size = New System.Drawing.Size(88, 14)
        Me.txtMutterschaftslohnTage.TabIndex = 143
        Me.txtMutterschaftslohnTage.TabStop = False
        Me.txtMutterschaftslohnTage.Text = "2323424"
        Me.txtMutterschaftslohnTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(400, 130)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 142
        Me.Label15.Text = "€"
        '
        'txtMutterschaftslohnWoche
        '
        Me.txtMutterschaftslohnWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMutterschaftslohnWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMutterschaftslohnWoche.Location = New System.Drawing.Point(306, 130)
        Me.txtMutterschaftslohnWoche.Name = "txtMutterschaftslohnWoche"
        Me.txtMutterschaftslohnWoche.ReadOnly = True
        Me.txtMutterschaftslohnWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtMutterschaftslohnWoche.TabIndex = 141
        Me.txtMutterschaftslohnWoche.TabStop = False
        Me.txtMutterschaftslohnWoche.Text = "2323424"
        Me.txtMutterschaftslohnWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(513, 130)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 13)
        Me.Label29.TabIndex = 140
        Me.Label29.Text = "€"
        '
        'txtMutterschaftslohnTag
        '
        Me.txtMutterschaftslohnTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMutterschaftslohnTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMutterschaftslohnTag.Location = New System.Drawing.Point(419, 130)
        Me.txtMutterschaftslohnTag.Name = "txtMutterschaftslohnTag"
        Me.txtMutterschaftslohnTag.ReadOnly = True
        Me.txtMutterschaftslohnTag.Size = New System.Drawing.Size(88, 14)
        Me.txtMutterschaftslohnTag.TabIndex = 139
        Me.txtMutterschaftslohnTag.TabStop = False
        Me.txtMutterschaftslohnTag.Text = "2323424"
        Me.txtMutterschaftslohnTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMutterschaftslohn
        '
        Me.lblMutterschaftslohn.AutoSize = True
        Me.lblMutterschaftslohn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMutterschaftslohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMutterschaftslohn.Location = New System.Drawing.Point(17, 130)
        Me.lblMutterschaftslohn.Name = "lblMutterschaftslohn"
        Me.lblMutterschaftslohn.Size = New System.Drawing.Size(98, 13)
        Me.lblMutterschaftslohn.TabIndex = 138
        Me.lblMutterschaftslohn.Text = "Mutterschaftslohn:"
        Me.lblMutterschaftslohn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(287, 172)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 137
        Me.Label31.Text = "€"
        '
        'txtRVMonat
        '
        Me.txtRVMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRVMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRVMonat.Location = New System.Drawing.Point(193, 172)
        Me.txtRVMonat.Name = "txtRVMonat"
        Me.txtRVMonat.ReadOnly = True
        Me.txtRVMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtRVMonat.TabIndex = 136
        Me.txtRVMonat.TabStop = False
        Me.txtRVMonat.Text = "2323424"
        Me.txtRVMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(287, 97)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 135
        Me.Label32.Text = "€"
        '
        'txtEntgeltVerringertMonat
        '
        Me.txtEntgeltVerringertMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEntgeltVerringertMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntgeltVerringertMonat.Location = New System.Drawing.Point(193, 97)
        Me.txtEntgeltVerringertMonat.Name = "txtEntgeltVerringertMonat"
        Me.txtEntgeltVerringertMonat.ReadOnly = True
        Me.txtEntgeltVerringertMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtEntgeltVerringertMonat.TabIndex = 134
        Me.txtEntgeltVerringertMonat.TabStop = False
        Me.txtEntgeltVerringertMonat.Text = "2323424"
        Me.txtEntgeltVerringertMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(287, 55)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 133
        Me.Label33.Text = "€"
        '
        'txtBemessungsgrundlageMonat
        '
        Me.txtBemessungsgrundlageMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemessungsgrundlageMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemessungsgrundlageMonat.Location = New System.Drawing.Point(193, 55)
        Me.txtBemessungsgrundlageMonat.Name = "txtBemessungsgrundlageMonat"
        Me.txtBemessungsgrundlageMonat.ReadOnly = True
        Me.txtBemessungsgrundlageMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtBemessungsgrundlageMonat.TabIndex = 132
        Me.txtBemessungsgrundlageMonat.TabStop = False
        Me.txtBemessungsgrundlageMonat.Text = "2323424"
        Me.txtBemessungsgrundlageMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMonat
        '
        Me.lblMonat.AutoSize = True
        Me.lblMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonat.Location = New System.Drawing.Point(263, 26)
        Me.lblMonat.Name = "lblMonat"
        Me.lblMonat.Size = New System.Drawing.Size(37, 13)
        Me.lblMonat.TabIndex = 129
        Me.lblMonat.Text = "Monat"
        Me.lblMonat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(626, 172)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = "€"
        '
        'txtRVTage
        '
        Me.txtRVTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRVTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRVTage.Location = New System.Drawing.Point(532, 172)
        Me.txtRVTage.Name = "txtRVTage"
        Me.txtRVTage.ReadOnly = True
        Me.txtRVTage.Size = New System.Drawing.Size(88, 14)
        Me.txtRVTage.TabIndex = 127
        Me.txtRVTage.TabStop = False
        Me.txtRVTage.Text = "2323424"
        Me.txtRVTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(400, 172)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 126
        Me.Label26.Text = "€"
        '
        'txtRVWoche
        '
        Me.txtRVWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRVWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRVWoche.Location = New System.Drawing.Point(306, 172)
        Me.txtRVWoche.Name = "txtRVWoche"
        Me.txtRVWoche.ReadOnly = True
        Me.txtRVWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtRVWoche.TabIndex = 125
        Me.txtRVWoche.TabStop = False
        Me.txtRVWoche.Text = "2323424"
        Me.txtRVWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(513, 172)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 13)
        Me.Label27.TabIndex = 124
        Me.Label27.Text = "€"
        '
        'txtRVTag
        '
        Me.txtRVTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRVTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRVTag.Location = New System.Drawing.Point(419, 172)
        Me.txtRVTag.Name = "txtRVTag"
        Me.txtRVTag.ReadOnly = True
        Me.txtRVTag.Size = New System.Drawing.Size(88, 14)
        Me.txtRVTag.TabIndex = 123
        Me.txtRVTag.TabStop = False
        Me.txtRVTag.Text = "2323424"
        Me.txtRVTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(626, 97)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 122
        Me.Label22.Text = "€"
        '
        'txtEntgeltVerringertTage
        '
        Me.txtEntgeltVerringertTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEntgeltVerringertTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntgeltVerringertTage.Location = New System.Drawing.Point(532, 97)
        Me.txtEntgeltVerringertTage.Name = "txtEntgeltVerringertTage"
        Me.txtEntgeltVerringertTage.ReadOnly = True
        Me.txtEntgeltVerringertTage.Size = New System.Drawing.Size(88, 14)
        Me.txtEntgeltVerringertTage.TabIndex = 121
        Me.txtEntgeltVerringertTage.TabStop = False
        Me.txtEntgeltVerringertTage.Text = "2323424"
        Me.txtEntgeltVerringertTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(400, 97)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 120
        Me.Label23.Text = "€"
        '
        'txtEntgeltVerringertWoche
        '
        Me.txtEntgeltVerringertWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEntgeltVerringertWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntgeltVerringertWoche.Location = New System.Drawing.Point(306, 97)
        Me.txtEntgeltVerringertWoche.Name = "txtEntgeltVerringertWoche"
        Me.txtEntgeltVerringertWoche.ReadOnly = True
        Me.txtEntgeltVerringertWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtEntgeltVerringertWoche.TabIndex = 119
        Me.txtEntgeltVerringertWoche.TabStop = False
        Me.txtEntgeltVerringertWoche.Text = "2323424"
        Me.txtEntgeltVerringertWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(513, 97)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 118
        Me.Label24.Text = "€"
        '
        'txtEntgeltVerringertTag
        '
        Me.txtEntgeltVerringertTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEntgeltVerringertTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntgeltVerringertTag.Location = New System.Drawing.Point(419, 97)
        Me.txtEntgeltVerringertTag.Name = "txtEntgeltVerringertTag"
        Me.txtEntgeltVerringertTag.ReadOnly = True
        Me.txtEntgeltVerringertTag.Size = New System.Drawing.Size(88, 14)
        Me.txtEntgeltVerringertTag.TabIndex = 117
        Me.txtEntgeltVerringertTag.TabStop = False
        Me.txtEntgeltVerringertTag.Text = "2323424"
        Me.txtEntgeltVerringertTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(626, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 116
        Me.Label19.Text = "€"
        '
        'txtBemessungsgrundlageTage
        '
        Me.txtBemessungsgrundlageTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemessungsgrundlageTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemessungsgrundlageTage.Location = New System.Drawing.Point(532, 55)
        Me.txtBemessungsgrundlageTage.Name = "txtBemessungsgrundlageTage"
        Me.txtBemessungsgrundlageTage.ReadOnly = True
        Me.txtBemessungsgrundlageTage.Size = New System.Drawing.Size(88, 14)
        Me.txtBemessungsgrundlageTage.TabIndex = 115
        Me.txtBemessungsgrundlageTage.TabStop = False
        Me.txtBemessungsgrundlageTage.Text = "2323424"
        Me.txtBemessungsgrundlageTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(400, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 114
        Me.Label20.Text = "€"
        '
        'txtBemessungsgrundlageWoche
        '
        Me.txtBemessungsgrundlageWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemessungsgrundlageWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemessungsgrundlageWoche.Location = New System.Drawing.Point(306, 55)
        Me.txtBemessungsgrundlageWoche.Name = "txtBemessungsgrundlageWoche"
        Me.txtBemessungsgrundlageWoche.ReadOnly = True
        Me.txtBemessungsgrundlageWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtBemessungsgrundlageWoche.TabIndex = 113
        Me.txtBemessungsgrundlageWoche.TabStop = False
        Me.txtBemessungsgrundlageWoche.Text = "2323424"
        Me.txtBemessungsgrundlageWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(513, 55)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 112
        Me.Label21.Text = "€"
        '
        'txtBemessungsgrundlageTag
        '
        Me.txtBemessungsgrundlageTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemessungsgrundlageTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemessungsgrundlageTag.Location = New System.Drawing.Point(419, 55)
        Me.txtBemessungsgrundlageTag.Name = "txtBemessungsgrundlageTag"
        Me.txtBemessungsgrundlageTag.ReadOnly = True
        Me.txtBemessungsgrundlageTag.Size = New System.Drawing.Size(88, 14)
        Me.txtBemessungsgrundlageTag.TabIndex = 111
        Me.txtBemessungsgrundlageTag.TabStop = False
        Me.txtBemessungsgrundlageTag.Text = "2323424"
        Me.txtBemessungsgrundlageTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRV
        '
        Me.lblRV.AutoSize = True
        Me.lblRV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRV.Location = New System.Drawing.Point(17, 160)
        Me.lblRV.Name = "lblRV"
        Me.lblRV.Size = New System.Drawing.Size(170, 26)
        Me.lblRV.TabIndex = 110
        Me.lblRV.Text = "Arbeitgeberanteil zur gesetzlichen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rentenversicherung 9.95%:"
        Me.lblRV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntgeltVerringert
        '
        Me.lblEntgeltVerringert.AutoSize = True
        Me.lblEntgeltVerringert.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntgeltVerringert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntgeltVerringert.Location = New System.Drawing.Point(17, 84)
        Me.lblEntgeltVerringert.Name = "lblEntgeltVerringert"
        Me.lblEntgeltVerringert.Size = New System.Drawing.Size(149, 26)
        Me.lblEntgeltVerringert.TabIndex = 109
        Me.lblEntgeltVerringert.Text = "Wegen Beschäftigungsverbot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verrin. Bruttoarbeitsentgelt:"
        Me.lblEntgeltVerringert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBemessungsgrundlage
        '
        Me.lblBemessungsgrundlage.AutoSize = True
        Me.lblBemessungsgrundlage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBemessungsgrundlage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBemessungsgrundlage.Location = New System.Drawing.Point(17, 55)
        Me.lblBemessungsgrundlage.Name = "lblBemessungsgrundlage"
        Me.lblBemessungsgrundlage.Size = New System.Drawing.Size(118, 13)
        Me.lblBemessungsgrundlage.TabIndex = 108
        Me.lblBemessungsgrundlage.Text = "Bemessungsgrundlage:"
        Me.lblBemessungsgrundlage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVariabel
        '
        Me.lblVariabel.AutoSize = True
        Me.lblVariabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVariabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVariabel.Location = New System.Drawing.Point(587, 26)
        Me.lblVariabel.Name = "lblVariabel"
        Me.lblVariabel.Size = New System.Drawing.Size(52, 13)
        Me.lblVariabel.TabIndex = 36
        Me.lblVariabel.Text = "xxx Tage"
        Me.lblVariabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWoche
        '
        Me.lblWoche.AutoSize = True
        Me.lblWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWoche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWoche.Location = New System.Drawing.Point(373, 26)
        Me.lblWoche.Name = "lblWoche"
        Me.lblWoche.Size = New System.Drawing.Size(40, 13)
        Me.lblWoche.TabIndex = 35
        Me.lblWoche.Text = "Woche"
        Me.lblWoche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTag
        '
        Me.lblTag.AutoSize = True
        Me.lblTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTag.Location = New System.Drawing.Point(501, 26)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(25, 13)
        Me.lblTag.TabIndex = 34
        Me.lblTag.Text = "Tag"
        Me.lblTag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'frmMutterschaftslohn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 756)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbEinkommen)
        Me.Name = "frmMutterschaftslohn"
        Me.Text = "frmMutterschaftsgeld"
        Me.Controls.SetChildIndex(Me.gbEinkommen, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.gbEinkommen.ResumeLayout(False)
        Me.gbEinkommen.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.spTage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
