Partial Class frmLStKlassenwahl
    Inherits KompaktRechner.Standartformular

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLStKlassenwahl))
        Me.gbAusgabe = New System.Windows.Forms.GroupBox()
        Me.lblFaktor = New System.Windows.Forms.Label()
        Me.txtFaktor = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SolidarityChurchTaxRadio = New System.Windows.Forms.RadioButton()
        Me.IncomeTaxRadio = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TaxClassLabel2 = New System.Windows.Forms.Label()
        Me.TaxClassLabel1 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtSummeIVIVFaktor = New System.Windows.Forms.TextBox()
        Me.txtIVFaktor1 = New System.Windows.Forms.TextBox()
        Me.txtIVFaktor2 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSummeVIII = New System.Windows.Forms.TextBox()
        Me.txtSummeIIIV = New System.Windows.Forms.TextBox()
        Me.txtSummeIVIV = New System.Windows.Forms.TextBox()
        Me.txtV1 = New System.Windows.Forms.TextBox()
        Me.ClassIIITextBox1 = New System.Windows.Forms.TextBox()
        Me.txtIV1 = New System.Windows.Forms.TextBox()
        Me.txtV2 = New System.Windows.Forms.TextBox()
        Me.ClassIIITextBox2 = New System.Windows.Forms.TextBox()
        Me.txtIV2 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblKVZProzent1 = New System.Windows.Forms.Label()
        Me.HealthSurchargeLabel = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblBeiträge = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rbMonat = New System.Windows.Forms.RadioButton()
        Me.rbJahr = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblKVZProzent2 = New System.Windows.Forms.Label()
        Me.ChurchTaxCombo2 = New System.Windows.Forms.ComboBox()
        Me.cbKrankenversicherung2 = New System.Windows.Forms.ComboBox()
        Me.HealthSurchargeTextBox2 = New IntelliText.IntelliText()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.rbPVJa2 = New System.Windows.Forms.RadioButton()
        Me.CareInsuranceNoRadio2 = New System.Windows.Forms.RadioButton()
        Me.HealthInsuranceBox2 = New IntelliText.IntelliText()
        Me.lblBeiträgeEuro2 = New System.Windows.Forms.Label()
        Me.itxtHinzu2 = New IntelliText.IntelliText()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cbBundesländer2 = New System.Windows.Forms.ComboBox()
        Me.sbKinder2 = New System.Windows.Forms.NumericUpDown()
        Me.itxtFreibetrag2 = New IntelliText.IntelliText()
        Me.itxtBrutto2 = New IntelliText.IntelliText()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbRVPrivat2 = New System.Windows.Forms.RadioButton()
        Me.rbRVGesetzlich2 = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.HealthSurchargeTextBox1 = New IntelliText.IntelliText()
        Me.ChurchTaxCombo1 = New System.Windows.Forms.ComboBox()
        Me.cbKrankenversicherung1 = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rbPVJa1 = New System.Windows.Forms.RadioButton()
        Me.CareInsuranceNoRadio1 = New System.Windows.Forms.RadioButton()
        Me.HealthInsuranceBox1 = New IntelliText.IntelliText()
        Me.lblBeiträgeEuro1 = New System.Windows.Forms.Label()
        Me.itxtHinzu1 = New IntelliText.IntelliText()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cbBundesländer1 = New System.Windows.Forms.ComboBox()
        Me.sbKinder1 = New System.Windows.Forms.NumericUpDown()
        Me.itxtFreibetrag1 = New IntelliText.IntelliText()
        Me.itxtBrutto1 = New IntelliText.IntelliText()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.rbRVPrivat1 = New System.Windows.Forms.RadioButton()
        Me.rbRVGesetzlich1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblBruttolohn = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbAusgabe.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.sbKinder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.sbKinder1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbAusgabe
        '
        Me.gbAusgabe.Controls.Add(Me.lblFaktor)
        Me.gbAusgabe.Controls.Add(Me.txtFaktor)
        Me.gbAusgabe.Controls.Add(Me.Label12)
        Me.gbAusgabe.Controls.Add(Me.Panel3)
        Me.gbAusgabe.Controls.Add(Me.Label24)
        Me.gbAusgabe.Controls.Add(Me.Label11)
        Me.gbAusgabe.Controls.Add(Me.TaxClassLabel2)
        Me.gbAusgabe.Controls.Add(Me.TaxClassLabel1)
        Me.gbAusgabe.Controls.Add(Me.Label39)
        Me.gbAusgabe.Controls.Add(Me.Label38)
        Me.gbAusgabe.Controls.Add(Me.Label37)
        Me.gbAusgabe.Controls.Add(Me.Label34)
        Me.gbAusgabe.Controls.Add(Me.Label35)
        Me.gbAusgabe.Controls.Add(Me.Label36)
        Me.gbAusgabe.Controls.Add(Me.txtSummeIVIVFaktor)
        Me.gbAusgabe.Controls.Add(Me.txtIVFaktor1)
        Me.gbAusgabe.Controls.Add(Me.txtIVFaktor2)
        Me.gbAusgabe.Controls.Add(Me.Label23)
        Me.gbAusgabe.Controls.Add(Me.Label22)
        Me.gbAusgabe.Controls.Add(Me.Label21)
        Me.gbAusgabe.Controls.Add(Me.Label18)
        Me.gbAusgabe.Controls.Add(Me.Label19)
        Me.gbAusgabe.Controls.Add(Me.Label20)
        Me.gbAusgabe.Controls.Add(Me.Label17)
        Me.gbAusgabe.Controls.Add(Me.Label15)
        Me.gbAusgabe.Controls.Add(Me.Label26)
        Me.gbAusgabe.Controls.Add(Me.txtSummeVIII)
        Me.gbAusgabe.Controls.Add(Me.txtSummeIIIV)
        Me.gbAusgabe.Controls.Add(Me.txtSummeIVIV)
        Me.gbAusgabe.Controls.Add(Me.txtV1)
        Me.gbAusgabe.Controls.Add(Me.ClassIIITextBox1)
        Me.gbAusgabe.Controls.Add(Me.txtIV1)
        Me.gbAusgabe.Controls.Add(Me.txtV2)
        Me.gbAusgabe.Controls.Add(Me.ClassIIITextBox2)
        Me.gbAusgabe.Controls.Add(Me.txtIV2)
        Me.gbAusgabe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAusgabe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbAusgabe.Location = New System.Drawing.Point(12, 506)
        Me.gbAusgabe.Name = "gbAusgabe"
        Me.gbAusgabe.Size = New System.Drawing.Size(607, 281)
        Me.gbAusgabe.TabIndex = 1
        Me.gbAusgabe.TabStop = False
        Me.gbAusgabe.Text = "Ergebnis"
        '
        'lblFaktor
        '
        Me.lblFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaktor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFaktor.Location = New System.Drawing.Point(111, 255)
        Me.lblFaktor.Name = "lblFaktor"
        Me.lblFaktor.Size = New System.Drawing.Size(18, 13)
        Me.lblFaktor.TabIndex = 146
        Me.lblFaktor.Text = "0,"
        Me.lblFaktor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFaktor
        '
        Me.txtFaktor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaktor.Location = New System.Drawing.Point(124, 255)
        Me.txtFaktor.MaxLength = 3
        Me.txtFaktor.Name = "txtFaktor"
        Me.txtFaktor.ReadOnly = True
        Me.txtFaktor.Size = New System.Drawing.Size(25, 14)
        Me.txtFaktor.TabIndex = 145
        Me.txtFaktor.TabStop = False
        Me.txtFaktor.Text = "000"
        Me.txtFaktor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(19, 255)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 144
        Me.Label12.Text = "Faktor:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.SolidarityChurchTaxRadio)
        Me.Panel3.Controls.Add(Me.IncomeTaxRadio)
        Me.Panel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(192, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(403, 27)
        Me.Panel3.TabIndex = 0
        '
        'SolidarityChurchTaxRadio
        '
        Me.SolidarityChurchTaxRadio.Checked = True
        Me.SolidarityChurchTaxRadio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SolidarityChurchTaxRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SolidarityChurchTaxRadio.Location = New System.Drawing.Point(11, 0)
        Me.SolidarityChurchTaxRadio.Name = "SolidarityChurchTaxRadio"
        Me.SolidarityChurchTaxRadio.Size = New System.Drawing.Size(170, 21)
        Me.SolidarityChurchTaxRadio.TabIndex = 0
        Me.SolidarityChurchTaxRadio.TabStop = True
        Me.SolidarityChurchTaxRadio.Text = "anhand LSt+SolZ+KiSt"
        '
        'IncomeTaxRadio
        '
        Me.IncomeTaxRadio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncomeTaxRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncomeTaxRadio.Location = New System.Drawing.Point(187, 0)
        Me.IncomeTaxRadio.Name = "IncomeTaxRadio"
        Me.IncomeTaxRadio.Size = New System.Drawing.Size(141, 21)
        Me.IncomeTaxRadio.TabIndex = 1
        Me.IncomeTaxRadio.Text = "nur anhand LSt"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(19, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(138, 13)
        Me.Label24.TabIndex = 143
        Me.Label24.Text = "Steuerbelastungsvergleich:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(19, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 13)
        Me.Label11.TabIndex = 141
        Me.Label11.Text = "Steuerbeträge:"
        '
        'TaxClassLabel2
        '
        Me.TaxClassLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxClassLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TaxClassLabel2.Location = New System.Drawing.Point(488, 70)
        Me.TaxClassLabel2.Name = "TaxClassLabel2"
        Me.TaxClassLabel2.Size = New System.Drawing.Size(105, 13)
        Me.TaxClassLabel2.TabIndex = 140
        Me.TaxClassLabel2.Text = "STkl IV-Faktor"
        Me.TaxClassLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TaxClassLabel1
        '
        Me.TaxClassLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxClassLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TaxClassLabel1.Location = New System.Drawing.Point(263, 70)
        Me.TaxClassLabel1.Name = "TaxClassLabel1"
        Me.TaxClassLabel1.Size = New System.Drawing.Size(107, 13)
        Me.TaxClassLabel1.TabIndex = 139
        Me.TaxClassLabel1.Text = "StKl IV-Faktor"
        Me.TaxClassLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(19, 70)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(145, 13)
        Me.Label39.TabIndex = 138
        Me.Label39.Text = "Günstigste Kombination:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(534, 47)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(59, 13)
        Me.Label38.TabIndex = 137
        Me.Label38.Text = "Ehemann"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(320, 47)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(50, 13)
        Me.Label37.TabIndex = 136
        Me.Label37.Text = "Ehefrau"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(19, 214)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(38, 26)
        Me.Label34.TabIndex = 135
        Me.Label34.Text = "IV/IV-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Faktor"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(247, 214)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(38, 26)
        Me.Label35.TabIndex = 134
        Me.Label35.Text = "IV-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Faktor"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(464, 214)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 26)
        Me.Label36.TabIndex = 133
        Me.Label36.Text = "IV-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Faktor"
        '
        'txtSummeIVIVFaktor
        '
        Me.txtSummeIVIVFaktor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeIVIVFaktor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeIVIVFaktor.Location = New System.Drawing.Point(63, 226)
        Me.txtSummeIVIVFaktor.Name = "txtSummeIVIVFaktor"
        Me.txtSummeIVIVFaktor.ReadOnly = True
        Me.txtSummeIVIVFaktor.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeIVIVFaktor.TabIndex = 132
        Me.txtSummeIVIVFaktor.TabStop = False
        Me.txtSummeIVIVFaktor.Text = "2323424"
        Me.txtSummeIVIVFaktor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIVFaktor1
        '
        Me.txtIVFaktor1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIVFaktor1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIVFaktor1.Location = New System.Drawing.Point(282, 226)
        Me.txtIVFaktor1.Name = "txtIVFaktor1"
        Me.txtIVFaktor1.ReadOnly = True
        Me.txtIVFaktor1.Size = New System.Drawing.Size(88, 14)
        Me.txtIVFaktor1.TabIndex = 131
        Me.txtIVFaktor1.TabStop = False
        Me.txtIVFaktor1.Text = "2323424"
        Me.txtIVFaktor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIVFaktor2
        '
        Me.txtIVFaktor2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIVFaktor2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIVFaktor2.Location = New System.Drawing.Point(505, 226)
        Me.txtIVFaktor2.Name = "txtIVFaktor2"
        Me.txtIVFaktor2.ReadOnly = True
        Me.txtIVFaktor2.Size = New System.Drawing.Size(88, 14)
        Me.txtIVFaktor2.TabIndex = 130
        Me.txtIVFaktor2.TabStop = False
        Me.txtIVFaktor2.Text = "2323424"
        Me.txtIVFaktor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(19, 184)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 13)
        Me.Label23.TabIndex = 129
        Me.Label23.Text = "V/III"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(19, 154)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 13)
        Me.Label22.TabIndex = 128
        Me.Label22.Text = "III/V"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(19, 125)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 127
        Me.Label21.Text = "IV/IV"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(248, 184)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 126
        Me.Label18.Text = "V"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(247, 154)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 125
        Me.Label19.Text = "III"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(247, 125)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 13)
        Me.Label20.TabIndex = 124
        Me.Label20.Text = "IV"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(464, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 123
        Me.Label17.Text = "III"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(466, 154)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 122
        Me.Label15.Text = "V"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(466, 125)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 13)
        Me.Label26.TabIndex = 121
        Me.Label26.Text = "IV"
        '
        'txtSummeVIII
        '
        Me.txtSummeVIII.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeVIII.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeVIII.Location = New System.Drawing.Point(63, 184)
        Me.txtSummeVIII.Name = "txtSummeVIII"
        Me.txtSummeVIII.ReadOnly = True
        Me.txtSummeVIII.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeVIII.TabIndex = 120
        Me.txtSummeVIII.TabStop = False
        Me.txtSummeVIII.Text = "2323424"
        Me.txtSummeVIII.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSummeIIIV
        '
        Me.txtSummeIIIV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeIIIV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeIIIV.Location = New System.Drawing.Point(63, 154)
        Me.txtSummeIIIV.Name = "txtSummeIIIV"
        Me.txtSummeIIIV.ReadOnly = True
        Me.txtSummeIIIV.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeIIIV.TabIndex = 119
        Me.txtSummeIIIV.TabStop = False
        Me.txtSummeIIIV.Text = "2323424"
        Me.txtSummeIIIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSummeIVIV
        '
        Me.txtSummeIVIV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeIVIV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeIVIV.Location = New System.Drawing.Point(63, 125)
        Me.txtSummeIVIV.Name = "txtSummeIVIV"
        Me.txtSummeIVIV.ReadOnly = True
        Me.txtSummeIVIV.Size = New System.Drawing.Size(88, 14)
        Me.txtSummeIVIV.TabIndex = 118
        Me.txtSummeIVIV.TabStop = False
        Me.txtSummeIVIV.Text = "2323424"
        Me.txtSummeIVIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtV1
        '
        Me.txtV1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtV1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV1.Location = New System.Drawing.Point(282, 184)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.ReadOnly = True
        Me.txtV1.Size = New System.Drawing.Size(88, 14)
        Me.txtV1.TabIndex = 116
        Me.txtV1.TabStop = False
        Me.txtV1.Text = "2323424"
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClassIIITextBox1
        '
        Me.ClassIIITextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ClassIIITextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassIIITextBox1.Location = New System.Drawing.Point(282, 154)
        Me.ClassIIITextBox1.Name = "ClassIIITextBox1"
        Me.ClassIIITextBox1.ReadOnly = True
        Me.ClassIIITextBox1.Size = New System.Drawing.Size(88, 14)
        Me.ClassIIITextBox1.TabIndex = 115
        Me.ClassIIITextBox1.TabStop = False
        Me.ClassIIITextBox1.Text = "2323424"
        Me.ClassIIITextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIV1
        '
        Me.txtIV1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIV1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIV1.Location = New System.Drawing.Point(282, 125)
        Me.txtIV1.Name = "txtIV1"
        Me.txtIV1.ReadOnly = True
        Me.txtIV1.Size = New System.Drawing.Size(88, 14)
        Me.txtIV1.TabIndex = 114
        Me.txtIV1.TabStop = False
        Me.txtIV1.Text = "2323424"
        Me.txtIV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtV2
        '
        Me.txtV2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtV2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV2.Location = New System.Drawing.Point(505, 153)
        Me.txtV2.Name = "txtV2"
        Me.txtV2.ReadOnly = True
        Me.txtV2.Size = New System.Drawing.Size(88, 14)
        Me.txtV2.TabIndex = 113
        Me.txtV2.TabStop = False
        Me.txtV2.Text = "2323424"
        Me.txtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClassIIITextBox2
        '
        Me.ClassIIITextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ClassIIITextBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassIIITextBox2.Location = New System.Drawing.Point(505, 184)
        Me.ClassIIITextBox2.Name = "ClassIIITextBox2"
        Me.ClassIIITextBox2.ReadOnly = True
        Me.ClassIIITextBox2.Size = New System.Drawing.Size(88, 14)
        Me.ClassIIITextBox2.TabIndex = 112
        Me.ClassIIITextBox2.TabStop = False
        Me.ClassIIITextBox2.Text = "2323424"
        Me.ClassIIITextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIV2
        '
        Me.txtIV2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIV2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIV2.Location = New System.Drawing.Point(505, 124)
        Me.txtIV2.Name = "txtIV2"
        Me.txtIV2.ReadOnly = True
        Me.txtIV2.Size = New System.Drawing.Size(88, 14)
        Me.txtIV2.TabIndex = 111
        Me.txtIV2.TabStop = False
        Me.txtIV2.Text = "2323424"
        Me.txtIV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblKVZProzent1)
        Me.GroupBox1.Controls.Add(Me.HealthSurchargeLabel)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.lblBeiträge)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Panel9)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblBruttolohn)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(607, 448)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Angaben"
        '
        'lblKVZProzent1
        '
        Me.lblKVZProzent1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVZProzent1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKVZProzent1.Location = New System.Drawing.Point(245, 274)
        Me.lblKVZProzent1.Name = "lblKVZProzent1"
        Me.lblKVZProzent1.Size = New System.Drawing.Size(15, 18)
        Me.lblKVZProzent1.TabIndex = 176
        Me.lblKVZProzent1.Text = "%"
        Me.lblKVZProzent1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HealthSurchargeLabel
        '
        Me.HealthSurchargeLabel.AutoSize = True
        Me.HealthSurchargeLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HealthSurchargeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HealthSurchargeLabel.Location = New System.Drawing.Point(19, 267)
        Me.HealthSurchargeLabel.Name = "HealthSurchargeLabel"
        Me.HealthSurchargeLabel.Size = New System.Drawing.Size(153, 26)
        Me.HealthSurchargeLabel.TabIndex = 175
        Me.HealthSurchargeLabel.Text = "Zusatzbeitrag zur gesetzlichen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kranken" & _
            "versicherung:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(19, 344)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(162, 26)
        Me.Label33.TabIndex = 108
        Me.Label33.Text = "Pflegeversicherungszuschlag für" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kinderlose:"
        '
        'lblBeiträge
        '
        Me.lblBeiträge.AutoSize = True
        Me.lblBeiträge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeiträge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeiträge.Location = New System.Drawing.Point(19, 304)
        Me.lblBeiträge.Name = "lblBeiträge"
        Me.lblBeiträge.Size = New System.Drawing.Size(172, 26)
        Me.lblBeiträge.TabIndex = 107
        Me.lblBeiträge.Text = "Beiträge zur privaten Kranken- " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und Pflege" & _
            "versicherung monatlich:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(19, 230)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(103, 26)
        Me.Label29.TabIndex = 106
        Me.Label29.Text = "Kranken- und " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflegeversicherung:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(19, 176)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(119, 13)
        Me.Label25.TabIndex = 105
        Me.Label25.Text = "Hinzurechnungsbetrag:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(19, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 26)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Beschäftigungsort im " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bundesland:"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbMonat)
        Me.Panel4.Controls.Add(Me.rbJahr)
        Me.Panel4.Location = New System.Drawing.Point(192, 10)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 32)
        Me.Panel4.TabIndex = 0
        '
        'rbMonat
        '
        Me.rbMonat.AutoSize = True
        Me.rbMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMonat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbMonat.Location = New System.Drawing.Point(11, 10)
        Me.rbMonat.Name = "rbMonat"
        Me.rbMonat.Size = New System.Drawing.Size(55, 17)
        Me.rbMonat.TabIndex = 0
        Me.rbMonat.Text = "Monat"
        Me.rbMonat.UseVisualStyleBackColor = True
        '
        'rbJahr
        '
        Me.rbJahr.AutoSize = True
        Me.rbJahr.Checked = True
        Me.rbJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbJahr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbJahr.Location = New System.Drawing.Point(72, 10)
        Me.rbJahr.Name = "rbJahr"
        Me.rbJahr.Size = New System.Drawing.Size(46, 17)
        Me.rbJahr.TabIndex = 1
        Me.rbJahr.TabStop = True
        Me.rbJahr.Text = "Jahr"
        Me.rbJahr.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(19, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 13)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "Lohnzahlungszeitraum:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblKVZProzent2)
        Me.Panel1.Controls.Add(Me.ChurchTaxCombo2)
        Me.Panel1.Controls.Add(Me.cbKrankenversicherung2)
        Me.Panel1.Controls.Add(Me.HealthSurchargeTextBox2)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.HealthInsuranceBox2)
        Me.Panel1.Controls.Add(Me.lblBeiträgeEuro2)
        Me.Panel1.Controls.Add(Me.itxtHinzu2)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.cbBundesländer2)
        Me.Panel1.Controls.Add(Me.sbKinder2)
        Me.Panel1.Controls.Add(Me.itxtFreibetrag2)
        Me.Panel1.Controls.Add(Me.itxtBrutto2)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(402, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(198, 396)
        Me.Panel1.TabIndex = 1
        '
        'lblKVZProzent2
        '
        Me.lblKVZProzent2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVZProzent2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKVZProzent2.Location = New System.Drawing.Point(55, 226)
        Me.lblKVZProzent2.Name = "lblKVZProzent2"
        Me.lblKVZProzent2.Size = New System.Drawing.Size(15, 18)
        Me.lblKVZProzent2.TabIndex = 178
        Me.lblKVZProzent2.Text = "%"
        Me.lblKVZProzent2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChurchTaxCombo2
        '
        Me.ChurchTaxCombo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChurchTaxCombo2.FormattingEnabled = True
        Me.ChurchTaxCombo2.Items.AddRange(New Object() {"Keine", "8 %", "9 %"})
        Me.ChurchTaxCombo2.Location = New System.Drawing.Point(11, 363)
        Me.ChurchTaxCombo2.Name = "ChurchTaxCombo2"
        Me.ChurchTaxCombo2.Size = New System.Drawing.Size(55, 21)
        Me.ChurchTaxCombo2.TabIndex = 25
        Me.ChurchTaxCombo2.TabStop = False
        '
        'cbKrankenversicherung2
        '
        Me.cbKrankenversicherung2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKrankenversicherung2.FormattingEnabled = True
        Me.cbKrankenversicherung2.Items.AddRange(New Object() {"Gesetzlich", "Privat", "Privat mit AG-Zuschuss"})
        Me.cbKrankenversicherung2.Location = New System.Drawing.Point(11, 187)
        Me.cbKrankenversicherung2.Name = "cbKrankenversicherung2"
        Me.cbKrankenversicherung2.Size = New System.Drawing.Size(147, 21)
        Me.cbKrankenversicherung2.TabIndex = 20
        Me.cbKrankenversicherung2.TabStop = False
        '
        'HealthSurchargeTextBox2
        '
        Me.HealthSurchargeTextBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HealthSurchargeTextBox2.Location = New System.Drawing.Point(11, 226)
        Me.HealthSurchargeTextBox2.MaxLength = 4
        Me.HealthSurchargeTextBox2.Name = "HealthSurchargeTextBox2"
        Me.HealthSurchargeTextBox2.Size = New System.Drawing.Size(38, 21)
        Me.HealthSurchargeTextBox2.TabIndex = 177
        Me.HealthSurchargeTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.rbPVJa2)
        Me.Panel8.Controls.Add(Me.CareInsuranceNoRadio2)
        Me.Panel8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(3, 288)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(190, 41)
        Me.Panel8.TabIndex = 5
        '
        'rbPVJa2
        '
        Me.rbPVJa2.AutoSize = True
        Me.rbPVJa2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPVJa2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPVJa2.Location = New System.Drawing.Point(60, 17)
        Me.rbPVJa2.Name = "rbPVJa2"
        Me.rbPVJa2.Size = New System.Drawing.Size(36, 17)
        Me.rbPVJa2.TabIndex = 1
        Me.rbPVJa2.Text = "Ja"
        '
        'CareInsuranceNoRadio2
        '
        Me.CareInsuranceNoRadio2.AutoSize = True
        Me.CareInsuranceNoRadio2.Checked = True
        Me.CareInsuranceNoRadio2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CareInsuranceNoRadio2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CareInsuranceNoRadio2.Location = New System.Drawing.Point(8, 17)
        Me.CareInsuranceNoRadio2.Name = "CareInsuranceNoRadio2"
        Me.CareInsuranceNoRadio2.Size = New System.Drawing.Size(46, 17)
        Me.CareInsuranceNoRadio2.TabIndex = 0
        Me.CareInsuranceNoRadio2.TabStop = True
        Me.CareInsuranceNoRadio2.Text = "Nein"
        '
        'HealthInsuranceBox2
        '
        Me.HealthInsuranceBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HealthInsuranceBox2.Location = New System.Drawing.Point(11, 261)
        Me.HealthInsuranceBox2.MaxLength = 12
        Me.HealthInsuranceBox2.Name = "HealthInsuranceBox2"
        Me.HealthInsuranceBox2.Size = New System.Drawing.Size(83, 21)
        Me.HealthInsuranceBox2.TabIndex = 4
        Me.HealthInsuranceBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBeiträgeEuro2
        '
        Me.lblBeiträgeEuro2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeiträgeEuro2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeiträgeEuro2.Location = New System.Drawing.Point(100, 261)
        Me.lblBeiträgeEuro2.Name = "lblBeiträgeEuro2"
        Me.lblBeiträgeEuro2.Size = New System.Drawing.Size(15, 18)
        Me.lblBeiträgeEuro2.TabIndex = 102
        Me.lblBeiträgeEuro2.Text = "€"
        Me.lblBeiträgeEuro2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'itxtHinzu2
        '
        Me.itxtHinzu2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtHinzu2.Location = New System.Drawing.Point(11, 125)
        Me.itxtHinzu2.MaxLength = 12
        Me.itxtHinzu2.Name = "itxtHinzu2"
        Me.itxtHinzu2.Size = New System.Drawing.Size(83, 21)
        Me.itxtHinzu2.TabIndex = 2
        Me.itxtHinzu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(100, 125)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(15, 18)
        Me.Label28.TabIndex = 99
        Me.Label28.Text = "€"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbBundesländer2
        '
        Me.cbBundesländer2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBundesländer2.FormattingEnabled = True
        Me.cbBundesländer2.Items.AddRange(New Object() {"Baden-Württemberg", "Bayern", "Berlin Ost", "Berlin West", "Brandenburg", "Bremen", "Hamburg", "Hessen", "Mecklenburg-Vorpommern", "Niedersachsen", "Nordrhein-Westfalen", "Rheinland-Pfalz", "Saarland", "Sachsen", "Sachsen-Anhalt", "Schleswig-Holstein", "Thüringen"})
        Me.cbBundesländer2.Location = New System.Drawing.Point(11, 44)
        Me.cbBundesländer2.Name = "cbBundesländer2"
        Me.cbBundesländer2.Size = New System.Drawing.Size(147, 21)
        Me.cbBundesländer2.TabIndex = 14
        Me.cbBundesländer2.TabStop = False
        '
        'sbKinder2
        '
        Me.sbKinder2.DecimalPlaces = 1
        Me.sbKinder2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKinder2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.sbKinder2.Location = New System.Drawing.Point(11, 334)
        Me.sbKinder2.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.sbKinder2.Name = "sbKinder2"
        Me.sbKinder2.Size = New System.Drawing.Size(44, 21)
        Me.sbKinder2.TabIndex = 24
        Me.sbKinder2.TabStop = False
        Me.sbKinder2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'itxtFreibetrag2
        '
        Me.itxtFreibetrag2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtFreibetrag2.Location = New System.Drawing.Point(11, 98)
        Me.itxtFreibetrag2.MaxLength = 12
        Me.itxtFreibetrag2.Name = "itxtFreibetrag2"
        Me.itxtFreibetrag2.Size = New System.Drawing.Size(83, 21)
        Me.itxtFreibetrag2.TabIndex = 1
        Me.itxtFreibetrag2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtBrutto2
        '
        Me.itxtBrutto2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtBrutto2.Location = New System.Drawing.Point(11, 71)
        Me.itxtBrutto2.MaxLength = 12
        Me.itxtBrutto2.Name = "itxtBrutto2"
        Me.itxtBrutto2.Size = New System.Drawing.Size(83, 21)
        Me.itxtBrutto2.TabIndex = 0
        Me.itxtBrutto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 95
        Me.Label7.Text = "Ehemann"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(100, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 18)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "€"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(100, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 18)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "€"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbRVPrivat2)
        Me.Panel2.Controls.Add(Me.rbRVGesetzlich2)
        Me.Panel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(4, 152)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(192, 29)
        Me.Panel2.TabIndex = 3
        '
        'rbRVPrivat2
        '
        Me.rbRVPrivat2.AutoSize = True
        Me.rbRVPrivat2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRVPrivat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRVPrivat2.Location = New System.Drawing.Point(86, 1)
        Me.rbRVPrivat2.Name = "rbRVPrivat2"
        Me.rbRVPrivat2.Size = New System.Drawing.Size(53, 17)
        Me.rbRVPrivat2.TabIndex = 1
        Me.rbRVPrivat2.Text = "Privat"
        '
        'rbRVGesetzlich2
        '
        Me.rbRVGesetzlich2.AutoSize = True
        Me.rbRVGesetzlich2.Checked = True
        Me.rbRVGesetzlich2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRVGesetzlich2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRVGesetzlich2.Location = New System.Drawing.Point(7, 1)
        Me.rbRVGesetzlich2.Name = "rbRVGesetzlich2"
        Me.rbRVGesetzlich2.Size = New System.Drawing.Size(73, 17)
        Me.rbRVGesetzlich2.TabIndex = 0
        Me.rbRVGesetzlich2.TabStop = True
        Me.rbRVGesetzlich2.Text = "Gesetzlich"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.HealthSurchargeTextBox1)
        Me.Panel9.Controls.Add(Me.ChurchTaxCombo1)
        Me.Panel9.Controls.Add(Me.cbKrankenversicherung1)
        Me.Panel9.Controls.Add(Me.Panel7)
        Me.Panel9.Controls.Add(Me.HealthInsuranceBox1)
        Me.Panel9.Controls.Add(Me.lblBeiträgeEuro1)
        Me.Panel9.Controls.Add(Me.itxtHinzu1)
        Me.Panel9.Controls.Add(Me.Label27)
        Me.Panel9.Controls.Add(Me.cbBundesländer1)
        Me.Panel9.Controls.Add(Me.sbKinder1)
        Me.Panel9.Controls.Add(Me.itxtFreibetrag1)
        Me.Panel9.Controls.Add(Me.itxtBrutto1)
        Me.Panel9.Controls.Add(Me.Label6)
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.Panel12)
        Me.Panel9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel9.Location = New System.Drawing.Point(192, 48)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(200, 396)
        Me.Panel9.TabIndex = 0
        '
        'HealthSurchargeTextBox1
        '
        Me.HealthSurchargeTextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HealthSurchargeTextBox1.Location = New System.Drawing.Point(11, 226)
        Me.HealthSurchargeTextBox1.MaxLength = 4
        Me.HealthSurchargeTextBox1.Name = "HealthSurchargeTextBox1"
        Me.HealthSurchargeTextBox1.Size = New System.Drawing.Size(38, 21)
        Me.HealthSurchargeTextBox1.TabIndex = 174
        Me.HealthSurchargeTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChurchTaxCombo1
        '
        Me.ChurchTaxCombo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChurchTaxCombo1.FormattingEnabled = True
        Me.ChurchTaxCombo1.Items.AddRange(New Object() {"Keine", "8 %", "9 %"})
        Me.ChurchTaxCombo1.Location = New System.Drawing.Point(11, 363)
        Me.ChurchTaxCombo1.Name = "ChurchTaxCombo1"
        Me.ChurchTaxCombo1.Size = New System.Drawing.Size(55, 21)
        Me.ChurchTaxCombo1.TabIndex = 13
        Me.ChurchTaxCombo1.TabStop = False
        '
        'cbKrankenversicherung1
        '
        Me.cbKrankenversicherung1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKrankenversicherung1.FormattingEnabled = True
        Me.cbKrankenversicherung1.Items.AddRange(New Object() {"Gesetzlich", "Privat", "Privat mit AG-Zuschuss"})
        Me.cbKrankenversicherung1.Location = New System.Drawing.Point(11, 187)
        Me.cbKrankenversicherung1.Name = "cbKrankenversicherung1"
        Me.cbKrankenversicherung1.Size = New System.Drawing.Size(147, 21)
        Me.cbKrankenversicherung1.TabIndex = 8
        Me.cbKrankenversicherung1.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rbPVJa1)
        Me.Panel7.Controls.Add(Me.CareInsuranceNoRadio1)
        Me.Panel7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Location = New System.Drawing.Point(3, 288)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(191, 41)
        Me.Panel7.TabIndex = 102
        '
        'rbPVJa1
        '
        Me.rbPVJa1.AutoSize = True
        Me.rbPVJa1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPVJa1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPVJa1.Location = New System.Drawing.Point(60, 17)
        Me.rbPVJa1.Name = "rbPVJa1"
        Me.rbPVJa1.Size = New System.Drawing.Size(36, 17)
        Me.rbPVJa1.TabIndex = 11
        Me.rbPVJa1.Text = "Ja"
        '
        'CareInsuranceNoRadio1
        '
        Me.CareInsuranceNoRadio1.AutoSize = True
        Me.CareInsuranceNoRadio1.Checked = True
        Me.CareInsuranceNoRadio1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CareInsuranceNoRadio1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CareInsuranceNoRadio1.Location = New System.Drawing.Point(8, 17)
        Me.CareInsuranceNoRadio1.Name = "CareInsuranceNoRadio1"
        Me.CareInsuranceNoRadio1.Size = New System.Drawing.Size(46, 17)
        Me.CareInsuranceNoRadio1.TabIndex = 10
        Me.CareInsuranceNoRadio1.TabStop = True
        Me.CareInsuranceNoRadio1.Text = "Nein"
        '
        'HealthInsuranceBox1
        '
        Me.HealthInsuranceBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HealthInsuranceBox1.Location = New System.Drawing.Point(11, 261)
        Me.HealthInsuranceBox1.MaxLength = 12
        Me.HealthInsuranceBox1.Name = "HealthInsuranceBox1"
        Me.HealthInsuranceBox1.Size = New System.Drawing.Size(83, 21)
        Me.HealthInsuranceBox1.TabIndex = 4
        Me.HealthInsuranceBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBeiträgeEuro1
        '
        Me.lblBeiträgeEuro1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeiträgeEuro1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeiträgeEuro1.Location = New System.Drawing.Point(101, 261)
        Me.lblBeiträgeEuro1.Name = "lblBeiträgeEuro1"
        Me.lblBeiträgeEuro1.Size = New System.Drawing.Size(15, 18)
        Me.lblBeiträgeEuro1.TabIndex = 101
        Me.lblBeiträgeEuro1.Text = "€"
        Me.lblBeiträgeEuro1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'itxtHinzu1
        '
        Me.itxtHinzu1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtHinzu1.Location = New System.Drawing.Point(11, 125)
        Me.itxtHinzu1.MaxLength = 12
        Me.itxtHinzu1.Name = "itxtHinzu1"
        Me.itxtHinzu1.Size = New System.Drawing.Size(83, 21)
        Me.itxtHinzu1.TabIndex = 2
        Me.itxtHinzu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(100, 125)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 18)
        Me.Label27.TabIndex = 98
        Me.Label27.Text = "€"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbBundesländer1
        '
        Me.cbBundesländer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBundesländer1.FormattingEnabled = True
        Me.cbBundesländer1.Items.AddRange(New Object() {"Baden-Württemberg", "Bayern", "Berlin Ost", "Berlin West", "Brandenburg", "Bremen", "Hamburg", "Hessen", "Mecklenburg-Vorpommern", "Niedersachsen", "Nordrhein-Westfalen", "Rheinland-Pfalz", "Saarland", "Sachsen", "Sachsen-Anhalt", "Schleswig-Holstein", "Thüringen"})
        Me.cbBundesländer1.Location = New System.Drawing.Point(11, 44)
        Me.cbBundesländer1.Name = "cbBundesländer1"
        Me.cbBundesländer1.Size = New System.Drawing.Size(147, 21)
        Me.cbBundesländer1.TabIndex = 2
        Me.cbBundesländer1.TabStop = False
        '
        'sbKinder1
        '
        Me.sbKinder1.DecimalPlaces = 1
        Me.sbKinder1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKinder1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.sbKinder1.Location = New System.Drawing.Point(11, 334)
        Me.sbKinder1.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.sbKinder1.Name = "sbKinder1"
        Me.sbKinder1.Size = New System.Drawing.Size(44, 21)
        Me.sbKinder1.TabIndex = 12
        Me.sbKinder1.TabStop = False
        Me.sbKinder1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'itxtFreibetrag1
        '
        Me.itxtFreibetrag1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtFreibetrag1.Location = New System.Drawing.Point(11, 98)
        Me.itxtFreibetrag1.MaxLength = 12
        Me.itxtFreibetrag1.Name = "itxtFreibetrag1"
        Me.itxtFreibetrag1.Size = New System.Drawing.Size(83, 21)
        Me.itxtFreibetrag1.TabIndex = 1
        Me.itxtFreibetrag1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtBrutto1
        '
        Me.itxtBrutto1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtBrutto1.Location = New System.Drawing.Point(11, 71)
        Me.itxtBrutto1.MaxLength = 12
        Me.itxtBrutto1.Name = "itxtBrutto1"
        Me.itxtBrutto1.Size = New System.Drawing.Size(83, 21)
        Me.itxtBrutto1.TabIndex = 0
        Me.itxtBrutto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "Ehefrau"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(100, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 18)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "€"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(100, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 18)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "€"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.rbRVPrivat1)
        Me.Panel12.Controls.Add(Me.rbRVGesetzlich1)
        Me.Panel12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel12.Location = New System.Drawing.Point(3, 152)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(194, 29)
        Me.Panel12.TabIndex = 3
        '
        'rbRVPrivat1
        '
        Me.rbRVPrivat1.AutoSize = True
        Me.rbRVPrivat1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRVPrivat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRVPrivat1.Location = New System.Drawing.Point(87, 1)
        Me.rbRVPrivat1.Name = "rbRVPrivat1"
        Me.rbRVPrivat1.Size = New System.Drawing.Size(53, 17)
        Me.rbRVPrivat1.TabIndex = 7
        Me.rbRVPrivat1.Text = "Privat"
        '
        'rbRVGesetzlich1
        '
        Me.rbRVGesetzlich1.AutoSize = True
        Me.rbRVGesetzlich1.Checked = True
        Me.rbRVGesetzlich1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRVGesetzlich1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRVGesetzlich1.Location = New System.Drawing.Point(8, 1)
        Me.rbRVGesetzlich1.Name = "rbRVGesetzlich1"
        Me.rbRVGesetzlich1.Size = New System.Drawing.Size(73, 17)
        Me.rbRVGesetzlich1.TabIndex = 6
        Me.rbRVGesetzlich1.TabStop = True
        Me.rbRVGesetzlich1.Text = "Gesetzlich"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(19, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Freibetrag:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(19, 414)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Kirchensteuersatz:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(19, 384)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "Kinderfreibeträge:"
        '
        'lblBruttolohn
        '
        Me.lblBruttolohn.AutoSize = True
        Me.lblBruttolohn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBruttolohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBruttolohn.Location = New System.Drawing.Point(19, 122)
        Me.lblBruttolohn.Name = "lblBruttolohn"
        Me.lblBruttolohn.Size = New System.Drawing.Size(109, 13)
        Me.lblBruttolohn.TabIndex = 95
        Me.lblBruttolohn.Text = "Bruttolohn monatlich:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(19, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "Rentenversicherung:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(521, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 306
        Me.PictureBox1.TabStop = False
        '
        'frmLStKlassenwahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(631, 821)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbAusgabe)
        Me.Name = "frmLStKlassenwahl"
        Me.Text = "LSt_Klassenwahl"
        Me.Controls.SetChildIndex(Me.gbAusgabe, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.gbAusgabe.ResumeLayout(False)
        Me.gbAusgabe.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.sbKinder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.sbKinder1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
