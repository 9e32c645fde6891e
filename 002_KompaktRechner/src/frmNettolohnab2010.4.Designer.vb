Partial Class frmNettolohnab2010
    Inherits KompaktRechner.Standartformular

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNettolohnab2010))
        Me.gbAusgabeSozialversicherung = New System.Windows.Forms.GroupBox
        Me.itxtKVZ = New IntelliText.IntelliText
        Me.lblKVZProzent = New System.Windows.Forms.Label
        Me.lblKVZ = New System.Windows.Forms.Label
        Me.chkÜbergangsregelung = New System.Windows.Forms.CheckBox
        Me.chkDezember = New System.Windows.Forms.CheckBox
        Me.sbJahr = New System.Windows.Forms.NumericUpDown
        Me.cbKrankenversicherung = New System.Windows.Forms.ComboBox
        Me.itxtKV = New IntelliText.IntelliText
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbBundesländer = New System.Windows.Forms.ComboBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.rbRVPrivat = New System.Windows.Forms.RadioButton
        Me.rbRVGesetzlich = New System.Windows.Forms.RadioButton
        Me.lblBeiträgeKrankenversicherung = New System.Windows.Forms.Label
        Me.lblKrankenversicherung = New System.Windows.Forms.Label
        Me.lblBundesländer = New System.Windows.Forms.Label
        Me.lblRentenversicherung = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.rbVBez = New System.Windows.Forms.RadioButton
        Me.rbArbeitslohn = New System.Windows.Forms.RadioButton
        Me.lblBezugsdauerMonate = New System.Windows.Forms.Label
        Me.lblWährungSonderzahlungen = New System.Windows.Forms.Label
        Me.itxtVBEZS = New IntelliText.IntelliText
        Me.lblSonderzahlungenErstjahr = New System.Windows.Forms.Label
        Me.sbZMVB = New System.Windows.Forms.NumericUpDown
        Me.lblWährungErstmonat = New System.Windows.Forms.Label
        Me.itxtBetragErstmonat = New IntelliText.IntelliText
        Me.lblBetragErstmonat = New System.Windows.Forms.Label
        Me.sbVFBJahr = New System.Windows.Forms.NumericUpDown
        Me.lblLaufzeitbeginn = New System.Windows.Forms.Label
        Me.lblBezugsdauer = New System.Windows.Forms.Label
        Me.lblWährungVBez = New System.Windows.Forms.Label
        Me.itxtVBEZ = New IntelliText.IntelliText
        Me.lblWährungArbeitslohn = New System.Windows.Forms.Label
        Me.itxtBrutto = New IntelliText.IntelliText
        Me.sbAltersEB2006Jahr = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.sbKiGeld = New System.Windows.Forms.NumericUpDown
        Me.chkAltersEB = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.rbMinijob800ohneRV = New System.Windows.Forms.RadioButton
        Me.rbMinijob800alle = New System.Windows.Forms.RadioButton
        Me.chkMinijob800 = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.itxtAndDV = New IntelliText.IntelliText
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.itxtAbweichEntgelt = New IntelliText.IntelliText
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.sbKinderFB = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.itxtHinzu = New IntelliText.IntelliText
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.itxtFreibetrag = New IntelliText.IntelliText
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbZeitraum = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblJahr = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblEuroVKVLZZ = New System.Windows.Forms.Label
        Me.txtVKVLZZ = New System.Windows.Forms.TextBox
        Me.lblVKVLZZ = New System.Windows.Forms.Label
        Me.txtFaktor = New System.Windows.Forms.TextBox
        Me.lbl0 = New System.Windows.Forms.Label
        Me.lblFaktor = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.cmdBerechnen = New System.Windows.Forms.Button
        Me.cbZielbetrag = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.itxtZielbetrag = New IntelliText.IntelliText
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtPflegeVGesamt = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtPflegeVAGA = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtPflegeV = New System.Windows.Forms.TextBox
        Me.chkKiGeld = New System.Windows.Forms.CheckBox
        Me.lblKigeldWährung = New System.Windows.Forms.Label
        Me.txtKindergeld = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbPVSatz2 = New System.Windows.Forms.RadioButton
        Me.rbPVSatz1 = New System.Windows.Forms.RadioButton
        Me.chkPflegeV = New System.Windows.Forms.CheckBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtSummeAbzüge = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbStKl = New System.Windows.Forms.ComboBox
        Me.itxtNettozuschlag = New IntelliText.IntelliText
        Me.lblAnteilAuszahlung = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbNettoAbzug = New System.Windows.Forms.RadioButton
        Me.rbNettoZuschlag = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtBBGKV = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtBSatzKV = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.txtBemGPV = New System.Windows.Forms.TextBox
        Me.lblSonderbeitragDetails = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.CareCeilingTextBox = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.UnemploymentCeilingTextBox = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.PensionCeilingTextBox = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.txtKVSonderbeitragSatz = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.txtBSatzPV = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.txtBSatzAV = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.txtBSatzRV = New System.Windows.Forms.TextBox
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
        Me.ChurchTaxCheckBox = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.ChurchTaxRadio9 = New System.Windows.Forms.RadioButton
        Me.ChurchTaxRadio8 = New System.Windows.Forms.RadioButton
        Me.SolidarityTaxCheckBox = New System.Windows.Forms.CheckBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtLohnkosten = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtAuszahlung = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtNettolohn = New System.Windows.Forms.TextBox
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
        Me.UnemploymentCheckBox = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.chkRentenV = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gbAusgabeSozialversicherung.SuspendLayout()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.sbZMVB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbVFBJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbAltersEB2006Jahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbKiGeld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.sbKinderFB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.chkÜbergangsregelung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.chkDezember)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.sbJahr)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.cbKrankenversicherung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtKV)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label1)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.cbBundesländer)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Panel12)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblBeiträgeKrankenversicherung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblKrankenversicherung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblBundesländer)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblRentenversicherung)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Panel6)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.sbAltersEB2006Jahr)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label11)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.sbKiGeld)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.chkAltersEB)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Panel4)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.chkMinijob800)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label14)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtAndDV)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label16)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label18)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtAbweichEntgelt)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label19)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label9)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.sbKinderFB)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label3)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtHinzu)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label4)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label12)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.itxtFreibetrag)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label13)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.cbZeitraum)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.Label2)
        Me.gbAusgabeSozialversicherung.Controls.Add(Me.lblJahr)
        Me.gbAusgabeSozialversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAusgabeSozialversicherung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbAusgabeSozialversicherung.Location = New System.Drawing.Point(12, 52)
        Me.gbAusgabeSozialversicherung.Name = "gbAusgabeSozialversicherung"
        Me.gbAusgabeSozialversicherung.Size = New System.Drawing.Size(392, 713)
        Me.gbAusgabeSozialversicherung.TabIndex = 0
        Me.gbAusgabeSozialversicherung.TabStop = False
        Me.gbAusgabeSozialversicherung.Text = "Angaben"
        '
        'itxtKVZ
        '
        Me.itxtKVZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKVZ.Location = New System.Drawing.Point(214, 404)
        Me.itxtKVZ.MaxLength = 4
        Me.itxtKVZ.Name = "itxtKVZ"
        Me.itxtKVZ.Size = New System.Drawing.Size(38, 21)
        Me.itxtKVZ.TabIndex = 171
        Me.itxtKVZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKVZProzent
        '
        Me.lblKVZProzent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVZProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKVZProzent.Location = New System.Drawing.Point(258, 404)
        Me.lblKVZProzent.Name = "lblKVZProzent"
        Me.lblKVZProzent.Size = New System.Drawing.Size(15, 18)
        Me.lblKVZProzent.TabIndex = 173
        Me.lblKVZProzent.Text = "%"
        Me.lblKVZProzent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKVZ
        '
        Me.lblKVZ.AutoSize = True
        Me.lblKVZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKVZ.Location = New System.Drawing.Point(32, 397)
        Me.lblKVZ.Name = "lblKVZ"
        Me.lblKVZ.Size = New System.Drawing.Size(153, 26)
        Me.lblKVZ.TabIndex = 172
        Me.lblKVZ.Text = "Zusatzbeitrag zur gesetzlichen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Krankenversicherung:"
        '
        'chkÜbergangsregelung
        '
        Me.chkÜbergangsregelung.AutoSize = True
        Me.chkÜbergangsregelung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkÜbergangsregelung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkÜbergangsregelung.Location = New System.Drawing.Point(214, 684)
        Me.chkÜbergangsregelung.Name = "chkÜbergangsregelung"
        Me.chkÜbergangsregelung.Size = New System.Drawing.Size(120, 17)
        Me.chkÜbergangsregelung.TabIndex = 170
        Me.chkÜbergangsregelung.TabStop = False
        Me.chkÜbergangsregelung.Text = "Übergangsregelung"
        Me.chkÜbergangsregelung.UseVisualStyleBackColor = True
        '
        'chkDezember
        '
        Me.chkDezember.AutoSize = True
        Me.chkDezember.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDezember.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDezember.Location = New System.Drawing.Point(274, 194)
        Me.chkDezember.Name = "chkDezember"
        Me.chkDezember.Size = New System.Drawing.Size(74, 17)
        Me.chkDezember.TabIndex = 169
        Me.chkDezember.Text = "Dezember"
        Me.chkDezember.UseVisualStyleBackColor = True
        '
        'sbJahr
        '
        Me.sbJahr.BackColor = System.Drawing.SystemColors.Window
        Me.sbJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbJahr.Location = New System.Drawing.Point(214, 193)
        Me.sbJahr.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.sbJahr.Minimum = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.sbJahr.Name = "sbJahr"
        Me.sbJahr.ReadOnly = True
        Me.sbJahr.Size = New System.Drawing.Size(54, 21)
        Me.sbJahr.TabIndex = 2
        Me.sbJahr.TabStop = False
        Me.sbJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbJahr.Value = New Decimal(New Integer() {2010, 0, 0, 0})
        '
        'cbKrankenversicherung
        '
        Me.cbKrankenversicherung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKrankenversicherung.FormattingEnabled = True
        Me.cbKrankenversicherung.Items.AddRange(New Object() {"Gesetzlich", "Privat", "Privat mit AG-Zuschuss"})
        Me.cbKrankenversicherung.Location = New System.Drawing.Point(214, 366)
        Me.cbKrankenversicherung.Name = "cbKrankenversicherung"
        Me.cbKrankenversicherung.Size = New System.Drawing.Size(147, 21)
        Me.cbKrankenversicherung.TabIndex = 168
        Me.cbKrankenversicherung.TabStop = False
        '
        'itxtKV
        '
        Me.itxtKV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKV.Location = New System.Drawing.Point(214, 441)
        Me.itxtKV.MaxLength = 12
        Me.itxtKV.Name = "itxtKV"
        Me.itxtKV.Size = New System.Drawing.Size(83, 21)
        Me.itxtKV.TabIndex = 4
        Me.itxtKV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(303, 441)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 18)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "€"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbBundesländer
        '
        Me.cbBundesländer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBundesländer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBundesländer.FormattingEnabled = True
        Me.cbBundesländer.Items.AddRange(New Object() {"Baden-Württemberg", "Bayern", "Berlin Ost", "Berlin West", "Brandenburg", "Bremen", "Hamburg", "Hessen", "Mecklenburg-Vorpommern", "Niedersachsen", "Nordrhein-Westfalen", "Rheinland-Pfalz", "Saarland", "Sachsen", "Sachsen-Anhalt", "Schleswig-Holstein", "Thüringen"})
        Me.cbBundesländer.Location = New System.Drawing.Point(214, 301)
        Me.cbBundesländer.Name = "cbBundesländer"
        Me.cbBundesländer.Size = New System.Drawing.Size(147, 21)
        Me.cbBundesländer.TabIndex = 165
        Me.cbBundesländer.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.rbRVPrivat)
        Me.Panel12.Controls.Add(Me.rbRVGesetzlich)
        Me.Panel12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel12.Location = New System.Drawing.Point(204, 330)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(181, 31)
        Me.Panel12.TabIndex = 3
        '
        'rbRVPrivat
        '
        Me.rbRVPrivat.AutoSize = True
        Me.rbRVPrivat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRVPrivat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRVPrivat.Location = New System.Drawing.Point(89, 5)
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
        Me.rbRVGesetzlich.Location = New System.Drawing.Point(10, 5)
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
        Me.lblBeiträgeKrankenversicherung.Location = New System.Drawing.Point(32, 435)
        Me.lblBeiträgeKrankenversicherung.Name = "lblBeiträgeKrankenversicherung"
        Me.lblBeiträgeKrankenversicherung.Size = New System.Drawing.Size(172, 26)
        Me.lblBeiträgeKrankenversicherung.TabIndex = 163
        Me.lblBeiträgeKrankenversicherung.Text = "Beiträge zur privaten Kranken- " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und Pflegeversicherung m" & _
            "onatlich:"
        '
        'lblKrankenversicherung
        '
        Me.lblKrankenversicherung.AutoSize = True
        Me.lblKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKrankenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKrankenversicherung.Location = New System.Drawing.Point(32, 361)
        Me.lblKrankenversicherung.Name = "lblKrankenversicherung"
        Me.lblKrankenversicherung.Size = New System.Drawing.Size(103, 26)
        Me.lblKrankenversicherung.TabIndex = 162
        Me.lblKrankenversicherung.Text = "Kranken- und " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflegeversicherung:"
        '
        'lblBundesländer
        '
        Me.lblBundesländer.AutoSize = True
        Me.lblBundesländer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBundesländer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBundesländer.Location = New System.Drawing.Point(32, 301)
        Me.lblBundesländer.Name = "lblBundesländer"
        Me.lblBundesländer.Size = New System.Drawing.Size(110, 26)
        Me.lblBundesländer.TabIndex = 161
        Me.lblBundesländer.Text = "Beschäftigungsort im " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bundesland:"
        '
        'lblRentenversicherung
        '
        Me.lblRentenversicherung.AutoSize = True
        Me.lblRentenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRentenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRentenversicherung.Location = New System.Drawing.Point(32, 337)
        Me.lblRentenversicherung.Name = "lblRentenversicherung"
        Me.lblRentenversicherung.Size = New System.Drawing.Size(108, 13)
        Me.lblRentenversicherung.TabIndex = 160
        Me.lblRentenversicherung.Text = "Rentenversicherung:"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rbVBez)
        Me.Panel6.Controls.Add(Me.rbArbeitslohn)
        Me.Panel6.Controls.Add(Me.lblBezugsdauerMonate)
        Me.Panel6.Controls.Add(Me.lblWährungSonderzahlungen)
        Me.Panel6.Controls.Add(Me.itxtVBEZS)
        Me.Panel6.Controls.Add(Me.lblSonderzahlungenErstjahr)
        Me.Panel6.Controls.Add(Me.sbZMVB)
        Me.Panel6.Controls.Add(Me.lblWährungErstmonat)
        Me.Panel6.Controls.Add(Me.itxtBetragErstmonat)
        Me.Panel6.Controls.Add(Me.lblBetragErstmonat)
        Me.Panel6.Controls.Add(Me.sbVFBJahr)
        Me.Panel6.Controls.Add(Me.lblLaufzeitbeginn)
        Me.Panel6.Controls.Add(Me.lblBezugsdauer)
        Me.Panel6.Controls.Add(Me.lblWährungVBez)
        Me.Panel6.Controls.Add(Me.itxtVBEZ)
        Me.Panel6.Controls.Add(Me.lblWährungArbeitslohn)
        Me.Panel6.Controls.Add(Me.itxtBrutto)
        Me.Panel6.Location = New System.Drawing.Point(6, 17)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(379, 172)
        Me.Panel6.TabIndex = 0
        '
        'rbVBez
        '
        Me.rbVBez.AutoSize = True
        Me.rbVBez.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbVBez.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbVBez.Location = New System.Drawing.Point(3, 41)
        Me.rbVBez.Name = "rbVBez"
        Me.rbVBez.Size = New System.Drawing.Size(118, 17)
        Me.rbVBez.TabIndex = 1
        Me.rbVBez.Text = "Versorgungsbezug:"
        Me.rbVBez.UseVisualStyleBackColor = True
        '
        'rbArbeitslohn
        '
        Me.rbArbeitslohn.AutoSize = True
        Me.rbArbeitslohn.Checked = True
        Me.rbArbeitslohn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbArbeitslohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbArbeitslohn.Location = New System.Drawing.Point(3, 15)
        Me.rbArbeitslohn.Name = "rbArbeitslohn"
        Me.rbArbeitslohn.Size = New System.Drawing.Size(83, 17)
        Me.rbArbeitslohn.TabIndex = 0
        Me.rbArbeitslohn.TabStop = True
        Me.rbArbeitslohn.Text = "Arbeitslohn:"
        Me.rbArbeitslohn.UseVisualStyleBackColor = True
        '
        'lblBezugsdauerMonate
        '
        Me.lblBezugsdauerMonate.AutoSize = True
        Me.lblBezugsdauerMonate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBezugsdauerMonate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBezugsdauerMonate.Location = New System.Drawing.Point(254, 70)
        Me.lblBezugsdauerMonate.Name = "lblBezugsdauerMonate"
        Me.lblBezugsdauerMonate.Size = New System.Drawing.Size(43, 13)
        Me.lblBezugsdauerMonate.TabIndex = 321
        Me.lblBezugsdauerMonate.Text = "Monate"
        '
        'lblWährungSonderzahlungen
        '
        Me.lblWährungSonderzahlungen.AutoSize = True
        Me.lblWährungSonderzahlungen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährungSonderzahlungen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährungSonderzahlungen.Location = New System.Drawing.Point(290, 152)
        Me.lblWährungSonderzahlungen.Name = "lblWährungSonderzahlungen"
        Me.lblWährungSonderzahlungen.Size = New System.Drawing.Size(13, 13)
        Me.lblWährungSonderzahlungen.TabIndex = 320
        Me.lblWährungSonderzahlungen.Text = "€"
        '
        'itxtVBEZS
        '
        Me.itxtVBEZS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtVBEZS.Location = New System.Drawing.Point(208, 149)
        Me.itxtVBEZS.MaxLength = 10
        Me.itxtVBEZS.Name = "itxtVBEZS"
        Me.itxtVBEZS.Size = New System.Drawing.Size(76, 21)
        Me.itxtVBEZS.TabIndex = 3
        Me.itxtVBEZS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSonderzahlungenErstjahr
        '
        Me.lblSonderzahlungenErstjahr.AutoSize = True
        Me.lblSonderzahlungenErstjahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSonderzahlungenErstjahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSonderzahlungenErstjahr.Location = New System.Drawing.Point(38, 152)
        Me.lblSonderzahlungenErstjahr.Name = "lblSonderzahlungenErstjahr"
        Me.lblSonderzahlungenErstjahr.Size = New System.Drawing.Size(148, 13)
        Me.lblSonderzahlungenErstjahr.TabIndex = 319
        Me.lblSonderzahlungenErstjahr.Text = "Sonderzahlungen im Erstjahr:"
        '
        'sbZMVB
        '
        Me.sbZMVB.BackColor = System.Drawing.SystemColors.Window
        Me.sbZMVB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbZMVB.Location = New System.Drawing.Point(208, 68)
        Me.sbZMVB.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.sbZMVB.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sbZMVB.Name = "sbZMVB"
        Me.sbZMVB.ReadOnly = True
        Me.sbZMVB.Size = New System.Drawing.Size(40, 21)
        Me.sbZMVB.TabIndex = 307
        Me.sbZMVB.TabStop = False
        Me.sbZMVB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbZMVB.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'lblWährungErstmonat
        '
        Me.lblWährungErstmonat.AutoSize = True
        Me.lblWährungErstmonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährungErstmonat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährungErstmonat.Location = New System.Drawing.Point(290, 125)
        Me.lblWährungErstmonat.Name = "lblWährungErstmonat"
        Me.lblWährungErstmonat.Size = New System.Drawing.Size(13, 13)
        Me.lblWährungErstmonat.TabIndex = 318
        Me.lblWährungErstmonat.Text = "€"
        '
        'itxtBetragErstmonat
        '
        Me.itxtBetragErstmonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtBetragErstmonat.Location = New System.Drawing.Point(208, 122)
        Me.itxtBetragErstmonat.MaxLength = 10
        Me.itxtBetragErstmonat.Name = "itxtBetragErstmonat"
        Me.itxtBetragErstmonat.Size = New System.Drawing.Size(76, 21)
        Me.itxtBetragErstmonat.TabIndex = 2
        Me.itxtBetragErstmonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBetragErstmonat
        '
        Me.lblBetragErstmonat.AutoSize = True
        Me.lblBetragErstmonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBetragErstmonat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBetragErstmonat.Location = New System.Drawing.Point(38, 125)
        Me.lblBetragErstmonat.Name = "lblBetragErstmonat"
        Me.lblBetragErstmonat.Size = New System.Drawing.Size(108, 13)
        Me.lblBetragErstmonat.TabIndex = 317
        Me.lblBetragErstmonat.Text = "Betrag im Erstmonat:"
        '
        'sbVFBJahr
        '
        Me.sbVFBJahr.BackColor = System.Drawing.SystemColors.Window
        Me.sbVFBJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbVFBJahr.Location = New System.Drawing.Point(208, 95)
        Me.sbVFBJahr.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.sbVFBJahr.Minimum = New Decimal(New Integer() {2005, 0, 0, 0})
        Me.sbVFBJahr.Name = "sbVFBJahr"
        Me.sbVFBJahr.ReadOnly = True
        Me.sbVFBJahr.Size = New System.Drawing.Size(54, 21)
        Me.sbVFBJahr.TabIndex = 308
        Me.sbVFBJahr.TabStop = False
        Me.sbVFBJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbVFBJahr.Value = New Decimal(New Integer() {2007, 0, 0, 0})
        '
        'lblLaufzeitbeginn
        '
        Me.lblLaufzeitbeginn.AutoSize = True
        Me.lblLaufzeitbeginn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLaufzeitbeginn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLaufzeitbeginn.Location = New System.Drawing.Point(38, 97)
        Me.lblLaufzeitbeginn.Name = "lblLaufzeitbeginn"
        Me.lblLaufzeitbeginn.Size = New System.Drawing.Size(81, 13)
        Me.lblLaufzeitbeginn.TabIndex = 316
        Me.lblLaufzeitbeginn.Text = "Laufzeitbeginn:"
        '
        'lblBezugsdauer
        '
        Me.lblBezugsdauer.AutoSize = True
        Me.lblBezugsdauer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBezugsdauer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBezugsdauer.Location = New System.Drawing.Point(38, 70)
        Me.lblBezugsdauer.Name = "lblBezugsdauer"
        Me.lblBezugsdauer.Size = New System.Drawing.Size(137, 13)
        Me.lblBezugsdauer.TabIndex = 315
        Me.lblBezugsdauer.Text = "Bezugsdauer im Jahr 2007:"
        '
        'lblWährungVBez
        '
        Me.lblWährungVBez.AutoSize = True
        Me.lblWährungVBez.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährungVBez.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährungVBez.Location = New System.Drawing.Point(290, 43)
        Me.lblWährungVBez.Name = "lblWährungVBez"
        Me.lblWährungVBez.Size = New System.Drawing.Size(13, 13)
        Me.lblWährungVBez.TabIndex = 314
        Me.lblWährungVBez.Text = "€"
        '
        'itxtVBEZ
        '
        Me.itxtVBEZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtVBEZ.Location = New System.Drawing.Point(208, 41)
        Me.itxtVBEZ.MaxLength = 10
        Me.itxtVBEZ.Name = "itxtVBEZ"
        Me.itxtVBEZ.Size = New System.Drawing.Size(76, 21)
        Me.itxtVBEZ.TabIndex = 1
        Me.itxtVBEZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblWährungArbeitslohn
        '
        Me.lblWährungArbeitslohn.AutoSize = True
        Me.lblWährungArbeitslohn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährungArbeitslohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährungArbeitslohn.Location = New System.Drawing.Point(290, 17)
        Me.lblWährungArbeitslohn.Name = "lblWährungArbeitslohn"
        Me.lblWährungArbeitslohn.Size = New System.Drawing.Size(13, 13)
        Me.lblWährungArbeitslohn.TabIndex = 312
        Me.lblWährungArbeitslohn.Text = "€"
        '
        'itxtBrutto
        '
        Me.itxtBrutto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtBrutto.Location = New System.Drawing.Point(208, 14)
        Me.itxtBrutto.MaxLength = 10
        Me.itxtBrutto.Name = "itxtBrutto"
        Me.itxtBrutto.Size = New System.Drawing.Size(76, 21)
        Me.itxtBrutto.TabIndex = 0
        Me.itxtBrutto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'sbAltersEB2006Jahr
        '
        Me.sbAltersEB2006Jahr.BackColor = System.Drawing.SystemColors.Window
        Me.sbAltersEB2006Jahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbAltersEB2006Jahr.Location = New System.Drawing.Point(214, 524)
        Me.sbAltersEB2006Jahr.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.sbAltersEB2006Jahr.Minimum = New Decimal(New Integer() {2005, 0, 0, 0})
        Me.sbAltersEB2006Jahr.Name = "sbAltersEB2006Jahr"
        Me.sbAltersEB2006Jahr.ReadOnly = True
        Me.sbAltersEB2006Jahr.Size = New System.Drawing.Size(54, 21)
        Me.sbAltersEB2006Jahr.TabIndex = 16
        Me.sbAltersEB2006Jahr.TabStop = False
        Me.sbAltersEB2006Jahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbAltersEB2006Jahr.Value = New Decimal(New Integer() {2007, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(32, 499)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 13)
        Me.Label11.TabIndex = 159
        Me.Label11.Text = "Kindergeld:"
        '
        'sbKiGeld
        '
        Me.sbKiGeld.BackColor = System.Drawing.SystemColors.Window
        Me.sbKiGeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKiGeld.Location = New System.Drawing.Point(214, 497)
        Me.sbKiGeld.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.sbKiGeld.Name = "sbKiGeld"
        Me.sbKiGeld.ReadOnly = True
        Me.sbKiGeld.Size = New System.Drawing.Size(54, 21)
        Me.sbKiGeld.TabIndex = 14
        Me.sbKiGeld.TabStop = False
        Me.sbKiGeld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkAltersEB
        '
        Me.chkAltersEB.AutoSize = True
        Me.chkAltersEB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAltersEB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAltersEB.Location = New System.Drawing.Point(15, 525)
        Me.chkAltersEB.Name = "chkAltersEB"
        Me.chkAltersEB.Size = New System.Drawing.Size(180, 17)
        Me.chkAltersEB.TabIndex = 15
        Me.chkAltersEB.TabStop = False
        Me.chkAltersEB.Text = "Erstmaliger Altersentlastungsb.:"
        Me.chkAltersEB.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbMinijob800ohneRV)
        Me.Panel4.Controls.Add(Me.rbMinijob800alle)
        Me.Panel4.Location = New System.Drawing.Point(208, 639)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(167, 44)
        Me.Panel4.TabIndex = 7
        '
        'rbMinijob800ohneRV
        '
        Me.rbMinijob800ohneRV.AutoSize = True
        Me.rbMinijob800ohneRV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMinijob800ohneRV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbMinijob800ohneRV.Location = New System.Drawing.Point(6, 22)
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
        Me.rbMinijob800alle.Location = New System.Drawing.Point(6, -1)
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
        Me.chkMinijob800.Location = New System.Drawing.Point(15, 635)
        Me.chkMinijob800.Name = "chkMinijob800"
        Me.chkMinijob800.Size = New System.Drawing.Size(127, 17)
        Me.chkMinijob800.TabIndex = 21
        Me.chkMinijob800.TabStop = False
        Me.chkMinijob800.Text = "400-800 €-Gleitzone:"
        Me.chkMinijob800.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(297, 602)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 130
        Me.Label14.Text = "€"
        '
        'itxtAndDV
        '
        Me.itxtAndDV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtAndDV.Location = New System.Drawing.Point(215, 598)
        Me.itxtAndDV.MaxLength = 10
        Me.itxtAndDV.Name = "itxtAndDV"
        Me.itxtAndDV.Size = New System.Drawing.Size(76, 21)
        Me.itxtAndDV.TabIndex = 6
        Me.itxtAndDV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(32, 594)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(143, 26)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "Entgelt aus anderem Dienst-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verhältnis:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(296, 564)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 127
        Me.Label18.Text = "€"
        '
        'itxtAbweichEntgelt
        '
        Me.itxtAbweichEntgelt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtAbweichEntgelt.Location = New System.Drawing.Point(214, 561)
        Me.itxtAbweichEntgelt.MaxLength = 10
        Me.itxtAbweichEntgelt.Name = "itxtAbweichEntgelt"
        Me.itxtAbweichEntgelt.Size = New System.Drawing.Size(76, 21)
        Me.itxtAbweichEntgelt.TabIndex = 5
        Me.itxtAbweichEntgelt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(32, 555)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(146, 26)
        Me.Label19.TabIndex = 126
        Me.Label19.Text = "Vom Bruttolohn abweichende" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SV-Bemessungsgrundlage:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(32, 473)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 13)
        Me.Label9.TabIndex = 124
        Me.Label9.Text = "Kinderfreibeträge:"
        '
        'sbKinderFB
        '
        Me.sbKinderFB.BackColor = System.Drawing.SystemColors.Window
        Me.sbKinderFB.DecimalPlaces = 1
        Me.sbKinderFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKinderFB.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.sbKinderFB.Location = New System.Drawing.Point(214, 470)
        Me.sbKinderFB.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.sbKinderFB.Name = "sbKinderFB"
        Me.sbKinderFB.ReadOnly = True
        Me.sbKinderFB.Size = New System.Drawing.Size(54, 21)
        Me.sbKinderFB.TabIndex = 13
        Me.sbKinderFB.TabStop = False
        Me.sbKinderFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(296, 277)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = "€"
        '
        'itxtHinzu
        '
        Me.itxtHinzu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtHinzu.Location = New System.Drawing.Point(214, 274)
        Me.itxtHinzu.MaxLength = 10
        Me.itxtHinzu.Name = "itxtHinzu"
        Me.itxtHinzu.Size = New System.Drawing.Size(76, 21)
        Me.itxtHinzu.TabIndex = 2
        Me.itxtHinzu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(32, 277)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Hinzurechnungsbetrag:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(296, 250)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 117
        Me.Label12.Text = "€"
        '
        'itxtFreibetrag
        '
        Me.itxtFreibetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtFreibetrag.Location = New System.Drawing.Point(214, 247)
        Me.itxtFreibetrag.MaxLength = 10
        Me.itxtFreibetrag.Name = "itxtFreibetrag"
        Me.itxtFreibetrag.Size = New System.Drawing.Size(76, 21)
        Me.itxtFreibetrag.TabIndex = 1
        Me.itxtFreibetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(32, 250)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 116
        Me.Label13.Text = "Freibetrag:"
        '
        'cbZeitraum
        '
        Me.cbZeitraum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZeitraum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbZeitraum.FormattingEnabled = True
        Me.cbZeitraum.Items.AddRange(New Object() {"Jahr", "Monat", "Woche", "Tag", "2 Tage", "3 Tage", "4 Tage", "5 Tage", "6 Tage", "7 Tage", "8 Tage", "9 Tage", "10 Tage", "11 Tage", "12 Tage", "13 Tage", "14 Tage", "15 Tage", "16 Tage", "17 Tage", "18 Tage", "19 Tage", "20 Tage", "21 Tage", "22 Tage", "23 Tage", "24 Tage", "25 Tage", "26 Tage", "27 Tage", "28 Tage", "29 Tage", "30 Tage"})
        Me.cbZeitraum.Location = New System.Drawing.Point(214, 220)
        Me.cbZeitraum.Name = "cbZeitraum"
        Me.cbZeitraum.Size = New System.Drawing.Size(63, 21)
        Me.cbZeitraum.TabIndex = 8
        Me.cbZeitraum.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(32, 223)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 13)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "Lohnzahlungszeitraum:"
        '
        'lblJahr
        '
        Me.lblJahr.AutoSize = True
        Me.lblJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJahr.Location = New System.Drawing.Point(32, 195)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(72, 13)
        Me.lblJahr.TabIndex = 106
        Me.lblJahr.Text = "Kalenderjahr:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblEuroVKVLZZ)
        Me.GroupBox1.Controls.Add(Me.txtVKVLZZ)
        Me.GroupBox1.Controls.Add(Me.lblVKVLZZ)
        Me.GroupBox1.Controls.Add(Me.txtFaktor)
        Me.GroupBox1.Controls.Add(Me.lbl0)
        Me.GroupBox1.Controls.Add(Me.lblFaktor)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.txtPflegeVGesamt)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtPflegeVAGA)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtPflegeV)
        Me.GroupBox1.Controls.Add(Me.chkKiGeld)
        Me.GroupBox1.Controls.Add(Me.lblKigeldWährung)
        Me.GroupBox1.Controls.Add(Me.txtKindergeld)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.chkPflegeV)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.txtSummeAbzüge)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cbStKl)
        Me.GroupBox1.Controls.Add(Me.itxtNettozuschlag)
        Me.GroupBox1.Controls.Add(Me.lblAnteilAuszahlung)
        Me.GroupBox1.Controls.Add(Me.Panel1)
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
        Me.GroupBox1.Controls.Add(Me.ChurchTaxCheckBox)
        Me.GroupBox1.Controls.Add(Me.Panel10)
        Me.GroupBox1.Controls.Add(Me.SolidarityTaxCheckBox)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.txtLohnkosten)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.txtAuszahlung)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.txtNettolohn)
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
        Me.GroupBox1.Controls.Add(Me.UnemploymentCheckBox)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.chkRentenV)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(410, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(611, 713)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Angaben und Ergebnis"
        '
        'lblEuroVKVLZZ
        '
        Me.lblEuroVKVLZZ.AutoSize = True
        Me.lblEuroVKVLZZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuroVKVLZZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEuroVKVLZZ.Location = New System.Drawing.Point(359, 461)
        Me.lblEuroVKVLZZ.Name = "lblEuroVKVLZZ"
        Me.lblEuroVKVLZZ.Size = New System.Drawing.Size(13, 13)
        Me.lblEuroVKVLZZ.TabIndex = 323
        Me.lblEuroVKVLZZ.Text = "€"
        '
        'txtVKVLZZ
        '
        Me.txtVKVLZZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVKVLZZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVKVLZZ.Location = New System.Drawing.Point(265, 461)
        Me.txtVKVLZZ.Name = "txtVKVLZZ"
        Me.txtVKVLZZ.ReadOnly = True
        Me.txtVKVLZZ.Size = New System.Drawing.Size(88, 14)
        Me.txtVKVLZZ.TabIndex = 322
        Me.txtVKVLZZ.TabStop = False
        Me.txtVKVLZZ.Text = "2323424"
        Me.txtVKVLZZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVKVLZZ
        '
        Me.lblVKVLZZ.AutoSize = True
        Me.lblVKVLZZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVKVLZZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVKVLZZ.Location = New System.Drawing.Point(32, 460)
        Me.lblVKVLZZ.Name = "lblVKVLZZ"
        Me.lblVKVLZZ.Size = New System.Drawing.Size(197, 13)
        Me.lblVKVLZZ.TabIndex = 321
        Me.lblVKVLZZ.Text = "Bei LSt berücksichtigte KV-/PV-Beiträge:"
        '
        'txtFaktor
        '
        Me.txtFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaktor.Location = New System.Drawing.Point(225, 31)
        Me.txtFaktor.MaxLength = 3
        Me.txtFaktor.Name = "txtFaktor"
        Me.txtFaktor.Size = New System.Drawing.Size(24, 21)
        Me.txtFaktor.TabIndex = 0
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl0.Location = New System.Drawing.Point(211, 35)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(17, 13)
        Me.lbl0.TabIndex = 320
        Me.lbl0.Text = "0,"
        '
        'lblFaktor
        '
        Me.lblFaktor.AutoSize = True
        Me.lblFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaktor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFaktor.Location = New System.Drawing.Point(171, 34)
        Me.lblFaktor.Name = "lblFaktor"
        Me.lblFaktor.Size = New System.Drawing.Size(42, 13)
        Me.lblFaktor.TabIndex = 318
        Me.lblFaktor.Text = "Faktor:"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cmdBerechnen)
        Me.Panel5.Controls.Add(Me.cbZielbetrag)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.itxtZielbetrag)
        Me.Panel5.Controls.Add(Me.Label55)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Location = New System.Drawing.Point(379, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(220, 110)
        Me.Panel5.TabIndex = 4
        '
        'cmdBerechnen
        '
        Me.cmdBerechnen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBerechnen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBerechnen.Location = New System.Drawing.Point(11, 80)
        Me.cmdBerechnen.Name = "cmdBerechnen"
        Me.cmdBerechnen.Size = New System.Drawing.Size(170, 22)
        Me.cmdBerechnen.TabIndex = 44
        Me.cmdBerechnen.TabStop = False
        Me.cmdBerechnen.Text = "Neu berechnen"
        Me.cmdBerechnen.UseVisualStyleBackColor = True
        '
        'cbZielbetrag
        '
        Me.cbZielbetrag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZielbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbZielbetrag.FormattingEnabled = True
        Me.cbZielbetrag.Items.AddRange(New Object() {"Nettolohn", "Auszahlungsbetrag", "Lohnkosten"})
        Me.cbZielbetrag.Location = New System.Drawing.Point(11, 22)
        Me.cbZielbetrag.Name = "cbZielbetrag"
        Me.cbZielbetrag.Size = New System.Drawing.Size(123, 21)
        Me.cbZielbetrag.TabIndex = 42
        Me.cbZielbetrag.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(168, 55)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 216
        Me.Label35.Text = "€"
        '
        'itxtZielbetrag
        '
        Me.itxtZielbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtZielbetrag.Location = New System.Drawing.Point(81, 52)
        Me.itxtZielbetrag.MaxLength = 12
        Me.itxtZielbetrag.Name = "itxtZielbetrag"
        Me.itxtZielbetrag.Size = New System.Drawing.Size(83, 21)
        Me.itxtZielbetrag.TabIndex = 0
        Me.itxtZielbetrag.TabStop = False
        Me.itxtZielbetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(8, 56)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(71, 13)
        Me.Label55.TabIndex = 215
        Me.Label55.Text = "in Höhe von: "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(8, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(142, 13)
        Me.Label25.TabIndex = 213
        Me.Label25.Text = "Bruttolohn ermittlen für"
        '
        'txtPflegeVGesamt
        '
        Me.txtPflegeVGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPflegeVGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPflegeVGesamt.Location = New System.Drawing.Point(491, 200)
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
        Me.Label39.Location = New System.Drawing.Point(472, 201)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 315
        Me.Label39.Text = "€"
        '
        'txtPflegeVAGA
        '
        Me.txtPflegeVAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPflegeVAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPflegeVAGA.Location = New System.Drawing.Point(378, 200)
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
        Me.Label38.Location = New System.Drawing.Point(359, 201)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 313
        Me.Label38.Text = "€"
        '
        'txtPflegeV
        '
        Me.txtPflegeV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPflegeV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPflegeV.Location = New System.Drawing.Point(303, 200)
        Me.txtPflegeV.Name = "txtPflegeV"
        Me.txtPflegeV.ReadOnly = True
        Me.txtPflegeV.Size = New System.Drawing.Size(50, 14)
        Me.txtPflegeV.TabIndex = 312
        Me.txtPflegeV.TabStop = False
        Me.txtPflegeV.Text = "2323424"
        Me.txtPflegeV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkKiGeld
        '
        Me.chkKiGeld.AutoSize = True
        Me.chkKiGeld.Checked = True
        Me.chkKiGeld.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKiGeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKiGeld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKiGeld.Location = New System.Drawing.Point(18, 324)
        Me.chkKiGeld.Name = "chkKiGeld"
        Me.chkKiGeld.Size = New System.Drawing.Size(80, 17)
        Me.chkKiGeld.TabIndex = 38
        Me.chkKiGeld.TabStop = False
        Me.chkKiGeld.Text = "Kindergeld:"
        Me.chkKiGeld.UseVisualStyleBackColor = True
        '
        'lblKigeldWährung
        '
        Me.lblKigeldWährung.AutoSize = True
        Me.lblKigeldWährung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKigeldWährung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKigeldWährung.Location = New System.Drawing.Point(360, 325)
        Me.lblKigeldWährung.Name = "lblKigeldWährung"
        Me.lblKigeldWährung.Size = New System.Drawing.Size(13, 13)
        Me.lblKigeldWährung.TabIndex = 310
        Me.lblKigeldWährung.Text = "€"
        '
        'txtKindergeld
        '
        Me.txtKindergeld.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKindergeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKindergeld.Location = New System.Drawing.Point(266, 325)
        Me.txtKindergeld.Name = "txtKindergeld"
        Me.txtKindergeld.ReadOnly = True
        Me.txtKindergeld.Size = New System.Drawing.Size(88, 14)
        Me.txtKindergeld.TabIndex = 309
        Me.txtKindergeld.TabStop = False
        Me.txtKindergeld.Text = "2323424"
        Me.txtKindergeld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbPVSatz2)
        Me.Panel2.Controls.Add(Me.rbPVSatz1)
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(131, 192)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(129, 30)
        Me.Panel2.TabIndex = 2
        '
        'rbPVSatz2
        '
        Me.rbPVSatz2.AutoSize = True
        Me.rbPVSatz2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPVSatz2.Location = New System.Drawing.Point(61, 6)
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
        Me.rbPVSatz1.Location = New System.Drawing.Point(3, 6)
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
        Me.chkPflegeV.Location = New System.Drawing.Point(15, 199)
        Me.chkPflegeV.Name = "chkPflegeV"
        Me.chkPflegeV.Size = New System.Drawing.Size(118, 17)
        Me.chkPflegeV.TabIndex = 34
        Me.chkPflegeV.TabStop = False
        Me.chkPflegeV.Text = "Pflegeversicherung"
        Me.chkPflegeV.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(32, 305)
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
        Me.Label60.Location = New System.Drawing.Point(360, 305)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 13)
        Me.Label60.TabIndex = 305
        Me.Label60.Text = "€"
        '
        'txtSummeAbzüge
        '
        Me.txtSummeAbzüge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeAbzüge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeAbzüge.Location = New System.Drawing.Point(266, 305)
        Me.txtSummeAbzüge.Name = "txtSummeAbzüge"
        Me.txtSummeAbzüge.ReadOnly = True
        Me.txtSummeAbzüge.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeAbzüge.TabIndex = 304
        Me.txtSummeAbzüge.TabStop = False
        Me.txtSummeAbzüge.Text = "2323424"
        Me.txtSummeAbzüge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(248, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 13)
        Me.Label6.TabIndex = 303
        Me.Label6.Text = ":"
        '
        'cbStKl
        '
        Me.cbStKl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStKl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbStKl.FormattingEnabled = True
        Me.cbStKl.Items.AddRange(New Object() {"I", "II", "III", "IV", "V", "VI"})
        Me.cbStKl.Location = New System.Drawing.Point(131, 31)
        Me.cbStKl.Name = "cbStKl"
        Me.cbStKl.Size = New System.Drawing.Size(37, 21)
        Me.cbStKl.TabIndex = 27
        Me.cbStKl.TabStop = False
        '
        'itxtNettozuschlag
        '
        Me.itxtNettozuschlag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtNettozuschlag.Location = New System.Drawing.Point(298, 366)
        Me.itxtNettozuschlag.MaxLength = 12
        Me.itxtNettozuschlag.Name = "itxtNettozuschlag"
        Me.itxtNettozuschlag.Size = New System.Drawing.Size(55, 21)
        Me.itxtNettozuschlag.TabIndex = 4
        Me.itxtNettozuschlag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAnteilAuszahlung
        '
        Me.lblAnteilAuszahlung.AutoSize = True
        Me.lblAnteilAuszahlung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnteilAuszahlung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnteilAuszahlung.Location = New System.Drawing.Point(410, 396)
        Me.lblAnteilAuszahlung.Name = "lblAnteilAuszahlung"
        Me.lblAnteilAuszahlung.Size = New System.Drawing.Size(164, 13)
        Me.lblAnteilAuszahlung.TabIndex = 299
        Me.lblAnteilAuszahlung.Text = "(ist 30,0% v.H. des Bruttolohns)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbNettoAbzug)
        Me.Panel1.Controls.Add(Me.rbNettoZuschlag)
        Me.Panel1.Location = New System.Drawing.Point(29, 363)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(169, 26)
        Me.Panel1.TabIndex = 3
        '
        'rbNettoAbzug
        '
        Me.rbNettoAbzug.AutoSize = True
        Me.rbNettoAbzug.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNettoAbzug.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbNettoAbzug.Location = New System.Drawing.Point(80, 4)
        Me.rbNettoAbzug.Name = "rbNettoAbzug"
        Me.rbNettoAbzug.Size = New System.Drawing.Size(73, 17)
        Me.rbNettoAbzug.TabIndex = 1
        Me.rbNettoAbzug.Text = "abzüglich:"
        Me.rbNettoAbzug.UseVisualStyleBackColor = True
        '
        'rbNettoZuschlag
        '
        Me.rbNettoZuschlag.AutoSize = True
        Me.rbNettoZuschlag.Checked = True
        Me.rbNettoZuschlag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNettoZuschlag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbNettoZuschlag.Location = New System.Drawing.Point(6, 4)
        Me.rbNettoZuschlag.Name = "rbNettoZuschlag"
        Me.rbNettoZuschlag.Size = New System.Drawing.Size(68, 17)
        Me.rbNettoZuschlag.TabIndex = 0
        Me.rbNettoZuschlag.TabStop = True
        Me.rbNettoZuschlag.Text = "zuzüglich"
        Me.rbNettoZuschlag.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(34, 486)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(559, 177)
        Me.TabControl1.TabIndex = 297
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtBBGKV)
        Me.TabPage1.Controls.Add(Me.Label75)
        Me.TabPage1.Controls.Add(Me.txtBSatzKV)
        Me.TabPage1.Controls.Add(Me.Label81)
        Me.TabPage1.Controls.Add(Me.txtBemGPV)
        Me.TabPage1.Controls.Add(Me.lblSonderbeitragDetails)
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label71)
        Me.TabPage1.Controls.Add(Me.CareCeilingTextBox)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.UnemploymentCeilingTextBox)
        Me.TabPage1.Controls.Add(Me.Label73)
        Me.TabPage1.Controls.Add(Me.PensionCeilingTextBox)
        Me.TabPage1.Controls.Add(Me.Label74)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.txtKVSonderbeitragSatz)
        Me.TabPage1.Controls.Add(Me.Label77)
        Me.TabPage1.Controls.Add(Me.txtBSatzPV)
        Me.TabPage1.Controls.Add(Me.Label78)
        Me.TabPage1.Controls.Add(Me.txtBSatzAV)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.txtBSatzRV)
        Me.TabPage1.Controls.Add(Me.Label80)
        Me.TabPage1.Controls.Add(Me.Label83)
        Me.TabPage1.Controls.Add(Me.txtBemGKV)
        Me.TabPage1.Controls.Add(Me.Label84)
        Me.TabPage1.Controls.Add(Me.txtBemGAV)
        Me.TabPage1.Controls.Add(Me.Label85)
        Me.TabPage1.Controls.Add(Me.txtBemGRV)
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(551, 151)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Details Sozialversicherung"
        Me.TabPage1.UseVisualStyleBackColor = True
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
        'lblSonderbeitragDetails
        '
        Me.lblSonderbeitragDetails.AutoSize = True
        Me.lblSonderbeitragDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSonderbeitragDetails.Location = New System.Drawing.Point(8, 131)
        Me.lblSonderbeitragDetails.Name = "lblSonderbeitragDetails"
        Me.lblSonderbeitragDetails.Size = New System.Drawing.Size(165, 13)
        Me.lblSonderbeitragDetails.TabIndex = 285
        Me.lblSonderbeitragDetails.Text = "KV-Sonderbeitrag (ab 1.7.2005):"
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
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(193, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 26)
        Me.Label8.TabIndex = 280
        Me.Label8.Text = "Beitragsbem.-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "grundlage"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'CareCeilingTextBox
        '
        Me.CareCeilingTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CareCeilingTextBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CareCeilingTextBox.Location = New System.Drawing.Point(417, 88)
        Me.CareCeilingTextBox.Name = "txtBBGPV"
        Me.CareCeilingTextBox.ReadOnly = True
        Me.CareCeilingTextBox.Size = New System.Drawing.Size(88, 14)
        Me.CareCeilingTextBox.TabIndex = 274
        Me.CareCeilingTextBox.TabStop = False
        Me.CareCeilingTextBox.Text = "2323424"
        Me.CareCeilingTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'UnemploymentCeilingTextBox
        '
        Me.UnemploymentCeilingTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UnemploymentCeilingTextBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnemploymentCeilingTextBox.Location = New System.Drawing.Point(417, 65)
        Me.UnemploymentCeilingTextBox.Name = "txtBBGAV"
        Me.UnemploymentCeilingTextBox.ReadOnly = True
        Me.UnemploymentCeilingTextBox.Size = New System.Drawing.Size(88, 14)
        Me.UnemploymentCeilingTextBox.TabIndex = 272
        Me.UnemploymentCeilingTextBox.TabStop = False
        Me.UnemploymentCeilingTextBox.Text = "2323424"
        Me.UnemploymentCeilingTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'PensionCeilingTextBox
        '
        Me.PensionCeilingTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PensionCeilingTextBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PensionCeilingTextBox.Location = New System.Drawing.Point(417, 42)
        Me.PensionCeilingTextBox.Name = "txtBBGRV"
        Me.PensionCeilingTextBox.ReadOnly = True
        Me.PensionCeilingTextBox.Size = New System.Drawing.Size(88, 14)
        Me.PensionCeilingTextBox.TabIndex = 270
        Me.PensionCeilingTextBox.TabStop = False
        Me.PensionCeilingTextBox.Text = "2323424"
        Me.PensionCeilingTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'txtBSatzRV
        '
        Me.txtBSatzRV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBSatzRV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSatzRV.Location = New System.Drawing.Point(295, 42)
        Me.txtBSatzRV.Name = "txtBSatzRV"
        Me.txtBSatzRV.ReadOnly = True
        Me.txtBSatzRV.Size = New System.Drawing.Size(88, 14)
        Me.txtBSatzRV.TabIndex = 259
        Me.txtBSatzRV.TabStop = False
        Me.txtBSatzRV.Text = "2323424"
        Me.txtBSatzRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TabPage2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(551, 151)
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
        Me.lblSonderbeitrag.Location = New System.Drawing.Point(32, 248)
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
        Me.txtGesamtAnteil.Location = New System.Drawing.Point(410, 348)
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
        Me.chkLohnsteuer.Location = New System.Drawing.Point(15, 33)
        Me.chkLohnsteuer.Name = "chkLohnsteuer"
        Me.chkLohnsteuer.Size = New System.Drawing.Size(118, 17)
        Me.chkLohnsteuer.TabIndex = 26
        Me.chkLohnsteuer.TabStop = False
        Me.chkLohnsteuer.Text = "Lohnsteuer für StKl"
        Me.chkLohnsteuer.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(359, 33)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(13, 13)
        Me.Label30.TabIndex = 281
        Me.Label30.Text = "€"
        '
        'txtLSt
        '
        Me.txtLSt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSt.Location = New System.Drawing.Point(265, 34)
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
        Me.Label29.Location = New System.Drawing.Point(359, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 13)
        Me.Label29.TabIndex = 279
        Me.Label29.Text = "€"
        '
        'txtSolZ
        '
        Me.txtSolZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSolZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolZ.Location = New System.Drawing.Point(265, 56)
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
        Me.Label26.Location = New System.Drawing.Point(359, 80)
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
        Me.Label24.Location = New System.Drawing.Point(359, 106)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 13)
        Me.Label24.TabIndex = 276
        Me.Label24.Text = "€"
        '
        'txtKiSt
        '
        Me.txtKiSt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiSt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiSt.Location = New System.Drawing.Point(265, 79)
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
        Me.txtSummeSteuer.Location = New System.Drawing.Point(265, 105)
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
        'ChurchTaxCheckBox
        '
        Me.ChurchTaxCheckBox.AutoSize = True
        Me.ChurchTaxCheckBox.Checked = True
        Me.ChurchTaxCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChurchTaxCheckBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChurchTaxCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChurchTaxCheckBox.Location = New System.Drawing.Point(15, 78)
        Me.ChurchTaxCheckBox.Name = "chkKiSt"
        Me.ChurchTaxCheckBox.Size = New System.Drawing.Size(92, 17)
        Me.ChurchTaxCheckBox.TabIndex = 29
        Me.ChurchTaxCheckBox.TabStop = False
        Me.ChurchTaxCheckBox.Text = "Kirchensteuer"
        Me.ChurchTaxCheckBox.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label28)
        Me.Panel10.Controls.Add(Me.ChurchTaxRadio9)
        Me.Panel10.Controls.Add(Me.ChurchTaxRadio8)
        Me.Panel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel10.Location = New System.Drawing.Point(108, 75)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(105, 25)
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
        'ChurchTaxRadio9
        '
        Me.ChurchTaxRadio9.AutoSize = True
        Me.ChurchTaxRadio9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChurchTaxRadio9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChurchTaxRadio9.Location = New System.Drawing.Point(51, 2)
        Me.ChurchTaxRadio9.Name = "rbKiSt9"
        Me.ChurchTaxRadio9.Size = New System.Drawing.Size(49, 17)
        Me.ChurchTaxRadio9.TabIndex = 1
        Me.ChurchTaxRadio9.Text = "9 %:"
        Me.ChurchTaxRadio9.UseVisualStyleBackColor = True
        '
        'ChurchTaxRadio8
        '
        Me.ChurchTaxRadio8.AutoSize = True
        Me.ChurchTaxRadio8.Checked = True
        Me.ChurchTaxRadio8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChurchTaxRadio8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChurchTaxRadio8.Location = New System.Drawing.Point(3, 2)
        Me.ChurchTaxRadio8.Name = "rbKiSt8"
        Me.ChurchTaxRadio8.Size = New System.Drawing.Size(45, 17)
        Me.ChurchTaxRadio8.TabIndex = 0
        Me.ChurchTaxRadio8.TabStop = True
        Me.ChurchTaxRadio8.Text = "8 %"
        Me.ChurchTaxRadio8.UseVisualStyleBackColor = True
        '
        'SolidarityTaxCheckBox
        '
        Me.SolidarityTaxCheckBox.AutoSize = True
        Me.SolidarityTaxCheckBox.Checked = True
        Me.SolidarityTaxCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SolidarityTaxCheckBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SolidarityTaxCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SolidarityTaxCheckBox.Location = New System.Drawing.Point(15, 55)
        Me.SolidarityTaxCheckBox.Name = "chkSolZ"
        Me.SolidarityTaxCheckBox.Size = New System.Drawing.Size(154, 17)
        Me.SolidarityTaxCheckBox.TabIndex = 28
        Me.SolidarityTaxCheckBox.TabStop = False
        Me.SolidarityTaxCheckBox.Text = "Solidaritätszuschlag 5,5%:"
        Me.SolidarityTaxCheckBox.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(472, 434)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(14, 13)
        Me.Label69.TabIndex = 269
        Me.Label69.Text = "€"
        '
        'txtLohnkosten
        '
        Me.txtLohnkosten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLohnkosten.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLohnkosten.Location = New System.Drawing.Point(378, 434)
        Me.txtLohnkosten.Name = "txtLohnkosten"
        Me.txtLohnkosten.ReadOnly = True
        Me.txtLohnkosten.Size = New System.Drawing.Size(88, 14)
        Me.txtLohnkosten.TabIndex = 268
        Me.txtLohnkosten.TabStop = False
        Me.txtLohnkosten.Text = "2323424"
        Me.txtLohnkosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(32, 435)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(76, 13)
        Me.Label70.TabIndex = 267
        Me.Label70.Text = "Lohnkosten:"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(359, 397)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(14, 13)
        Me.Label67.TabIndex = 266
        Me.Label67.Text = "€"
        '
        'txtAuszahlung
        '
        Me.txtAuszahlung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAuszahlung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuszahlung.Location = New System.Drawing.Point(265, 397)
        Me.txtAuszahlung.Name = "txtAuszahlung"
        Me.txtAuszahlung.ReadOnly = True
        Me.txtAuszahlung.Size = New System.Drawing.Size(88, 14)
        Me.txtAuszahlung.TabIndex = 265
        Me.txtAuszahlung.TabStop = False
        Me.txtAuszahlung.Text = "2323424"
        Me.txtAuszahlung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(32, 396)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(119, 13)
        Me.Label68.TabIndex = 264
        Me.Label68.Text = "Auszahlungsbetrag:"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(359, 369)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(13, 13)
        Me.Label63.TabIndex = 260
        Me.Label63.Text = "€"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(359, 348)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(14, 13)
        Me.Label61.TabIndex = 257
        Me.Label61.Text = "€"
        '
        'txtNettolohn
        '
        Me.txtNettolohn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNettolohn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNettolohn.Location = New System.Drawing.Point(265, 348)
        Me.txtNettolohn.Name = "txtNettolohn"
        Me.txtNettolohn.ReadOnly = True
        Me.txtNettolohn.Size = New System.Drawing.Size(88, 14)
        Me.txtNettolohn.TabIndex = 256
        Me.txtNettolohn.TabStop = False
        Me.txtNettolohn.Text = "2323424"
        Me.txtNettolohn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(32, 348)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(65, 13)
        Me.Label62.TabIndex = 255
        Me.Label62.Text = "Nettolohn:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(585, 269)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(14, 13)
        Me.Label51.TabIndex = 254
        Me.Label51.Text = "€"
        '
        'txtSummeAGAN
        '
        Me.txtSummeAGAN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeAGAN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeAGAN.Location = New System.Drawing.Point(491, 269)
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
        Me.Label52.Location = New System.Drawing.Point(472, 269)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(14, 13)
        Me.Label52.TabIndex = 252
        Me.Label52.Text = "€"
        '
        'txtSummeAGA
        '
        Me.txtSummeAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeAGA.Location = New System.Drawing.Point(378, 269)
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
        Me.Label53.Location = New System.Drawing.Point(360, 269)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(14, 13)
        Me.Label53.TabIndex = 250
        Me.Label53.Text = "€"
        '
        'txtSummeSV
        '
        Me.txtSummeSV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeSV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeSV.Location = New System.Drawing.Point(266, 269)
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
        Me.Label54.Location = New System.Drawing.Point(32, 269)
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
        Me.Label45.Location = New System.Drawing.Point(585, 248)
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
        Me.Label46.Location = New System.Drawing.Point(585, 224)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(13, 13)
        Me.Label46.TabIndex = 245
        Me.Label46.Text = "€"
        '
        'txtKVSonderbeitragGesamt
        '
        Me.txtKVSonderbeitragGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVSonderbeitragGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVSonderbeitragGesamt.Location = New System.Drawing.Point(491, 248)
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
        Me.Label47.Location = New System.Drawing.Point(585, 200)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(13, 13)
        Me.Label47.TabIndex = 243
        Me.Label47.Text = "€"
        '
        'txtKrankenVGesamt
        '
        Me.txtKrankenVGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKrankenVGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKrankenVGesamt.Location = New System.Drawing.Point(491, 224)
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
        Me.Label48.Location = New System.Drawing.Point(585, 177)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(13, 13)
        Me.Label48.TabIndex = 241
        Me.Label48.Text = "€"
        '
        'txtALUGesamt
        '
        Me.txtALUGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtALUGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtALUGesamt.Location = New System.Drawing.Point(491, 177)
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
        Me.Label49.Location = New System.Drawing.Point(585, 154)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(13, 13)
        Me.Label49.TabIndex = 239
        Me.Label49.Text = "€"
        '
        'txtRentenVGesamt
        '
        Me.txtRentenVGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRentenVGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRentenVGesamt.Location = New System.Drawing.Point(491, 154)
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
        Me.Label50.Location = New System.Drawing.Point(545, 138)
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
        Me.Label41.Location = New System.Drawing.Point(472, 224)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 232
        Me.Label41.Text = "€"
        '
        'txtKrankenVAGA
        '
        Me.txtKrankenVAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKrankenVAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKrankenVAGA.Location = New System.Drawing.Point(378, 224)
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
        Me.Label42.Location = New System.Drawing.Point(472, 177)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 13)
        Me.Label42.TabIndex = 230
        Me.Label42.Text = "€"
        '
        'txtALUAGA
        '
        Me.txtALUAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtALUAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtALUAGA.Location = New System.Drawing.Point(378, 177)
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
        Me.Label43.Location = New System.Drawing.Point(472, 154)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 228
        Me.Label43.Text = "€"
        '
        'txtRentenVAGA
        '
        Me.txtRentenVAGA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRentenVAGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRentenVAGA.Location = New System.Drawing.Point(378, 154)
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
        Me.Label44.Location = New System.Drawing.Point(411, 138)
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
        Me.Label37.Location = New System.Drawing.Point(360, 248)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 223
        Me.Label37.Text = "€"
        '
        'txtKVSonderbeitrag
        '
        Me.txtKVSonderbeitrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKVSonderbeitrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVSonderbeitrag.Location = New System.Drawing.Point(266, 248)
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
        Me.Label36.Location = New System.Drawing.Point(360, 224)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 221
        Me.Label36.Text = "€"
        '
        'txtKrankenV
        '
        Me.txtKrankenV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKrankenV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKrankenV.Location = New System.Drawing.Point(266, 224)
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
        Me.chkKrankenV.Location = New System.Drawing.Point(15, 223)
        Me.chkKrankenV.Name = "chkKrankenV"
        Me.chkKrankenV.Size = New System.Drawing.Size(167, 17)
        Me.chkKrankenV.TabIndex = 37
        Me.chkKrankenV.TabStop = False
        Me.chkKrankenV.Text = "Krankenversicherung 13,5%:"
        Me.chkKrankenV.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(359, 177)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 217
        Me.Label33.Text = "€"
        '
        'txtALU
        '
        Me.txtALU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtALU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtALU.Location = New System.Drawing.Point(265, 177)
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
        Me.Label32.Location = New System.Drawing.Point(359, 154)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 215
        Me.Label32.Text = "€"
        '
        'txtRentenV
        '
        Me.txtRentenV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRentenV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRentenV.Location = New System.Drawing.Point(265, 154)
        Me.txtRentenV.Name = "txtRentenV"
        Me.txtRentenV.ReadOnly = True
        Me.txtRentenV.Size = New System.Drawing.Size(88, 14)
        Me.txtRentenV.TabIndex = 214
        Me.txtRentenV.TabStop = False
        Me.txtRentenV.Text = "2323424"
        Me.txtRentenV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UnemploymentCheckBox
        '
        Me.UnemploymentCheckBox.AutoSize = True
        Me.UnemploymentCheckBox.Checked = True
        Me.UnemploymentCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UnemploymentCheckBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnemploymentCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UnemploymentCheckBox.Location = New System.Drawing.Point(15, 176)
        Me.UnemploymentCheckBox.Name = "chkALU"
        Me.UnemploymentCheckBox.Size = New System.Drawing.Size(181, 17)
        Me.UnemploymentCheckBox.TabIndex = 33
        Me.UnemploymentCheckBox.TabStop = False
        Me.UnemploymentCheckBox.Text = "Arbeitslosenversicherung 6,5%:"
        Me.UnemploymentCheckBox.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(286, 17)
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
        Me.chkRentenV.Location = New System.Drawing.Point(15, 153)
        Me.chkRentenV.Name = "chkRentenV"
        Me.chkRentenV.Size = New System.Drawing.Size(163, 17)
        Me.chkRentenV.TabIndex = 32
        Me.chkRentenV.TabStop = False
        Me.chkRentenV.Text = "Rentenversicherung 19,5%:"
        Me.chkRentenV.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(922, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 318
        Me.PictureBox1.TabStop = False
        '
        'frmNettolohnab2010
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1032, 799)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbAusgabeSozialversicherung)
        Me.Name = "frmNettolohnab2010"
        Me.Controls.SetChildIndex(Me.gbAusgabeSozialversicherung, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.gbAusgabeSozialversicherung.ResumeLayout(False)
        Me.gbAusgabeSozialversicherung.PerformLayout()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.sbZMVB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbVFBJahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbAltersEB2006Jahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbKiGeld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.sbKinderFB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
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
