Partial Class frmPfändung
    Inherits Standartformular

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPfändung))
        Me.gbEinkommen = New System.Windows.Forms.GroupBox()
        Me.cbPersonen = New System.Windows.Forms.ComboBox()
        Me.cbGültigkeit = New System.Windows.Forms.ComboBox()
        Me.itxtEinkommen = New IntelliText.IntelliText()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbZeitraum = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTarif = New System.Windows.Forms.Label()
        Me.lblGültigkeit = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtWeihnacht = New System.Windows.Forms.TextBox()
        Me.txtMehrarbeit = New System.Windows.Forms.TextBox()
        Me.txtMaßgebNetto = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.itxtAbzüge = New IntelliText.IntelliText()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.itxtGeschützt = New IntelliText.IntelliText()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.itxtUrlaub = New IntelliText.IntelliText()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.itxtBrutto = New IntelliText.IntelliText()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.itxtMehrarbeit = New IntelliText.IntelliText()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.itxtWeihnacht = New IntelliText.IntelliText()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.itxtMax = New IntelliText.IntelliText()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSummePfändbar = New System.Windows.Forms.TextBox()
        Me.txtSummeUnpfändbar = New System.Windows.Forms.TextBox()
        Me.txtZehntelPfändbar = New System.Windows.Forms.TextBox()
        Me.txtFreibetrag2 = New System.Windows.Forms.TextBox()
        Me.txtÜberbetrag = New System.Windows.Forms.TextBox()
        Me.txtAbs1 = New System.Windows.Forms.TextBox()
        Me.txtAbrundBetrag = New System.Windows.Forms.TextBox()
        Me.txtRund = New System.Windows.Forms.TextBox()
        Me.txtVoll = New System.Windows.Forms.TextBox()
        Me.txtHöchstbetrag = New System.Windows.Forms.TextBox()
        Me.txtNetto = New System.Windows.Forms.TextBox()
        Me.txtFreibetrag1 = New System.Windows.Forms.TextBox()
        Me.lblZehntel = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.ekGross5 = New System.Windows.Forms.Label()
        Me.ekGross4 = New System.Windows.Forms.Label()
        Me.ekGross3 = New System.Windows.Forms.Label()
        Me.ekGross2 = New System.Windows.Forms.Label()
        Me.ekGross1 = New System.Windows.Forms.Label()
        Me.ekGross0 = New System.Windows.Forms.Label()
        Me.ek5 = New System.Windows.Forms.Label()
        Me.ek4 = New System.Windows.Forms.Label()
        Me.ek3 = New System.Windows.Forms.Label()
        Me.ek2 = New System.Windows.Forms.Label()
        Me.ek1 = New System.Windows.Forms.Label()
        Me.ek0 = New System.Windows.Forms.Label()
        Me.ekKleiner5 = New System.Windows.Forms.Label()
        Me.ekKleiner4 = New System.Windows.Forms.Label()
        Me.ekKleiner3 = New System.Windows.Forms.Label()
        Me.ekKleiner2 = New System.Windows.Forms.Label()
        Me.ekKleiner1 = New System.Windows.Forms.Label()
        Me.ekGross = New System.Windows.Forms.Label()
        Me.lblEk = New System.Windows.Forms.Label()
        Me.ekKleiner0 = New System.Windows.Forms.Label()
        Me.ekKleiner = New System.Windows.Forms.Label()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.itxtEk = New IntelliText.IntelliText()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.gbEinkommen.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbEinkommen
        '
        Me.gbEinkommen.Controls.Add(Me.cbPersonen)
        Me.gbEinkommen.Controls.Add(Me.cbGültigkeit)
        Me.gbEinkommen.Controls.Add(Me.itxtEinkommen)
        Me.gbEinkommen.Controls.Add(Me.Label3)
        Me.gbEinkommen.Controls.Add(Me.cbZeitraum)
        Me.gbEinkommen.Controls.Add(Me.Label2)
        Me.gbEinkommen.Controls.Add(Me.Label1)
        Me.gbEinkommen.Controls.Add(Me.lblTarif)
        Me.gbEinkommen.Controls.Add(Me.lblGültigkeit)
        Me.gbEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEinkommen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbEinkommen.Location = New System.Drawing.Point(12, 57)
        Me.gbEinkommen.Name = "gbEinkommen"
        Me.gbEinkommen.Size = New System.Drawing.Size(512, 172)
        Me.gbEinkommen.TabIndex = 0
        Me.gbEinkommen.TabStop = False
        Me.gbEinkommen.Text = "Angaben"
        '
        'cbPersonen
        '
        Me.cbPersonen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPersonen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonen.FormattingEnabled = True
        Me.cbPersonen.Items.AddRange(New Object() {"keine Person", "1 Person", "2 Personen", "3 Personen", "4 Personen", "5 Personen"})
        Me.cbPersonen.Location = New System.Drawing.Point(151, 58)
        Me.cbPersonen.Name = "cbPersonen"
        Me.cbPersonen.Size = New System.Drawing.Size(102, 25)
        Me.cbPersonen.TabIndex = 1
        Me.cbPersonen.TabStop = False
        '
        'cbGültigkeit
        '
        Me.cbGültigkeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGültigkeit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGültigkeit.FormattingEnabled = True
        Me.cbGültigkeit.Items.AddRange(New Object() {"1.1.2002 bis 30.6.2005", "1.7.2005 bis 30.6.2011", "1.7.2011 bis 30.6.2013", "1.7.2013 bis 30.6.2015", "1.7.2015 bis 30.6.2017"})
        Me.cbGültigkeit.Location = New System.Drawing.Point(152, 127)
        Me.cbGültigkeit.Name = "cbGültigkeit"
        Me.cbGültigkeit.Size = New System.Drawing.Size(143, 25)
        Me.cbGültigkeit.TabIndex = 3
        Me.cbGültigkeit.TabStop = False
        '
        'itxtEinkommen
        '
        Me.itxtEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtEinkommen.Location = New System.Drawing.Point(151, 24)
        Me.itxtEinkommen.MaxLength = 12
        Me.itxtEinkommen.Name = "itxtEinkommen"
        Me.itxtEinkommen.Size = New System.Drawing.Size(83, 24)
        Me.itxtEinkommen.TabIndex = 0
        Me.itxtEinkommen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(240, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 17)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "€"
        '
        'cbZeitraum
        '
        Me.cbZeitraum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZeitraum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbZeitraum.FormattingEnabled = True
        Me.cbZeitraum.Items.AddRange(New Object() {"Monat", "Woche", "Tag"})
        Me.cbZeitraum.Location = New System.Drawing.Point(151, 92)
        Me.cbZeitraum.Name = "cbZeitraum"
        Me.cbZeitraum.Size = New System.Drawing.Size(66, 25)
        Me.cbZeitraum.TabIndex = 2
        Me.cbZeitraum.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 17)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Lohnzahlungszeitraum:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Arbeitseinkommen:"
        '
        'lblTarif
        '
        Me.lblTarif.AutoSize = True
        Me.lblTarif.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTarif.Location = New System.Drawing.Point(16, 61)
        Me.lblTarif.Name = "lblTarif"
        Me.lblTarif.Size = New System.Drawing.Size(132, 17)
        Me.lblTarif.TabIndex = 3
        Me.lblTarif.Text = "Unterhaltspflicht für:"
        '
        'lblGültigkeit
        '
        Me.lblGültigkeit.AutoSize = True
        Me.lblGültigkeit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGültigkeit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGültigkeit.Location = New System.Drawing.Point(16, 130)
        Me.lblGültigkeit.Name = "lblGültigkeit"
        Me.lblGültigkeit.Size = New System.Drawing.Size(54, 17)
        Me.lblGültigkeit.TabIndex = 0
        Me.lblGültigkeit.Text = "Tabelle:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.txtWeihnacht)
        Me.GroupBox2.Controls.Add(Me.txtMehrarbeit)
        Me.GroupBox2.Controls.Add(Me.txtMaßgebNetto)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.itxtAbzüge)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.itxtGeschützt)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.itxtUrlaub)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.itxtBrutto)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.itxtMehrarbeit)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.itxtWeihnacht)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.itxtMax)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 235)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(512, 305)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Berechnungshilfe Arbeitseinkommen"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(484, 131)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 17)
        Me.Label42.TabIndex = 84
        Me.Label42.Text = "€"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(484, 65)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(16, 17)
        Me.Label41.TabIndex = 83
        Me.Label41.Text = "€"
        '
        'txtWeihnacht
        '
        Me.txtWeihnacht.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWeihnacht.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeihnacht.Location = New System.Drawing.Point(390, 131)
        Me.txtWeihnacht.Name = "txtWeihnacht"
        Me.txtWeihnacht.ReadOnly = True
        Me.txtWeihnacht.Size = New System.Drawing.Size(88, 17)
        Me.txtWeihnacht.TabIndex = 82
        Me.txtWeihnacht.TabStop = False
        Me.txtWeihnacht.Text = "0,00"
        Me.txtWeihnacht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMehrarbeit
        '
        Me.txtMehrarbeit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMehrarbeit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMehrarbeit.Location = New System.Drawing.Point(390, 65)
        Me.txtMehrarbeit.Name = "txtMehrarbeit"
        Me.txtMehrarbeit.ReadOnly = True
        Me.txtMehrarbeit.Size = New System.Drawing.Size(88, 17)
        Me.txtMehrarbeit.TabIndex = 81
        Me.txtMehrarbeit.TabStop = False
        Me.txtMehrarbeit.Text = "0,00"
        Me.txtMehrarbeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaßgebNetto
        '
        Me.txtMaßgebNetto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMaßgebNetto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaßgebNetto.Location = New System.Drawing.Point(390, 280)
        Me.txtMaßgebNetto.Name = "txtMaßgebNetto"
        Me.txtMaßgebNetto.ReadOnly = True
        Me.txtMaßgebNetto.Size = New System.Drawing.Size(88, 17)
        Me.txtMaßgebNetto.TabIndex = 80
        Me.txtMaßgebNetto.TabStop = False
        Me.txtMaßgebNetto.Text = "0,00"
        Me.txtMaßgebNetto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(484, 280)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(17, 17)
        Me.Label39.TabIndex = 77
        Me.Label39.Text = "€"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(16, 280)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(238, 17)
        Me.Label40.TabIndex = 75
        Me.Label40.Text = "Maßgebliches Arbeitseinkommen:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(484, 240)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(16, 17)
        Me.Label26.TabIndex = 74
        Me.Label26.Text = "€"
        '
        'itxtAbzüge
        '
        Me.itxtAbzüge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtAbzüge.Location = New System.Drawing.Point(395, 237)
        Me.itxtAbzüge.MaxLength = 12
        Me.itxtAbzüge.Name = "itxtAbzüge"
        Me.itxtAbzüge.Size = New System.Drawing.Size(83, 24)
        Me.itxtAbzüge.TabIndex = 6
        Me.itxtAbzüge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(484, 206)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 17)
        Me.Label25.TabIndex = 72
        Me.Label25.Text = "€"
        '
        'itxtGeschützt
        '
        Me.itxtGeschützt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtGeschützt.Location = New System.Drawing.Point(395, 203)
        Me.itxtGeschützt.MaxLength = 12
        Me.itxtGeschützt.Name = "itxtGeschützt"
        Me.itxtGeschützt.Size = New System.Drawing.Size(83, 24)
        Me.itxtGeschützt.TabIndex = 5
        Me.itxtGeschützt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(484, 173)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 17)
        Me.Label24.TabIndex = 70
        Me.Label24.Text = "€"
        '
        'itxtUrlaub
        '
        Me.itxtUrlaub.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtUrlaub.Location = New System.Drawing.Point(395, 170)
        Me.itxtUrlaub.MaxLength = 12
        Me.itxtUrlaub.Name = "itxtUrlaub"
        Me.itxtUrlaub.Size = New System.Drawing.Size(83, 24)
        Me.itxtUrlaub.TabIndex = 4
        Me.itxtUrlaub.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(484, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 17)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "€"
        '
        'itxtBrutto
        '
        Me.itxtBrutto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtBrutto.Location = New System.Drawing.Point(395, 29)
        Me.itxtBrutto.MaxLength = 12
        Me.itxtBrutto.Name = "itxtBrutto"
        Me.itxtBrutto.Size = New System.Drawing.Size(83, 24)
        Me.itxtBrutto.TabIndex = 0
        Me.itxtBrutto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(331, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 17)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "davon 1/2:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(312, 65)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 17)
        Me.Label21.TabIndex = 65
        Me.Label21.Text = "€"
        '
        'itxtMehrarbeit
        '
        Me.itxtMehrarbeit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtMehrarbeit.Location = New System.Drawing.Point(223, 62)
        Me.itxtMehrarbeit.MaxLength = 12
        Me.itxtMehrarbeit.Name = "itxtMehrarbeit"
        Me.itxtMehrarbeit.Size = New System.Drawing.Size(83, 24)
        Me.itxtMehrarbeit.TabIndex = 1
        Me.itxtMehrarbeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(312, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 17)
        Me.Label20.TabIndex = 63
        Me.Label20.Text = "€"
        '
        'itxtWeihnacht
        '
        Me.itxtWeihnacht.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtWeihnacht.Location = New System.Drawing.Point(223, 95)
        Me.itxtWeihnacht.MaxLength = 12
        Me.itxtWeihnacht.Name = "itxtWeihnacht"
        Me.itxtWeihnacht.Size = New System.Drawing.Size(83, 24)
        Me.itxtWeihnacht.TabIndex = 2
        Me.itxtWeihnacht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(312, 131)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 17)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "€"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(326, 131)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 17)
        Me.Label18.TabIndex = 60
        Me.Label18.Text = "max. 500 €:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(16, 131)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(257, 17)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "Max. 1/2 des monatlichen BruttoEK von:"
        '
        'itxtMax
        '
        Me.itxtMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtMax.Location = New System.Drawing.Point(223, 128)
        Me.itxtMax.MaxLength = 12
        Me.itxtMax.Name = "itxtMax"
        Me.itxtMax.Size = New System.Drawing.Size(83, 24)
        Me.itxtMax.TabIndex = 3
        Me.itxtMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(211, 17)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "Abzüglich Weihnachtsvergütung:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(209, 17)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = "Abzüglich Mehrarbeitsvergütung:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(193, 17)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "Abzüglich gesetzlicher Abzüge:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(16, 206)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(291, 17)
        Me.Label13.TabIndex = 54
        Me.Label13.Text = "Abzüglich sonstiger geschützter Gehaltsanteile:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 17)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Abzüglich Urlaubsgeld:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(221, 17)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "Bruttolohn/ -gehalt monatlich:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtSummePfändbar)
        Me.GroupBox3.Controls.Add(Me.txtSummeUnpfändbar)
        Me.GroupBox3.Controls.Add(Me.txtZehntelPfändbar)
        Me.GroupBox3.Controls.Add(Me.txtFreibetrag2)
        Me.GroupBox3.Controls.Add(Me.txtÜberbetrag)
        Me.GroupBox3.Controls.Add(Me.txtAbs1)
        Me.GroupBox3.Controls.Add(Me.txtAbrundBetrag)
        Me.GroupBox3.Controls.Add(Me.txtRund)
        Me.GroupBox3.Controls.Add(Me.txtVoll)
        Me.GroupBox3.Controls.Add(Me.txtHöchstbetrag)
        Me.GroupBox3.Controls.Add(Me.txtNetto)
        Me.GroupBox3.Controls.Add(Me.txtFreibetrag1)
        Me.GroupBox3.Controls.Add(Me.lblZehntel)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(530, 57)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(552, 483)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Berechnung nach § 850c ZPO"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(534, 458)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 17)
        Me.Label46.TabIndex = 92
        Me.Label46.Text = "€"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(532, 417)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(17, 17)
        Me.Label45.TabIndex = 91
        Me.Label45.Text = "€"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(534, 217)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(17, 17)
        Me.Label44.TabIndex = 90
        Me.Label44.Text = "€"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(401, 458)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(16, 17)
        Me.Label43.TabIndex = 89
        Me.Label43.Text = "€"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(401, 418)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 17)
        Me.Label38.TabIndex = 88
        Me.Label38.Text = "€"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(401, 298)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 17)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "€"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(401, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 17)
        Me.Label10.TabIndex = 86
        Me.Label10.Text = "€"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(288, 377)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 17)
        Me.Label8.TabIndex = 85
        Me.Label8.Text = "€"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(288, 337)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 17)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "€"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(288, 257)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 17)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "€"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(288, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 17)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "€"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(288, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 17)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "€"
        '
        'txtSummePfändbar
        '
        Me.txtSummePfändbar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummePfändbar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummePfändbar.Location = New System.Drawing.Point(440, 458)
        Me.txtSummePfändbar.Name = "txtSummePfändbar"
        Me.txtSummePfändbar.ReadOnly = True
        Me.txtSummePfändbar.Size = New System.Drawing.Size(88, 17)
        Me.txtSummePfändbar.TabIndex = 80
        Me.txtSummePfändbar.TabStop = False
        Me.txtSummePfändbar.Text = "2323424"
        Me.txtSummePfändbar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSummeUnpfändbar
        '
        Me.txtSummeUnpfändbar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeUnpfändbar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeUnpfändbar.Location = New System.Drawing.Point(307, 458)
        Me.txtSummeUnpfändbar.Name = "txtSummeUnpfändbar"
        Me.txtSummeUnpfändbar.ReadOnly = True
        Me.txtSummeUnpfändbar.Size = New System.Drawing.Size(88, 17)
        Me.txtSummeUnpfändbar.TabIndex = 79
        Me.txtSummeUnpfändbar.TabStop = False
        Me.txtSummeUnpfändbar.Text = "2323424"
        Me.txtSummeUnpfändbar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtZehntelPfändbar
        '
        Me.txtZehntelPfändbar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZehntelPfändbar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZehntelPfändbar.Location = New System.Drawing.Point(440, 417)
        Me.txtZehntelPfändbar.Name = "txtZehntelPfändbar"
        Me.txtZehntelPfändbar.ReadOnly = True
        Me.txtZehntelPfändbar.Size = New System.Drawing.Size(88, 17)
        Me.txtZehntelPfändbar.TabIndex = 78
        Me.txtZehntelPfändbar.TabStop = False
        Me.txtZehntelPfändbar.Text = "2323424"
        Me.txtZehntelPfändbar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFreibetrag2
        '
        Me.txtFreibetrag2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFreibetrag2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreibetrag2.Location = New System.Drawing.Point(307, 417)
        Me.txtFreibetrag2.Name = "txtFreibetrag2"
        Me.txtFreibetrag2.ReadOnly = True
        Me.txtFreibetrag2.Size = New System.Drawing.Size(88, 17)
        Me.txtFreibetrag2.TabIndex = 77
        Me.txtFreibetrag2.TabStop = False
        Me.txtFreibetrag2.Text = "2323424"
        Me.txtFreibetrag2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtÜberbetrag
        '
        Me.txtÜberbetrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtÜberbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtÜberbetrag.Location = New System.Drawing.Point(194, 377)
        Me.txtÜberbetrag.Name = "txtÜberbetrag"
        Me.txtÜberbetrag.ReadOnly = True
        Me.txtÜberbetrag.Size = New System.Drawing.Size(88, 17)
        Me.txtÜberbetrag.TabIndex = 76
        Me.txtÜberbetrag.TabStop = False
        Me.txtÜberbetrag.Text = "2323424"
        Me.txtÜberbetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAbs1
        '
        Me.txtAbs1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAbs1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbs1.Location = New System.Drawing.Point(194, 337)
        Me.txtAbs1.Name = "txtAbs1"
        Me.txtAbs1.ReadOnly = True
        Me.txtAbs1.Size = New System.Drawing.Size(88, 17)
        Me.txtAbs1.TabIndex = 75
        Me.txtAbs1.TabStop = False
        Me.txtAbs1.Text = "2323424"
        Me.txtAbs1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAbrundBetrag
        '
        Me.txtAbrundBetrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAbrundBetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbrundBetrag.Location = New System.Drawing.Point(307, 298)
        Me.txtAbrundBetrag.Name = "txtAbrundBetrag"
        Me.txtAbrundBetrag.ReadOnly = True
        Me.txtAbrundBetrag.Size = New System.Drawing.Size(88, 17)
        Me.txtAbrundBetrag.TabIndex = 74
        Me.txtAbrundBetrag.TabStop = False
        Me.txtAbrundBetrag.Text = "2323424"
        Me.txtAbrundBetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRund
        '
        Me.txtRund.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRund.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRund.Location = New System.Drawing.Point(194, 257)
        Me.txtRund.Name = "txtRund"
        Me.txtRund.ReadOnly = True
        Me.txtRund.Size = New System.Drawing.Size(88, 17)
        Me.txtRund.TabIndex = 73
        Me.txtRund.TabStop = False
        Me.txtRund.Text = "2323424"
        Me.txtRund.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVoll
        '
        Me.txtVoll.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVoll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoll.Location = New System.Drawing.Point(440, 217)
        Me.txtVoll.Name = "txtVoll"
        Me.txtVoll.ReadOnly = True
        Me.txtVoll.Size = New System.Drawing.Size(88, 17)
        Me.txtVoll.TabIndex = 72
        Me.txtVoll.TabStop = False
        Me.txtVoll.Text = "2323424"
        Me.txtVoll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHöchstbetrag
        '
        Me.txtHöchstbetrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHöchstbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHöchstbetrag.Location = New System.Drawing.Point(194, 177)
        Me.txtHöchstbetrag.Name = "txtHöchstbetrag"
        Me.txtHöchstbetrag.ReadOnly = True
        Me.txtHöchstbetrag.Size = New System.Drawing.Size(88, 17)
        Me.txtHöchstbetrag.TabIndex = 71
        Me.txtHöchstbetrag.TabStop = False
        Me.txtHöchstbetrag.Text = "2323424"
        Me.txtHöchstbetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetto
        '
        Me.txtNetto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNetto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetto.Location = New System.Drawing.Point(194, 137)
        Me.txtNetto.Name = "txtNetto"
        Me.txtNetto.ReadOnly = True
        Me.txtNetto.Size = New System.Drawing.Size(88, 17)
        Me.txtNetto.TabIndex = 70
        Me.txtNetto.TabStop = False
        Me.txtNetto.Text = "2323424"
        Me.txtNetto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFreibetrag1
        '
        Me.txtFreibetrag1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFreibetrag1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreibetrag1.Location = New System.Drawing.Point(307, 61)
        Me.txtFreibetrag1.Name = "txtFreibetrag1"
        Me.txtFreibetrag1.ReadOnly = True
        Me.txtFreibetrag1.Size = New System.Drawing.Size(88, 17)
        Me.txtFreibetrag1.TabIndex = 69
        Me.txtFreibetrag1.TabStop = False
        Me.txtFreibetrag1.Text = "2323424"
        Me.txtFreibetrag1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblZehntel
        '
        Me.lblZehntel.AutoSize = True
        Me.lblZehntel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZehntel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZehntel.Location = New System.Drawing.Point(64, 417)
        Me.lblZehntel.Name = "lblZehntel"
        Me.lblZehntel.Size = New System.Drawing.Size(85, 17)
        Me.lblZehntel.TabIndex = 68
        Me.lblZehntel.Text = "davon 3/10:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(64, 377)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(75, 17)
        Me.Label37.TabIndex = 67
        Me.Label37.Text = "verbleiben:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(64, 337)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(145, 17)
        Me.Label36.TabIndex = 66
        Me.Label36.Text = "./. § 850c Abs. 1 ZPO:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(64, 298)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(128, 17)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "Abrundungsbetrag:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(64, 257)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 17)
        Me.Label34.TabIndex = 64
        Me.Label34.Text = "abgerundet:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(64, 217)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(148, 17)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "übersteigender Betrag:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(64, 177)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(76, 17)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "höchstens:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(64, 137)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(158, 17)
        Me.Label31.TabIndex = 61
        Me.Label31.Text = "maßgeblicher Nettolohn:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(24, 97)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(119, 17)
        Me.Label30.TabIndex = 60
        Me.Label30.Text = "§ 850c Abs.2 ZPO"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(480, 27)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 17)
        Me.Label29.TabIndex = 59
        Me.Label29.Text = "pfändbar "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(351, 27)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(79, 17)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "unpfändbar"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(24, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(206, 17)
        Me.Label27.TabIndex = 57
        Me.Label27.Text = "Grundbetrag § 850c Abs.1 ZPO:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(987, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 93
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnNext)
        Me.GroupBox1.Controls.Add(Me.btnPrev)
        Me.GroupBox1.Controls.Add(Me.ekGross5)
        Me.GroupBox1.Controls.Add(Me.ekGross4)
        Me.GroupBox1.Controls.Add(Me.ekGross3)
        Me.GroupBox1.Controls.Add(Me.ekGross2)
        Me.GroupBox1.Controls.Add(Me.ekGross1)
        Me.GroupBox1.Controls.Add(Me.ekGross0)
        Me.GroupBox1.Controls.Add(Me.ek5)
        Me.GroupBox1.Controls.Add(Me.ek4)
        Me.GroupBox1.Controls.Add(Me.ek3)
        Me.GroupBox1.Controls.Add(Me.ek2)
        Me.GroupBox1.Controls.Add(Me.ek1)
        Me.GroupBox1.Controls.Add(Me.ek0)
        Me.GroupBox1.Controls.Add(Me.ekKleiner5)
        Me.GroupBox1.Controls.Add(Me.ekKleiner4)
        Me.GroupBox1.Controls.Add(Me.ekKleiner3)
        Me.GroupBox1.Controls.Add(Me.ekKleiner2)
        Me.GroupBox1.Controls.Add(Me.ekKleiner1)
        Me.GroupBox1.Controls.Add(Me.ekGross)
        Me.GroupBox1.Controls.Add(Me.lblEk)
        Me.GroupBox1.Controls.Add(Me.ekKleiner0)
        Me.GroupBox1.Controls.Add(Me.ekKleiner)
        Me.GroupBox1.Controls.Add(Me.btnReset)
        Me.GroupBox1.Controls.Add(Me.itxtEk)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 546)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1070, 159)
        Me.GroupBox1.TabIndex = 94
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Test"
        Me.GroupBox1.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(486, 17)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 25
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(405, 17)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(75, 23)
        Me.btnPrev.TabIndex = 24
        Me.btnPrev.Text = "<"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'ekGross5
        '
        Me.ekGross5.Location = New System.Drawing.Point(804, 122)
        Me.ekGross5.Name = "ekGross5"
        Me.ekGross5.Size = New System.Drawing.Size(114, 17)
        Me.ekGross5.TabIndex = 23
        Me.ekGross5.Text = "ekGross5"
        Me.ekGross5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekGross4
        '
        Me.ekGross4.Location = New System.Drawing.Point(684, 122)
        Me.ekGross4.Name = "ekGross4"
        Me.ekGross4.Size = New System.Drawing.Size(114, 17)
        Me.ekGross4.TabIndex = 22
        Me.ekGross4.Text = "ekGross4"
        Me.ekGross4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekGross3
        '
        Me.ekGross3.Location = New System.Drawing.Point(564, 122)
        Me.ekGross3.Name = "ekGross3"
        Me.ekGross3.Size = New System.Drawing.Size(114, 17)
        Me.ekGross3.TabIndex = 21
        Me.ekGross3.Text = "ekGross3"
        Me.ekGross3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekGross2
        '
        Me.ekGross2.Location = New System.Drawing.Point(444, 122)
        Me.ekGross2.Name = "ekGross2"
        Me.ekGross2.Size = New System.Drawing.Size(114, 17)
        Me.ekGross2.TabIndex = 20
        Me.ekGross2.Text = "ekGross2"
        Me.ekGross2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekGross1
        '
        Me.ekGross1.Location = New System.Drawing.Point(324, 122)
        Me.ekGross1.Name = "ekGross1"
        Me.ekGross1.Size = New System.Drawing.Size(114, 17)
        Me.ekGross1.TabIndex = 19
        Me.ekGross1.Text = "ekGross1"
        Me.ekGross1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekGross0
        '
        Me.ekGross0.Location = New System.Drawing.Point(204, 122)
        Me.ekGross0.Name = "ekGross0"
        Me.ekGross0.Size = New System.Drawing.Size(114, 17)
        Me.ekGross0.TabIndex = 18
        Me.ekGross0.Text = "ekGross0"
        Me.ekGross0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ek5
        '
        Me.ek5.Location = New System.Drawing.Point(804, 90)
        Me.ek5.Name = "ek5"
        Me.ek5.Size = New System.Drawing.Size(114, 17)
        Me.ek5.TabIndex = 17
        Me.ek5.Text = "ek5"
        Me.ek5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ek4
        '
        Me.ek4.Location = New System.Drawing.Point(684, 90)
        Me.ek4.Name = "ek4"
        Me.ek4.Size = New System.Drawing.Size(114, 17)
        Me.ek4.TabIndex = 16
        Me.ek4.Text = "ek4"
        Me.ek4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ek3
        '
        Me.ek3.Location = New System.Drawing.Point(564, 90)
        Me.ek3.Name = "ek3"
        Me.ek3.Size = New System.Drawing.Size(114, 17)
        Me.ek3.TabIndex = 15
        Me.ek3.Text = "ek3"
        Me.ek3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ek2
        '
        Me.ek2.Location = New System.Drawing.Point(444, 90)
        Me.ek2.Name = "ek2"
        Me.ek2.Size = New System.Drawing.Size(114, 17)
        Me.ek2.TabIndex = 14
        Me.ek2.Text = "ek2"
        Me.ek2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ek1
        '
        Me.ek1.Location = New System.Drawing.Point(324, 90)
        Me.ek1.Name = "ek1"
        Me.ek1.Size = New System.Drawing.Size(114, 17)
        Me.ek1.TabIndex = 13
        Me.ek1.Text = "ek1"
        Me.ek1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ek0
        '
        Me.ek0.Location = New System.Drawing.Point(204, 90)
        Me.ek0.Name = "ek0"
        Me.ek0.Size = New System.Drawing.Size(114, 17)
        Me.ek0.TabIndex = 12
        Me.ek0.Text = "ek0"
        Me.ek0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekKleiner5
        '
        Me.ekKleiner5.Location = New System.Drawing.Point(804, 57)
        Me.ekKleiner5.Name = "ekKleiner5"
        Me.ekKleiner5.Size = New System.Drawing.Size(114, 17)
        Me.ekKleiner5.TabIndex = 11
        Me.ekKleiner5.Text = "ekKleiner5"
        Me.ekKleiner5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekKleiner4
        '
        Me.ekKleiner4.Location = New System.Drawing.Point(684, 57)
        Me.ekKleiner4.Name = "ekKleiner4"
        Me.ekKleiner4.Size = New System.Drawing.Size(114, 17)
        Me.ekKleiner4.TabIndex = 10
        Me.ekKleiner4.Text = "ekKleiner4"
        Me.ekKleiner4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekKleiner3
        '
        Me.ekKleiner3.Location = New System.Drawing.Point(564, 57)
        Me.ekKleiner3.Name = "ekKleiner3"
        Me.ekKleiner3.Size = New System.Drawing.Size(114, 17)
        Me.ekKleiner3.TabIndex = 9
        Me.ekKleiner3.Text = "ekKleiner3"
        Me.ekKleiner3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekKleiner2
        '
        Me.ekKleiner2.Location = New System.Drawing.Point(444, 57)
        Me.ekKleiner2.Name = "ekKleiner2"
        Me.ekKleiner2.Size = New System.Drawing.Size(114, 17)
        Me.ekKleiner2.TabIndex = 8
        Me.ekKleiner2.Text = "ekKleiner2"
        Me.ekKleiner2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekKleiner1
        '
        Me.ekKleiner1.Location = New System.Drawing.Point(324, 57)
        Me.ekKleiner1.Name = "ekKleiner1"
        Me.ekKleiner1.Size = New System.Drawing.Size(114, 17)
        Me.ekKleiner1.TabIndex = 7
        Me.ekKleiner1.Text = "ekKleiner1"
        Me.ekKleiner1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekGross
        '
        Me.ekGross.AutoSize = True
        Me.ekGross.Location = New System.Drawing.Point(16, 122)
        Me.ekGross.Name = "ekGross"
        Me.ekGross.Size = New System.Drawing.Size(56, 17)
        Me.ekGross.TabIndex = 6
        Me.ekGross.Text = "ekGross"
        '
        'lblEk
        '
        Me.lblEk.AutoSize = True
        Me.lblEk.Location = New System.Drawing.Point(16, 90)
        Me.lblEk.Name = "lblEk"
        Me.lblEk.Size = New System.Drawing.Size(22, 17)
        Me.lblEk.TabIndex = 5
        Me.lblEk.Text = "ek"
        '
        'ekKleiner0
        '
        Me.ekKleiner0.Location = New System.Drawing.Point(204, 57)
        Me.ekKleiner0.Name = "ekKleiner0"
        Me.ekKleiner0.Size = New System.Drawing.Size(114, 17)
        Me.ekKleiner0.TabIndex = 4
        Me.ekKleiner0.Text = "ekKleiner0"
        Me.ekKleiner0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ekKleiner
        '
        Me.ekKleiner.AutoSize = True
        Me.ekKleiner.Location = New System.Drawing.Point(16, 57)
        Me.ekKleiner.Name = "ekKleiner"
        Me.ekKleiner.Size = New System.Drawing.Size(61, 17)
        Me.ekKleiner.TabIndex = 3
        Me.ekKleiner.Text = "ekKleiner"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(324, 17)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 2
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'itxtEk
        '
        Me.itxtEk.Location = New System.Drawing.Point(208, 17)
        Me.itxtEk.Name = "itxtEk"
        Me.itxtEk.Size = New System.Drawing.Size(110, 24)
        Me.itxtEk.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(16, 20)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(186, 17)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Startwert Arbeitseinkommen:"
        '
        'frmPfändung
        '
        Me.ClientSize = New System.Drawing.Size(1097, 576)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbEinkommen)
        Me.Name = "frmPfändung"
        Me.Controls.SetChildIndex(Me.gbEinkommen, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.gbEinkommen.ResumeLayout(False)
        Me.gbEinkommen.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
