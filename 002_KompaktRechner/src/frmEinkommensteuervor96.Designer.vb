Partial Class frmEinkommensteuervor96
    Inherits Standartformular

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Sie kann mit dem Windows Form-Designer modifiziert werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinkommensteuervor96))
        Me.gbEinkommen = New System.Windows.Forms.GroupBox
        Me.itxtEinkommen = New IntelliText.IntelliText
        Me.lblWährung1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.slJahr = New System.Windows.Forms.TrackBar
        Me.sbJahr = New System.Windows.Forms.NumericUpDown
        Me.lblJahr = New System.Windows.Forms.Label
        Me.SplittingGroupBox = New System.Windows.Forms.GroupBox
        Me.txtTabellenstufenSplitting = New System.Windows.Forms.TextBox
        Me.txtTabellenstufenGrund = New System.Windows.Forms.TextBox
        Me.lblZTABWährung2 = New System.Windows.Forms.Label
        Me.txtZTABSplitting = New System.Windows.Forms.TextBox
        Me.lblZTABWährung1 = New System.Windows.Forms.Label
        Me.txtZTABGrund = New System.Windows.Forms.TextBox
        Me.lblZTAB = New System.Windows.Forms.Label
        Me.lblWährungGrundFBDifferenz = New System.Windows.Forms.Label
        Me.txtGrundFBDifferenz = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblWährungDifferenz = New System.Windows.Forms.Label
        Me.txtGrenzbelastungDifferenz = New System.Windows.Forms.TextBox
        Me.txtDurchschnittDifferenz = New System.Windows.Forms.TextBox
        Me.txtEinkommensteuerDifferenz = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.lblWährungGrundFBSplitting = New System.Windows.Forms.Label
        Me.txtGrundFBSplitting = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblWährungSplitting = New System.Windows.Forms.Label
        Me.txtGrenzbelastungSplitting = New System.Windows.Forms.TextBox
        Me.txtDurchschnittSplitting = New System.Windows.Forms.TextBox
        Me.txtEinkommensteuerSplitting = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.lblTabellenstufen = New System.Windows.Forms.Label
        Me.lblWährung = New System.Windows.Forms.Label
        Me.txtGrundFB = New System.Windows.Forms.TextBox
        Me.lblInfo2003Text = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblProzent1 = New System.Windows.Forms.Label
        Me.lblWährung3 = New System.Windows.Forms.Label
        Me.txtGrenz = New System.Windows.Forms.TextBox
        Me.txtDurchschnitt = New System.Windows.Forms.TextBox
        Me.txtESt = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTarifAusgabe = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gbEinkommen.SuspendLayout()
        CType(Me.slJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplittingGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'gbEinkommen
        Me.gbEinkommen.Controls.Add(Me.itxtEinkommen)
        Me.gbEinkommen.Controls.Add(Me.lblWährung1)
        Me.gbEinkommen.Controls.Add(Me.Label10)
        Me.gbEinkommen.Controls.Add(Me.Label1)
        Me.gbEinkommen.Controls.Add(Me.slJahr)
        Me.gbEinkommen.Controls.Add(Me.sbJahr)
        Me.gbEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEinkommen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbEinkommen.Location = New System.Drawing.Point(12, 52)
        Me.gbEinkommen.Name = "gbEinkommen"
        Me.gbEinkommen.Size = New System.Drawing.Size(772, 131)
        Me.gbEinkommen.TabIndex = 0
        Me.gbEinkommen.TabStop = False
        Me.gbEinkommen.Text = "Angaben"
        'itxtEinkommen
        Me.itxtEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtEinkommen.Location = New System.Drawing.Point(176, 22)
        Me.itxtEinkommen.MaxLength = 10
        Me.itxtEinkommen.Name = "itxtEinkommen"
        Me.itxtEinkommen.Size = New System.Drawing.Size(74, 21)
        Me.itxtEinkommen.TabIndex = 0
        Me.itxtEinkommen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblWährung1
        Me.lblWährung1.AutoSize = True
        Me.lblWährung1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährung1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährung1.Location = New System.Drawing.Point(256, 25)
        Me.lblWährung1.Name = "lblWährung1"
        Me.lblWährung1.Size = New System.Drawing.Size(13, 13)
        Me.lblWährung1.TabIndex = 12
        Me.lblWährung1.Text = "€"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(17, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Veranlagungsjahr:"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(17, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Zu versteuerndes Einkommen:"
        'slJahr
        Me.slJahr.LargeChange = 1
        Me.slJahr.Location = New System.Drawing.Point(13, 79)
        Me.slJahr.Maximum = 3000
        Me.slJahr.Minimum = 1958
        Me.slJahr.Name = "slJahr"
        Me.slJahr.Size = New System.Drawing.Size(99, 45)
        Me.slJahr.TabIndex = 2
        Me.slJahr.TabStop = False
        Me.slJahr.TickStyle = System.Windows.Forms.TickStyle.None
        Me.slJahr.Value = 2007
        'sbJahr
        Me.sbJahr.AutoSize = True
        Me.sbJahr.BackColor = System.Drawing.SystemColors.Window
        Me.sbJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbJahr.Location = New System.Drawing.Point(176, 52)
        Me.sbJahr.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.sbJahr.Minimum = New Decimal(New Integer() {1958, 0, 0, 0})
        Me.sbJahr.Name = "sbJahr"
        Me.sbJahr.ReadOnly = True
        Me.sbJahr.Size = New System.Drawing.Size(56, 21)
        Me.sbJahr.TabIndex = 1
        Me.sbJahr.TabStop = False
        Me.sbJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbJahr.Value = New Decimal(New Integer() {2010, 0, 0, 0})
        'lblJahr
        Me.lblJahr.Location = New System.Drawing.Point(0, 0)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(100, 23)
        Me.lblJahr.TabIndex = 0
        'SplittingGroupBox
        Me.SplittingGroupBox.Controls.Add(Me.txtTabellenstufenSplitting)
        Me.SplittingGroupBox.Controls.Add(Me.txtTabellenstufenGrund)
        Me.SplittingGroupBox.Controls.Add(Me.lblZTABWährung2)
        Me.SplittingGroupBox.Controls.Add(Me.txtZTABSplitting)
        Me.SplittingGroupBox.Controls.Add(Me.lblZTABWährung1)
        Me.SplittingGroupBox.Controls.Add(Me.txtZTABGrund)
        Me.SplittingGroupBox.Controls.Add(Me.lblZTAB)
        Me.SplittingGroupBox.Controls.Add(Me.lblWährungGrundFBDifferenz)
        Me.SplittingGroupBox.Controls.Add(Me.txtGrundFBDifferenz)
        Me.SplittingGroupBox.Controls.Add(Me.Label15)
        Me.SplittingGroupBox.Controls.Add(Me.Label16)
        Me.SplittingGroupBox.Controls.Add(Me.lblWährungDifferenz)
        Me.SplittingGroupBox.Controls.Add(Me.txtGrenzbelastungDifferenz)
        Me.SplittingGroupBox.Controls.Add(Me.txtDurchschnittDifferenz)
        Me.SplittingGroupBox.Controls.Add(Me.txtEinkommensteuerDifferenz)
        Me.SplittingGroupBox.Controls.Add(Me.TextBox7)
        Me.SplittingGroupBox.Controls.Add(Me.lblWährungGrundFBSplitting)
        Me.SplittingGroupBox.Controls.Add(Me.txtGrundFBSplitting)
        Me.SplittingGroupBox.Controls.Add(Me.Label6)
        Me.SplittingGroupBox.Controls.Add(Me.Label9)
        Me.SplittingGroupBox.Controls.Add(Me.lblWährungSplitting)
        Me.SplittingGroupBox.Controls.Add(Me.txtGrenzbelastungSplitting)
        Me.SplittingGroupBox.Controls.Add(Me.txtDurchschnittSplitting)
        Me.SplittingGroupBox.Controls.Add(Me.txtEinkommensteuerSplitting)
        Me.SplittingGroupBox.Controls.Add(Me.TextBox2)
        Me.SplittingGroupBox.Controls.Add(Me.TextBox1)
        Me.SplittingGroupBox.Controls.Add(Me.lblTabellenstufen)
        Me.SplittingGroupBox.Controls.Add(Me.lblWährung)
        Me.SplittingGroupBox.Controls.Add(Me.txtGrundFB)
        Me.SplittingGroupBox.Controls.Add(Me.lblInfo2003Text)
        Me.SplittingGroupBox.Controls.Add(Me.Label14)
        Me.SplittingGroupBox.Controls.Add(Me.lblProzent1)
        Me.SplittingGroupBox.Controls.Add(Me.lblWährung3)
        Me.SplittingGroupBox.Controls.Add(Me.txtGrenz)
        Me.SplittingGroupBox.Controls.Add(Me.txtDurchschnitt)
        Me.SplittingGroupBox.Controls.Add(Me.txtESt)
        Me.SplittingGroupBox.Controls.Add(Me.Label8)
        Me.SplittingGroupBox.Controls.Add(Me.Label3)
        Me.SplittingGroupBox.Controls.Add(Me.Label2)
        Me.SplittingGroupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplittingGroupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.SplittingGroupBox.Location = New System.Drawing.Point(12, 189)
        Me.SplittingGroupBox.Name = "gb2"
        Me.SplittingGroupBox.Size = New System.Drawing.Size(772, 205)
        Me.SplittingGroupBox.TabIndex = 1
        Me.SplittingGroupBox.TabStop = False
        Me.SplittingGroupBox.Text = "Ergebnis"
        'txtTabellenstufenSplitting
        Me.txtTabellenstufenSplitting.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTabellenstufenSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTabellenstufenSplitting.Location = New System.Drawing.Point(464, 137)
        Me.txtTabellenstufenSplitting.Name = "txtTabellenstufenSplitting"
        Me.txtTabellenstufenSplitting.ReadOnly = True
        Me.txtTabellenstufenSplitting.Size = New System.Drawing.Size(178, 14)
        Me.txtTabellenstufenSplitting.TabIndex = 112
        Me.txtTabellenstufenSplitting.TabStop = False
        Me.txtTabellenstufenSplitting.Text = "von 500000 DM bis 1000000 DM"
        Me.txtTabellenstufenSplitting.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtTabellenstufenGrund
        Me.txtTabellenstufenGrund.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTabellenstufenGrund.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTabellenstufenGrund.Location = New System.Drawing.Point(280, 137)
        Me.txtTabellenstufenGrund.Name = "txtTabellenstufenGrund"
        Me.txtTabellenstufenGrund.ReadOnly = True
        Me.txtTabellenstufenGrund.Size = New System.Drawing.Size(178, 14)
        Me.txtTabellenstufenGrund.TabIndex = 111
        Me.txtTabellenstufenGrund.TabStop = False
        Me.txtTabellenstufenGrund.Text = "von 500000 DM bis 1000000 DM"
        Me.txtTabellenstufenGrund.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblZTABWährung2
        Me.lblZTABWährung2.AutoSize = True
        Me.lblZTABWährung2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZTABWährung2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZTABWährung2.Location = New System.Drawing.Point(628, 176)
        Me.lblZTABWährung2.Name = "lblZTABWährung2"
        Me.lblZTABWährung2.Size = New System.Drawing.Size(13, 13)
        Me.lblZTABWährung2.TabIndex = 110
        Me.lblZTABWährung2.Text = "€"
        'txtZTABSplitting
        Me.txtZTABSplitting.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZTABSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZTABSplitting.Location = New System.Drawing.Point(464, 176)
        Me.txtZTABSplitting.Name = "txtZTABSplitting"
        Me.txtZTABSplitting.ReadOnly = True
        Me.txtZTABSplitting.Size = New System.Drawing.Size(158, 14)
        Me.txtZTABSplitting.TabIndex = 109
        Me.txtZTABSplitting.TabStop = False
        Me.txtZTABSplitting.Text = "2323424"
        Me.txtZTABSplitting.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblZTABWährung1
        Me.lblZTABWährung1.AutoSize = True
        Me.lblZTABWährung1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZTABWährung1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZTABWährung1.Location = New System.Drawing.Point(444, 176)
        Me.lblZTABWährung1.Name = "lblZTABWährung1"
        Me.lblZTABWährung1.Size = New System.Drawing.Size(13, 13)
        Me.lblZTABWährung1.TabIndex = 108
        Me.lblZTABWährung1.Text = "€"
        'txtZTABGrund
        Me.txtZTABGrund.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZTABGrund.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZTABGrund.Location = New System.Drawing.Point(302, 176)
        Me.txtZTABGrund.Name = "txtZTABGrund"
        Me.txtZTABGrund.ReadOnly = True
        Me.txtZTABGrund.Size = New System.Drawing.Size(136, 14)
        Me.txtZTABGrund.TabIndex = 107
        Me.txtZTABGrund.TabStop = False
        Me.txtZTABGrund.Text = "2323424"
        Me.txtZTABGrund.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblZTAB
        Me.lblZTAB.AutoSize = True
        Me.lblZTAB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZTAB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZTAB.Location = New System.Drawing.Point(17, 164)
        Me.lblZTAB.Name = "lblZTAB"
        Me.lblZTAB.Size = New System.Drawing.Size(279, 26)
        Me.lblZTAB.TabIndex = 106
        Me.lblZTAB.Text = "Gemilderte Einkommensteuer nach Zusatztabelle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Basis: Zu versteuerndes Einkommen + Erwerbsb" & _
            "ezüge):"
        'lblWährungGrundFBDifferenz
        Me.lblWährungGrundFBDifferenz.AutoSize = True
        Me.lblWährungGrundFBDifferenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährungGrundFBDifferenz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährungGrundFBDifferenz.Location = New System.Drawing.Point(741, 137)
        Me.lblWährungGrundFBDifferenz.Name = "lblWährungGrundFBDifferenz"
        Me.lblWährungGrundFBDifferenz.Size = New System.Drawing.Size(13, 13)
        Me.lblWährungGrundFBDifferenz.TabIndex = 105
        Me.lblWährungGrundFBDifferenz.Text = "€"
        'txtGrundFBDifferenz
        Me.txtGrundFBDifferenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrundFBDifferenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrundFBDifferenz.Location = New System.Drawing.Point(647, 137)
        Me.txtGrundFBDifferenz.Name = "txtGrundFBDifferenz"
        Me.txtGrundFBDifferenz.ReadOnly = True
        Me.txtGrundFBDifferenz.Size = New System.Drawing.Size(88, 14)
        Me.txtGrundFBDifferenz.TabIndex = 104
        Me.txtGrundFBDifferenz.TabStop = False
        Me.txtGrundFBDifferenz.Text = "2323424"
        Me.txtGrundFBDifferenz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(741, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(18, 13)
        Me.Label15.TabIndex = 103
        Me.Label15.Text = "%"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(741, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 13)
        Me.Label16.TabIndex = 102
        Me.Label16.Text = "%"
        'lblWährungDifferenz
        Me.lblWährungDifferenz.AutoSize = True
        Me.lblWährungDifferenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährungDifferenz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährungDifferenz.Location = New System.Drawing.Point(741, 54)
        Me.lblWährungDifferenz.Name = "lblWährungDifferenz"
        Me.lblWährungDifferenz.Size = New System.Drawing.Size(14, 13)
        Me.lblWährungDifferenz.TabIndex = 101
        Me.lblWährungDifferenz.Text = "€"
        'txtGrenzbelastungDifferenz
        Me.txtGrenzbelastungDifferenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrenzbelastungDifferenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrenzbelastungDifferenz.Location = New System.Drawing.Point(647, 108)
        Me.txtGrenzbelastungDifferenz.Name = "txtGrenzbelastungDifferenz"
        Me.txtGrenzbelastungDifferenz.ReadOnly = True
        Me.txtGrenzbelastungDifferenz.Size = New System.Drawing.Size(88, 14)
        Me.txtGrenzbelastungDifferenz.TabIndex = 100
        Me.txtGrenzbelastungDifferenz.TabStop = False
        Me.txtGrenzbelastungDifferenz.Text = "2323424"
        Me.txtGrenzbelastungDifferenz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDurchschnittDifferenz
        Me.txtDurchschnittDifferenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDurchschnittDifferenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurchschnittDifferenz.Location = New System.Drawing.Point(647, 82)
        Me.txtDurchschnittDifferenz.Name = "txtDurchschnittDifferenz"
        Me.txtDurchschnittDifferenz.ReadOnly = True
        Me.txtDurchschnittDifferenz.Size = New System.Drawing.Size(88, 14)
        Me.txtDurchschnittDifferenz.TabIndex = 99
        Me.txtDurchschnittDifferenz.TabStop = False
        Me.txtDurchschnittDifferenz.Text = "2323424"
        Me.txtDurchschnittDifferenz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtEinkommensteuerDifferenz
        Me.txtEinkommensteuerDifferenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEinkommensteuerDifferenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEinkommensteuerDifferenz.Location = New System.Drawing.Point(647, 54)
        Me.txtEinkommensteuerDifferenz.Name = "txtEinkommensteuerDifferenz"
        Me.txtEinkommensteuerDifferenz.ReadOnly = True
        Me.txtEinkommensteuerDifferenz.Size = New System.Drawing.Size(88, 14)
        Me.txtEinkommensteuerDifferenz.TabIndex = 98
        Me.txtEinkommensteuerDifferenz.TabStop = False
        Me.txtEinkommensteuerDifferenz.Text = "2323424"
        Me.txtEinkommensteuerDifferenz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox7
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(666, 30)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(88, 14)
        Me.TextBox7.TabIndex = 97
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "Differenz"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblWährungGrundFBSplitting
        Me.lblWährungGrundFBSplitting.AutoSize = True
        Me.lblWährungGrundFBSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährungGrundFBSplitting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährungGrundFBSplitting.Location = New System.Drawing.Point(628, 137)
        Me.lblWährungGrundFBSplitting.Name = "lblWährungGrundFBSplitting"
        Me.lblWährungGrundFBSplitting.Size = New System.Drawing.Size(13, 13)
        Me.lblWährungGrundFBSplitting.TabIndex = 96
        Me.lblWährungGrundFBSplitting.Text = "€"
        'txtGrundFBSplitting
        Me.txtGrundFBSplitting.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrundFBSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrundFBSplitting.Location = New System.Drawing.Point(534, 137)
        Me.txtGrundFBSplitting.Name = "txtGrundFBSplitting"
        Me.txtGrundFBSplitting.ReadOnly = True
        Me.txtGrundFBSplitting.Size = New System.Drawing.Size(88, 14)
        Me.txtGrundFBSplitting.TabIndex = 95
        Me.txtGrundFBSplitting.TabStop = False
        Me.txtGrundFBSplitting.Text = "2323424"
        Me.txtGrundFBSplitting.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(628, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 13)
        Me.Label6.TabIndex = 94
        Me.Label6.Text = "%"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(628, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 13)
        Me.Label9.TabIndex = 93
        Me.Label9.Text = "%"
        'lblWährungSplitting
        Me.lblWährungSplitting.AutoSize = True
        Me.lblWährungSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährungSplitting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährungSplitting.Location = New System.Drawing.Point(628, 54)
        Me.lblWährungSplitting.Name = "lblWährungSplitting"
        Me.lblWährungSplitting.Size = New System.Drawing.Size(14, 13)
        Me.lblWährungSplitting.TabIndex = 92
        Me.lblWährungSplitting.Text = "€"
        'txtGrenzbelastungSplitting
        Me.txtGrenzbelastungSplitting.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrenzbelastungSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrenzbelastungSplitting.Location = New System.Drawing.Point(534, 108)
        Me.txtGrenzbelastungSplitting.Name = "txtGrenzbelastungSplitting"
        Me.txtGrenzbelastungSplitting.ReadOnly = True
        Me.txtGrenzbelastungSplitting.Size = New System.Drawing.Size(88, 14)
        Me.txtGrenzbelastungSplitting.TabIndex = 91
        Me.txtGrenzbelastungSplitting.TabStop = False
        Me.txtGrenzbelastungSplitting.Text = "2323424"
        Me.txtGrenzbelastungSplitting.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDurchschnittSplitting
        Me.txtDurchschnittSplitting.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDurchschnittSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurchschnittSplitting.Location = New System.Drawing.Point(534, 82)
        Me.txtDurchschnittSplitting.Name = "txtDurchschnittSplitting"
        Me.txtDurchschnittSplitting.ReadOnly = True
        Me.txtDurchschnittSplitting.Size = New System.Drawing.Size(88, 14)
        Me.txtDurchschnittSplitting.TabIndex = 90
        Me.txtDurchschnittSplitting.TabStop = False
        Me.txtDurchschnittSplitting.Text = "2323424"
        Me.txtDurchschnittSplitting.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtEinkommensteuerSplitting
        Me.txtEinkommensteuerSplitting.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEinkommensteuerSplitting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEinkommensteuerSplitting.Location = New System.Drawing.Point(534, 54)
        Me.txtEinkommensteuerSplitting.Name = "txtEinkommensteuerSplitting"
        Me.txtEinkommensteuerSplitting.ReadOnly = True
        Me.txtEinkommensteuerSplitting.Size = New System.Drawing.Size(88, 14)
        Me.txtEinkommensteuerSplitting.TabIndex = 89
        Me.txtEinkommensteuerSplitting.TabStop = False
        Me.txtEinkommensteuerSplitting.Text = "2323424"
        Me.txtEinkommensteuerSplitting.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox2
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(553, 30)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(88, 14)
        Me.TextBox2.TabIndex = 88
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Splittingtarif"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox1
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(369, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(88, 14)
        Me.TextBox1.TabIndex = 87
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Grundtarif"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblTabellenstufen
        Me.lblTabellenstufen.AutoSize = True
        Me.lblTabellenstufen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabellenstufen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTabellenstufen.Location = New System.Drawing.Point(17, 137)
        Me.lblTabellenstufen.Name = "lblTabellenstufen"
        Me.lblTabellenstufen.Size = New System.Drawing.Size(82, 13)
        Me.lblTabellenstufen.TabIndex = 85
        Me.lblTabellenstufen.Text = "Tabellenstufen:"
        'lblWährung
        Me.lblWährung.AutoSize = True
        Me.lblWährung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährung.Location = New System.Drawing.Point(444, 137)
        Me.lblWährung.Name = "lblWährung"
        Me.lblWährung.Size = New System.Drawing.Size(13, 13)
        Me.lblWährung.TabIndex = 84
        Me.lblWährung.Text = "€"
        'txtGrundFB
        Me.txtGrundFB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrundFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrundFB.Location = New System.Drawing.Point(350, 137)
        Me.txtGrundFB.Name = "txtGrundFB"
        Me.txtGrundFB.ReadOnly = True
        Me.txtGrundFB.Size = New System.Drawing.Size(88, 14)
        Me.txtGrundFB.TabIndex = 83
        Me.txtGrundFB.TabStop = False
        Me.txtGrundFB.Text = "2323424"
        Me.txtGrundFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblInfo2003Text
        Me.lblInfo2003Text.AutoSize = True
        Me.lblInfo2003Text.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2003Text.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInfo2003Text.Location = New System.Drawing.Point(17, 137)
        Me.lblInfo2003Text.Name = "lblInfo2003Text"
        Me.lblInfo2003Text.Size = New System.Drawing.Size(88, 13)
        Me.lblInfo2003Text.TabIndex = 82
        Me.lblInfo2003Text.Text = "Grundfreibetrag:"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(444, 108)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 13)
        Me.Label14.TabIndex = 79
        Me.Label14.Text = "%"
        'lblProzent1
        Me.lblProzent1.AutoSize = True
        Me.lblProzent1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProzent1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProzent1.Location = New System.Drawing.Point(444, 81)
        Me.lblProzent1.Name = "lblProzent1"
        Me.lblProzent1.Size = New System.Drawing.Size(18, 13)
        Me.lblProzent1.TabIndex = 78
        Me.lblProzent1.Text = "%"
        'lblWährung3
        Me.lblWährung3.AutoSize = True
        Me.lblWährung3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWährung3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWährung3.Location = New System.Drawing.Point(444, 54)
        Me.lblWährung3.Name = "lblWährung3"
        Me.lblWährung3.Size = New System.Drawing.Size(14, 13)
        Me.lblWährung3.TabIndex = 77
        Me.lblWährung3.Text = "€"
        'txtGrenz
        Me.txtGrenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrenz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrenz.Location = New System.Drawing.Point(350, 108)
        Me.txtGrenz.Name = "txtGrenz"
        Me.txtGrenz.ReadOnly = True
        Me.txtGrenz.Size = New System.Drawing.Size(88, 14)
        Me.txtGrenz.TabIndex = 73
        Me.txtGrenz.TabStop = False
        Me.txtGrenz.Text = "2323424"
        Me.txtGrenz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDurchschnitt
        Me.txtDurchschnitt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDurchschnitt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurchschnitt.Location = New System.Drawing.Point(350, 82)
        Me.txtDurchschnitt.Name = "txtDurchschnitt"
        Me.txtDurchschnitt.ReadOnly = True
        Me.txtDurchschnitt.Size = New System.Drawing.Size(88, 14)
        Me.txtDurchschnitt.TabIndex = 72
        Me.txtDurchschnitt.TabStop = False
        Me.txtDurchschnitt.Text = "2323424"
        Me.txtDurchschnitt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtESt
        Me.txtESt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtESt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtESt.Location = New System.Drawing.Point(350, 54)
        Me.txtESt.Name = "txtESt"
        Me.txtESt.ReadOnly = True
        Me.txtESt.Size = New System.Drawing.Size(88, 14)
        Me.txtESt.TabIndex = 71
        Me.txtESt.TabStop = False
        Me.txtESt.Text = "2323424"
        Me.txtESt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(17, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Einkommensteuer:"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(17, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Grenzbelastung:"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(17, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Durchschnittsbelastung:"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.lblTarifAusgabe)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 400)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(772, 44)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tarifinfo"
        'lblTarifAusgabe
        Me.lblTarifAusgabe.AutoSize = True
        Me.lblTarifAusgabe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarifAusgabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTarifAusgabe.Location = New System.Drawing.Point(16, 21)
        Me.lblTarifAusgabe.Name = "lblTarifAusgabe"
        Me.lblTarifAusgabe.Size = New System.Drawing.Size(49, 13)
        Me.lblTarifAusgabe.TabIndex = 0
        Me.lblTarifAusgabe.Text = "3456346"
        'PictureBox1
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(684, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        'frmEinkommensteuervor96
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 476)
        Me.Controls.Add(Me.SplittingGroupBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbEinkommen)
        Me.Name = "frmEinkommensteuervor96"
        Me.Controls.SetChildIndex(Me.gbEinkommen, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.SplittingGroupBox, 0)
        Me.gbEinkommen.ResumeLayout(False)
        Me.gbEinkommen.PerformLayout()
        CType(Me.slJahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplittingGroupBox.ResumeLayout(False)
        Me.SplittingGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
