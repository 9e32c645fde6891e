Partial Class frmEinkommensteuer
    Inherits KompaktRechner.Standartformular

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinkommensteuer))
        Me.gbEinkommen = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.itxtGewinneinkünfte = New IntelliText.IntelliText()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.itxtSummeEinkünfte = New IntelliText.IntelliText()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rbBetragKiGeld = New System.Windows.Forms.RadioButton()
        Me.rbKinderzahlKiGeld = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.itxtKindergeld = New IntelliText.IntelliText()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.sbKindergeld = New System.Windows.Forms.NumericUpDown()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rbBetragBetreuFB = New System.Windows.Forms.RadioButton()
        Me.rbKinderzahlBetreuFB = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.itxtBetreuFB = New IntelliText.IntelliText()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.sbBetreuFB = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbBetragKinderFB = New System.Windows.Forms.RadioButton()
        Me.rbKinderzahlKinderFB = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.itxtKinderFB = New IntelliText.IntelliText()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.sbKinderFB = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.itxtEinkommen = New IntelliText.IntelliText()
        Me.lblTarif = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbSplitting = New System.Windows.Forms.RadioButton()
        Me.rbGrund = New System.Windows.Forms.RadioButton()
        Me.sbJahr = New System.Windows.Forms.NumericUpDown()
        Me.lblJahr = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtGrenz = New System.Windows.Forms.TextBox()
        Me.txtDurchschnitt = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtGesamt = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtKiSt = New System.Windows.Forms.TextBox()
        Me.txtSolZ = New System.Windows.Forms.TextBox()
        Me.txtEinkommensteuer = New System.Windows.Forms.TextBox()
        Me.chkKiSt = New System.Windows.Forms.CheckBox()
        Me.chkSolZ = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rbKiSt9 = New System.Windows.Forms.RadioButton()
        Me.rbKiSt8 = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtEStVoll = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtKindergeld = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtDifferenz = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtMaßstab = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtBemGrdl = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtBetreuFB = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtKinderFB = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.gbEntlastunsbetrag = New System.Windows.Forms.GroupBox()
        Me.lblProzent = New System.Windows.Forms.Label()
        Me.lblEuro = New System.Windows.Forms.Label()
        Me.txtEntlastungsbetrag = New System.Windows.Forms.TextBox()
        Me.lblEntlastungsbetrag = New System.Windows.Forms.Label()
        Me.txtAnteilGewinneinkünfte = New System.Windows.Forms.TextBox()
        Me.lblAnteilGewinneinkünfte = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbEinkommen.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sbKindergeld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.sbBetreuFB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sbKinderFB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbEntlastunsbetrag.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbEinkommen
        '
        Me.gbEinkommen.Controls.Add(Me.Panel6)
        Me.gbEinkommen.Controls.Add(Me.Panel4)
        Me.gbEinkommen.Controls.Add(Me.Panel3)
        Me.gbEinkommen.Controls.Add(Me.Panel2)
        Me.gbEinkommen.Controls.Add(Me.Label5)
        Me.gbEinkommen.Controls.Add(Me.itxtEinkommen)
        Me.gbEinkommen.Controls.Add(Me.lblTarif)
        Me.gbEinkommen.Controls.Add(Me.Label1)
        Me.gbEinkommen.Controls.Add(Me.Panel1)
        Me.gbEinkommen.Controls.Add(Me.sbJahr)
        Me.gbEinkommen.Controls.Add(Me.lblJahr)
        Me.gbEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEinkommen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbEinkommen.Location = New System.Drawing.Point(12, 52)
        Me.gbEinkommen.Name = "gbEinkommen"
        Me.gbEinkommen.Size = New System.Drawing.Size(315, 599)
        Me.gbEinkommen.TabIndex = 4
        Me.gbEinkommen.TabStop = False
        Me.gbEinkommen.Text = "Angaben"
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
        Me.Label42.Text = "Entlastungsbetrag für Gewinneinkünfte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "§ 32c EStG " & _
            "(2007)"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbBetragKiGeld)
        Me.Panel4.Controls.Add(Me.rbKinderzahlKiGeld)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.itxtKindergeld)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.sbKindergeld)
        Me.Panel4.Location = New System.Drawing.Point(7, 389)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(302, 84)
        Me.Panel4.TabIndex = 32
        '
        'rbBetragKiGeld
        '
        Me.rbBetragKiGeld.AutoSize = True
        Me.rbBetragKiGeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBetragKiGeld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbBetragKiGeld.Location = New System.Drawing.Point(8, 53)
        Me.rbBetragKiGeld.Name = "rbBetragKiGeld"
        Me.rbBetragKiGeld.Size = New System.Drawing.Size(61, 17)
        Me.rbBetragKiGeld.TabIndex = 2
        Me.rbBetragKiGeld.Text = "Betrag:"
        Me.rbBetragKiGeld.UseVisualStyleBackColor = True
        '
        'rbKinderzahlKiGeld
        '
        Me.rbKinderzahlKiGeld.AutoSize = True
        Me.rbKinderzahlKiGeld.Checked = True
        Me.rbKinderzahlKiGeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKinderzahlKiGeld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbKinderzahlKiGeld.Location = New System.Drawing.Point(8, 25)
        Me.rbKinderzahlKiGeld.Name = "rbKinderzahlKiGeld"
        Me.rbKinderzahlKiGeld.Size = New System.Drawing.Size(207, 17)
        Me.rbKinderzahlKiGeld.TabIndex = 0
        Me.rbKinderzahlKiGeld.TabStop = True
        Me.rbKinderzahlKiGeld.Text = "Zahl der Kinder (ganzjährig konstant):"
        Me.rbKinderzahlKiGeld.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(284, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "€"
        '
        'itxtKindergeld
        '
        Me.itxtKindergeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKindergeld.Location = New System.Drawing.Point(228, 53)
        Me.itxtKindergeld.MaxLength = 12
        Me.itxtKindergeld.Name = "itxtKindergeld"
        Me.itxtKindergeld.Size = New System.Drawing.Size(50, 21)
        Me.itxtKindergeld.TabIndex = 3
        Me.itxtKindergeld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(25, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Kindergeld"
        '
        'sbKindergeld
        '
        Me.sbKindergeld.BackColor = System.Drawing.SystemColors.Window
        Me.sbKindergeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKindergeld.Location = New System.Drawing.Point(228, 25)
        Me.sbKindergeld.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.sbKindergeld.Name = "sbKindergeld"
        Me.sbKindergeld.ReadOnly = True
        Me.sbKindergeld.Size = New System.Drawing.Size(50, 21)
        Me.sbKindergeld.TabIndex = 1
        Me.sbKindergeld.TabStop = False
        Me.sbKindergeld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbBetragBetreuFB)
        Me.Panel3.Controls.Add(Me.rbKinderzahlBetreuFB)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.itxtBetreuFB)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.sbBetreuFB)
        Me.Panel3.Location = New System.Drawing.Point(7, 288)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(302, 85)
        Me.Panel3.TabIndex = 31
        '
        'rbBetragBetreuFB
        '
        Me.rbBetragBetreuFB.AutoSize = True
        Me.rbBetragBetreuFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBetragBetreuFB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbBetragBetreuFB.Location = New System.Drawing.Point(8, 56)
        Me.rbBetragBetreuFB.Name = "rbBetragBetreuFB"
        Me.rbBetragBetreuFB.Size = New System.Drawing.Size(61, 17)
        Me.rbBetragBetreuFB.TabIndex = 2
        Me.rbBetragBetreuFB.Text = "Betrag:"
        Me.rbBetragBetreuFB.UseVisualStyleBackColor = True
        '
        'rbKinderzahlBetreuFB
        '
        Me.rbKinderzahlBetreuFB.AutoSize = True
        Me.rbKinderzahlBetreuFB.Checked = True
        Me.rbKinderzahlBetreuFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKinderzahlBetreuFB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbKinderzahlBetreuFB.Location = New System.Drawing.Point(8, 28)
        Me.rbKinderzahlBetreuFB.Name = "rbKinderzahlBetreuFB"
        Me.rbKinderzahlBetreuFB.Size = New System.Drawing.Size(207, 17)
        Me.rbKinderzahlBetreuFB.TabIndex = 0
        Me.rbKinderzahlBetreuFB.TabStop = True
        Me.rbKinderzahlBetreuFB.Text = "Zahl der Kinder (ganzjährig konstant):"
        Me.rbKinderzahlBetreuFB.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(284, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "€"
        '
        'itxtBetreuFB
        '
        Me.itxtBetreuFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtBetreuFB.Location = New System.Drawing.Point(228, 56)
        Me.itxtBetreuFB.MaxLength = 12
        Me.itxtBetreuFB.Name = "itxtBetreuFB"
        Me.itxtBetreuFB.Size = New System.Drawing.Size(50, 21)
        Me.itxtBetreuFB.TabIndex = 3
        Me.itxtBetreuFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(25, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(258, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Freibetrag für Betreuung u. Erziehung o. Ausbildung"
        '
        'sbBetreuFB
        '
        Me.sbBetreuFB.BackColor = System.Drawing.SystemColors.Window
        Me.sbBetreuFB.DecimalPlaces = 1
        Me.sbBetreuFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbBetreuFB.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.sbBetreuFB.Location = New System.Drawing.Point(228, 28)
        Me.sbBetreuFB.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.sbBetreuFB.Name = "sbBetreuFB"
        Me.sbBetreuFB.ReadOnly = True
        Me.sbBetreuFB.Size = New System.Drawing.Size(50, 21)
        Me.sbBetreuFB.TabIndex = 1
        Me.sbBetreuFB.TabStop = False
        Me.sbBetreuFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbBetragKinderFB)
        Me.Panel2.Controls.Add(Me.rbKinderzahlKinderFB)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.itxtKinderFB)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.sbKinderFB)
        Me.Panel2.Location = New System.Drawing.Point(7, 188)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(302, 84)
        Me.Panel2.TabIndex = 30
        '
        'rbBetragKinderFB
        '
        Me.rbBetragKinderFB.AutoSize = True
        Me.rbBetragKinderFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBetragKinderFB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbBetragKinderFB.Location = New System.Drawing.Point(8, 56)
        Me.rbBetragKinderFB.Name = "rbBetragKinderFB"
        Me.rbBetragKinderFB.Size = New System.Drawing.Size(61, 17)
        Me.rbBetragKinderFB.TabIndex = 2
        Me.rbBetragKinderFB.Text = "Betrag:"
        Me.rbBetragKinderFB.UseVisualStyleBackColor = True
        '
        'rbKinderzahlKinderFB
        '
        Me.rbKinderzahlKinderFB.AutoSize = True
        Me.rbKinderzahlKinderFB.Checked = True
        Me.rbKinderzahlKinderFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKinderzahlKinderFB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbKinderzahlKinderFB.Location = New System.Drawing.Point(8, 28)
        Me.rbKinderzahlKinderFB.Name = "rbKinderzahlKinderFB"
        Me.rbKinderzahlKinderFB.Size = New System.Drawing.Size(207, 17)
        Me.rbKinderzahlKinderFB.TabIndex = 0
        Me.rbKinderzahlKinderFB.TabStop = True
        Me.rbKinderzahlKinderFB.Text = "Zahl der Kinder (ganzjährig konstant):"
        Me.rbKinderzahlKinderFB.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(284, 58)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "€"
        '
        'itxtKinderFB
        '
        Me.itxtKinderFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKinderFB.Location = New System.Drawing.Point(228, 55)
        Me.itxtKinderFB.MaxLength = 12
        Me.itxtKinderFB.Name = "itxtKinderFB"
        Me.itxtKinderFB.Size = New System.Drawing.Size(50, 21)
        Me.itxtKinderFB.TabIndex = 3
        Me.itxtKinderFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(25, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Kinderfreibeträge"
        '
        'sbKinderFB
        '
        Me.sbKinderFB.BackColor = System.Drawing.SystemColors.Window
        Me.sbKinderFB.DecimalPlaces = 1
        Me.sbKinderFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKinderFB.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.sbKinderFB.Location = New System.Drawing.Point(228, 27)
        Me.sbKinderFB.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.sbKinderFB.Name = "sbKinderFB"
        Me.sbKinderFB.ReadOnly = True
        Me.sbKinderFB.Size = New System.Drawing.Size(50, 21)
        Me.sbKinderFB.TabIndex = 1
        Me.sbKinderFB.TabStop = False
        Me.sbKinderFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(290, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "€"
        '
        'itxtEinkommen
        '
        Me.itxtEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtEinkommen.Location = New System.Drawing.Point(201, 23)
        Me.itxtEinkommen.MaxLength = 12
        Me.itxtEinkommen.Name = "itxtEinkommen"
        Me.itxtEinkommen.Size = New System.Drawing.Size(83, 21)
        Me.itxtEinkommen.TabIndex = 0
        Me.itxtEinkommen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTarif
        '
        Me.lblTarif.AutoSize = True
        Me.lblTarif.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTarif.Location = New System.Drawing.Point(32, 97)
        Me.lblTarif.Name = "lblTarif"
        Me.lblTarif.Size = New System.Drawing.Size(33, 13)
        Me.lblTarif.TabIndex = 3
        Me.lblTarif.Text = "Tarif:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(32, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "(Zu versteuerndes) Einkommen:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbSplitting)
        Me.Panel1.Controls.Add(Me.rbGrund)
        Me.Panel1.Location = New System.Drawing.Point(177, 84)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(107, 58)
        Me.Panel1.TabIndex = 4
        '
        'rbSplitting
        '
        Me.rbSplitting.AutoSize = True
        Me.rbSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSplitting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbSplitting.Location = New System.Drawing.Point(24, 34)
        Me.rbSplitting.Name = "rbSplitting"
        Me.rbSplitting.Size = New System.Drawing.Size(63, 17)
        Me.rbSplitting.TabIndex = 3
        Me.rbSplitting.Text = "Splitting"
        Me.rbSplitting.UseVisualStyleBackColor = True
        '
        'rbGrund
        '
        Me.rbGrund.AutoSize = True
        Me.rbGrund.Checked = True
        Me.rbGrund.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGrund.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGrund.Location = New System.Drawing.Point(24, 11)
        Me.rbGrund.Name = "rbGrund"
        Me.rbGrund.Size = New System.Drawing.Size(54, 17)
        Me.rbGrund.TabIndex = 2
        Me.rbGrund.TabStop = True
        Me.rbGrund.Text = "Grund"
        Me.rbGrund.UseVisualStyleBackColor = True
        '
        'sbJahr
        '
        Me.sbJahr.BackColor = System.Drawing.SystemColors.Window
        Me.sbJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbJahr.Location = New System.Drawing.Point(201, 57)
        Me.sbJahr.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.sbJahr.Minimum = New Decimal(New Integer() {2002, 0, 0, 0})
        Me.sbJahr.Name = "sbJahr"
        Me.sbJahr.ReadOnly = True
        Me.sbJahr.Size = New System.Drawing.Size(54, 21)
        Me.sbJahr.TabIndex = 1
        Me.sbJahr.TabStop = False
        Me.sbJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbJahr.Value = New Decimal(New Integer() {2007, 0, 0, 0})
        '
        'lblJahr
        '
        Me.lblJahr.AutoSize = True
        Me.lblJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJahr.Location = New System.Drawing.Point(32, 59)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(95, 13)
        Me.lblJahr.TabIndex = 0
        Me.lblJahr.Text = "Veranlagungsjahr:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtGrenz)
        Me.GroupBox1.Controls.Add(Me.txtDurchschnitt)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtGesamt)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txtKiSt)
        Me.GroupBox1.Controls.Add(Me.txtSolZ)
        Me.GroupBox1.Controls.Add(Me.txtEinkommensteuer)
        Me.GroupBox1.Controls.Add(Me.chkKiSt)
        Me.GroupBox1.Controls.Add(Me.chkSolZ)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(333, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 182)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Steuerbeträge"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(334, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 13)
        Me.Label19.TabIndex = 99
        Me.Label19.Text = "%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(333, 137)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 13)
        Me.Label20.TabIndex = 98
        Me.Label20.Text = "%"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(334, 111)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 13)
        Me.Label21.TabIndex = 97
        Me.Label21.Text = "€"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(334, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 96
        Me.Label22.Text = "€"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(334, 59)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 95
        Me.Label23.Text = "€"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(334, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 94
        Me.Label24.Text = "€"
        '
        'txtGrenz
        '
        Me.txtGrenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrenz.Location = New System.Drawing.Point(240, 160)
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
        Me.txtDurchschnitt.Location = New System.Drawing.Point(240, 138)
        Me.txtDurchschnitt.Name = "txtDurchschnitt"
        Me.txtDurchschnitt.ReadOnly = True
        Me.txtDurchschnitt.Size = New System.Drawing.Size(88, 14)
        Me.txtDurchschnitt.TabIndex = 92
        Me.txtDurchschnitt.TabStop = False
        Me.txtDurchschnitt.Text = "2323424"
        Me.txtDurchschnitt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(32, 161)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 13)
        Me.Label25.TabIndex = 91
        Me.Label25.Text = "Grenzbelastung:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(32, 138)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(123, 13)
        Me.Label26.TabIndex = 90
        Me.Label26.Text = "Durchschnittsbelastung:"
        '
        'txtGesamt
        '
        Me.txtGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamt.Location = New System.Drawing.Point(240, 111)
        Me.txtGesamt.Name = "txtGesamt"
        Me.txtGesamt.ReadOnly = True
        Me.txtGesamt.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamt.TabIndex = 89
        Me.txtGesamt.TabStop = False
        Me.txtGesamt.Text = "2323424"
        Me.txtGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(32, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(101, 13)
        Me.Label27.TabIndex = 88
        Me.Label27.Text = "Steuern gesamt:"
        '
        'txtKiSt
        '
        Me.txtKiSt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiSt.Location = New System.Drawing.Point(240, 85)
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
        Me.txtSolZ.Location = New System.Drawing.Point(240, 59)
        Me.txtSolZ.Name = "txtSolZ"
        Me.txtSolZ.ReadOnly = True
        Me.txtSolZ.Size = New System.Drawing.Size(88, 14)
        Me.txtSolZ.TabIndex = 86
        Me.txtSolZ.TabStop = False
        Me.txtSolZ.Text = "2323424"
        Me.txtSolZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEinkommensteuer
        '
        Me.txtEinkommensteuer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEinkommensteuer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEinkommensteuer.Location = New System.Drawing.Point(240, 25)
        Me.txtEinkommensteuer.Name = "txtEinkommensteuer"
        Me.txtEinkommensteuer.ReadOnly = True
        Me.txtEinkommensteuer.Size = New System.Drawing.Size(88, 14)
        Me.txtEinkommensteuer.TabIndex = 85
        Me.txtEinkommensteuer.TabStop = False
        Me.txtEinkommensteuer.Text = "2323424"
        Me.txtEinkommensteuer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.chkSolZ.Location = New System.Drawing.Point(15, 58)
        Me.chkSolZ.Name = "chkSolZ"
        Me.chkSolZ.Size = New System.Drawing.Size(154, 17)
        Me.chkSolZ.TabIndex = 18
        Me.chkSolZ.TabStop = False
        Me.chkSolZ.Text = "Solidaritätszuschlag 5,5%:"
        Me.chkSolZ.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rbKiSt9)
        Me.Panel5.Controls.Add(Me.rbKiSt8)
        Me.Panel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel5.Location = New System.Drawing.Point(108, 78)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(108, 30)
        Me.Panel5.TabIndex = 80
        '
        'rbKiSt9
        '
        Me.rbKiSt9.AutoSize = True
        Me.rbKiSt9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKiSt9.Location = New System.Drawing.Point(54, 5)
        Me.rbKiSt9.Name = "rbKiSt9"
        Me.rbKiSt9.Size = New System.Drawing.Size(49, 17)
        Me.rbKiSt9.TabIndex = 21
        Me.rbKiSt9.Text = "9 %:"
        Me.rbKiSt9.UseVisualStyleBackColor = True
        '
        'rbKiSt8
        '
        Me.rbKiSt8.AutoSize = True
        Me.rbKiSt8.Checked = True
        Me.rbKiSt8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKiSt8.Location = New System.Drawing.Point(3, 5)
        Me.rbKiSt8.Name = "rbKiSt8"
        Me.rbKiSt8.Size = New System.Drawing.Size(45, 17)
        Me.rbKiSt8.TabIndex = 20
        Me.rbKiSt8.TabStop = True
        Me.rbKiSt8.Text = "8 %"
        Me.rbKiSt8.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(32, 26)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 13)
        Me.Label30.TabIndex = 77
        Me.Label30.Text = "Einkommensteuer:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.txtEStVoll)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.lblInfo)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.txtKindergeld)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.txtDifferenz)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txtMaßstab)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.txtBemGrdl)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.txtBetreuFB)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.txtKinderFB)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(333, 240)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(362, 322)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Familienleistungsausgleich"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(334, 152)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 120
        Me.Label43.Text = "€"
        '
        'txtEStVoll
        '
        Me.txtEStVoll.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEStVoll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEStVoll.Location = New System.Drawing.Point(240, 152)
        Me.txtEStVoll.Name = "txtEStVoll"
        Me.txtEStVoll.ReadOnly = True
        Me.txtEStVoll.Size = New System.Drawing.Size(88, 14)
        Me.txtEStVoll.TabIndex = 119
        Me.txtEStVoll.TabStop = False
        Me.txtEStVoll.Text = "2323424"
        Me.txtEStVoll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(32, 152)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(160, 13)
        Me.Label44.TabIndex = 118
        Me.Label44.Text = "ESt vor Abzug Kinder/BetreuFB:"
        '
        'lblInfo
        '
        Me.lblInfo.AutoEllipsis = True
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInfo.Location = New System.Drawing.Point(31, 238)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(315, 81)
        Me.lblInfo.TabIndex = 117
        Me.lblInfo.Text = "Das bezogene Kindergeld ist damit günstiger als die " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Berücksichtigung de" & _
            "r Kinderfreibeträge und der Freibeträge " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "für Betreuung und Erziehung" & _
            " oder Ausbildung."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(334, 210)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 116
        Me.Label40.Text = "€"
        '
        'txtKindergeld
        '
        Me.txtKindergeld.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKindergeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKindergeld.Location = New System.Drawing.Point(240, 210)
        Me.txtKindergeld.Name = "txtKindergeld"
        Me.txtKindergeld.ReadOnly = True
        Me.txtKindergeld.Size = New System.Drawing.Size(88, 14)
        Me.txtKindergeld.TabIndex = 115
        Me.txtKindergeld.TabStop = False
        Me.txtKindergeld.Text = "2323424"
        Me.txtKindergeld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(32, 210)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(93, 13)
        Me.Label41.TabIndex = 114
        Me.Label41.Text = "Kindergeldbetrag:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(334, 181)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 113
        Me.Label38.Text = "€"
        '
        'txtDifferenz
        '
        Me.txtDifferenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDifferenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDifferenz.Location = New System.Drawing.Point(240, 181)
        Me.txtDifferenz.Name = "txtDifferenz"
        Me.txtDifferenz.ReadOnly = True
        Me.txtDifferenz.Size = New System.Drawing.Size(88, 14)
        Me.txtDifferenz.TabIndex = 112
        Me.txtDifferenz.TabStop = False
        Me.txtDifferenz.Text = "2323424"
        Me.txtDifferenz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(32, 181)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 13)
        Me.Label39.TabIndex = 111
        Me.Label39.Text = "Differenz zur Einkommensteuer:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(333, 123)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 110
        Me.Label36.Text = "€"
        '
        'txtMaßstab
        '
        Me.txtMaßstab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMaßstab.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaßstab.Location = New System.Drawing.Point(239, 123)
        Me.txtMaßstab.Name = "txtMaßstab"
        Me.txtMaßstab.ReadOnly = True
        Me.txtMaßstab.Size = New System.Drawing.Size(88, 14)
        Me.txtMaßstab.TabIndex = 109
        Me.txtMaßstab.TabStop = False
        Me.txtMaßstab.Text = "2323424"
        Me.txtMaßstab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(32, 123)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(83, 13)
        Me.Label37.TabIndex = 108
        Me.Label37.Text = "Maßstabsteuer:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(333, 94)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 107
        Me.Label34.Text = "€"
        '
        'txtBemGrdl
        '
        Me.txtBemGrdl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemGrdl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemGrdl.Location = New System.Drawing.Point(239, 94)
        Me.txtBemGrdl.Name = "txtBemGrdl"
        Me.txtBemGrdl.ReadOnly = True
        Me.txtBemGrdl.Size = New System.Drawing.Size(88, 14)
        Me.txtBemGrdl.TabIndex = 106
        Me.txtBemGrdl.TabStop = False
        Me.txtBemGrdl.Text = "2323424"
        Me.txtBemGrdl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(32, 94)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(184, 13)
        Me.Label35.TabIndex = 105
        Me.Label35.Text = "Bemessungsgrdl. für Maßstabsteuer:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(334, 64)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 104
        Me.Label32.Text = "€"
        '
        'txtBetreuFB
        '
        Me.txtBetreuFB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBetreuFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBetreuFB.Location = New System.Drawing.Point(240, 64)
        Me.txtBetreuFB.Name = "txtBetreuFB"
        Me.txtBetreuFB.ReadOnly = True
        Me.txtBetreuFB.Size = New System.Drawing.Size(88, 14)
        Me.txtBetreuFB.TabIndex = 103
        Me.txtBetreuFB.TabStop = False
        Me.txtBetreuFB.Text = "2323424"
        Me.txtBetreuFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(32, 52)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(151, 26)
        Me.Label33.TabIndex = 102
        Me.Label33.Text = "Freibetrag für Betreuung und " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Erziehung oder Ausbildung:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(333, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 13)
        Me.Label29.TabIndex = 101
        Me.Label29.Text = "€"
        '
        'txtKinderFB
        '
        Me.txtKinderFB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKinderFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKinderFB.Location = New System.Drawing.Point(239, 28)
        Me.txtKinderFB.Name = "txtKinderFB"
        Me.txtKinderFB.ReadOnly = True
        Me.txtKinderFB.Size = New System.Drawing.Size(88, 14)
        Me.txtKinderFB.TabIndex = 100
        Me.txtKinderFB.TabStop = False
        Me.txtKinderFB.Text = "2323424"
        Me.txtKinderFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(32, 28)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(89, 13)
        Me.Label31.TabIndex = 99
        Me.Label31.Text = "Kinderfreibetrag:"
        '
        'gbEntlastunsbetrag
        '
        Me.gbEntlastunsbetrag.Controls.Add(Me.lblProzent)
        Me.gbEntlastunsbetrag.Controls.Add(Me.lblEuro)
        Me.gbEntlastunsbetrag.Controls.Add(Me.txtEntlastungsbetrag)
        Me.gbEntlastunsbetrag.Controls.Add(Me.lblEntlastungsbetrag)
        Me.gbEntlastunsbetrag.Controls.Add(Me.txtAnteilGewinneinkünfte)
        Me.gbEntlastunsbetrag.Controls.Add(Me.lblAnteilGewinneinkünfte)
        Me.gbEntlastunsbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEntlastunsbetrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbEntlastunsbetrag.Location = New System.Drawing.Point(335, 569)
        Me.gbEntlastunsbetrag.Name = "gbEntlastunsbetrag"
        Me.gbEntlastunsbetrag.Size = New System.Drawing.Size(360, 82)
        Me.gbEntlastunsbetrag.TabIndex = 7
        Me.gbEntlastunsbetrag.TabStop = False
        Me.gbEntlastunsbetrag.Text = "Entlastungsbetrag für Gewinneinkünfte"
        '
        'lblProzent
        '
        Me.lblProzent.AutoSize = True
        Me.lblProzent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProzent.Location = New System.Drawing.Point(331, 30)
        Me.lblProzent.Name = "lblProzent"
        Me.lblProzent.Size = New System.Drawing.Size(18, 13)
        Me.lblProzent.TabIndex = 120
        Me.lblProzent.Text = "%"
        '
        'lblEuro
        '
        Me.lblEuro.AutoSize = True
        Me.lblEuro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEuro.Location = New System.Drawing.Point(331, 58)
        Me.lblEuro.Name = "lblEuro"
        Me.lblEuro.Size = New System.Drawing.Size(13, 13)
        Me.lblEuro.TabIndex = 119
        Me.lblEuro.Text = "€"
        '
        'txtEntlastungsbetrag
        '
        Me.txtEntlastungsbetrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEntlastungsbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntlastungsbetrag.Location = New System.Drawing.Point(237, 58)
        Me.txtEntlastungsbetrag.Name = "txtEntlastungsbetrag"
        Me.txtEntlastungsbetrag.ReadOnly = True
        Me.txtEntlastungsbetrag.Size = New System.Drawing.Size(88, 14)
        Me.txtEntlastungsbetrag.TabIndex = 118
        Me.txtEntlastungsbetrag.TabStop = False
        Me.txtEntlastungsbetrag.Text = "2323424"
        Me.txtEntlastungsbetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEntlastungsbetrag
        '
        Me.lblEntlastungsbetrag.AutoSize = True
        Me.lblEntlastungsbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntlastungsbetrag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntlastungsbetrag.Location = New System.Drawing.Point(30, 58)
        Me.lblEntlastungsbetrag.Name = "lblEntlastungsbetrag"
        Me.lblEntlastungsbetrag.Size = New System.Drawing.Size(99, 13)
        Me.lblEntlastungsbetrag.TabIndex = 117
        Me.lblEntlastungsbetrag.Text = "Entlastungsbetrag:"
        '
        'txtAnteilGewinneinkünfte
        '
        Me.txtAnteilGewinneinkünfte.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAnteilGewinneinkünfte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnteilGewinneinkünfte.Location = New System.Drawing.Point(237, 30)
        Me.txtAnteilGewinneinkünfte.Name = "txtAnteilGewinneinkünfte"
        Me.txtAnteilGewinneinkünfte.ReadOnly = True
        Me.txtAnteilGewinneinkünfte.Size = New System.Drawing.Size(88, 14)
        Me.txtAnteilGewinneinkünfte.TabIndex = 116
        Me.txtAnteilGewinneinkünfte.TabStop = False
        Me.txtAnteilGewinneinkünfte.Text = "2323424"
        Me.txtAnteilGewinneinkünfte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAnteilGewinneinkünfte
        '
        Me.lblAnteilGewinneinkünfte.AutoSize = True
        Me.lblAnteilGewinneinkünfte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnteilGewinneinkünfte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnteilGewinneinkünfte.Location = New System.Drawing.Point(30, 30)
        Me.lblAnteilGewinneinkünfte.Name = "lblAnteilGewinneinkünfte"
        Me.lblAnteilGewinneinkünfte.Size = New System.Drawing.Size(140, 13)
        Me.lblAnteilGewinneinkünfte.TabIndex = 115
        Me.lblAnteilGewinneinkünfte.Text = "Anteil der Gewinneinkünfte:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(596, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'frmEinkommensteuer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(706, 684)
        Me.Controls.Add(Me.gbEinkommen)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.gbEntlastunsbetrag)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmEinkommensteuer"
        Me.Text = " -  - ALLEVIO"
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.gbEntlastunsbetrag, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.gbEinkommen, 0)
        Me.gbEinkommen.ResumeLayout(False)
        Me.gbEinkommen.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.sbKindergeld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.sbBetreuFB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.sbKinderFB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbEntlastunsbetrag.ResumeLayout(False)
        Me.gbEntlastunsbetrag.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
