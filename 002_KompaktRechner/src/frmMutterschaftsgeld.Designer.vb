Imports IntelliText

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMutterschaftsgeld
    Inherits KompaktRechner.Standartformular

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
        Me.gbEinkommen = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbPrivat = New System.Windows.Forms.RadioButton
        Me.rbGesetzlich = New System.Windows.Forms.RadioButton
        Me.cbBemessungszeitraum = New System.Windows.Forms.ComboBox
        Me.lblAusgabezeitraum = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.spTage = New System.Windows.Forms.NumericUpDown
        Me.lblKrankenversicherung = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.itxtEntgelt = New IntelliText.IntelliText
        Me.lblEntgelt = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.itxtGewinneinkünfte = New IntelliText.IntelliText
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.itxtSummeEinkünfte = New IntelliText.IntelliText
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblBemessungszeitraum = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtLeistungenMonat = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtLeistungenTage = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtLeistungenWoche = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtLeistungenTag = New System.Windows.Forms.TextBox
        Me.lblGesamt = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtU2Monat = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtZuschussMonat = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtMutterschaftsgeldMonat = New System.Windows.Forms.TextBox
        Me.lblMonat = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtU2Tage = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtU2Woche = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtU2Tag = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtZuschussTage = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtZuschussWoche = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtZuschussTag = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtMutterschaftsgeldTage = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtMutterschaftsgeldWoche = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtMutterschaftsgeldTag = New System.Windows.Forms.TextBox
        Me.lblU2 = New System.Windows.Forms.Label
        Me.lblAGZuschuss = New System.Windows.Forms.Label
        Me.lblMutterschaftsgeld = New System.Windows.Forms.Label
        Me.lblVariabel = New System.Windows.Forms.Label
        Me.lblWoche = New System.Windows.Forms.Label
        Me.lbltag = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.IntelliText4 = New IntelliText.IntelliText
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.IntelliText5 = New IntelliText.IntelliText
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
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
        Me.gbEinkommen.Controls.Add(Me.cbBemessungszeitraum)
        Me.gbEinkommen.Controls.Add(Me.lblAusgabezeitraum)
        Me.gbEinkommen.Controls.Add(Me.Label28)
        Me.gbEinkommen.Controls.Add(Me.spTage)
        Me.gbEinkommen.Controls.Add(Me.lblKrankenversicherung)
        Me.gbEinkommen.Controls.Add(Me.Label5)
        Me.gbEinkommen.Controls.Add(Me.itxtEntgelt)
        Me.gbEinkommen.Controls.Add(Me.lblEntgelt)
        Me.gbEinkommen.Controls.Add(Me.Panel6)
        Me.gbEinkommen.Controls.Add(Me.lblBemessungszeitraum)
        Me.gbEinkommen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEinkommen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbEinkommen.Location = New System.Drawing.Point(12, 52)
        Me.gbEinkommen.Name = "gbEinkommen"
        Me.gbEinkommen.Size = New System.Drawing.Size(600, 196)
        Me.gbEinkommen.TabIndex = 5
        Me.gbEinkommen.TabStop = False
        Me.gbEinkommen.Text = "Angaben"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbPrivat)
        Me.Panel1.Controls.Add(Me.rbGesetzlich)
        Me.Panel1.Location = New System.Drawing.Point(181, 84)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(103, 65)
        Me.Panel1.TabIndex = 46
        '
        'rbPrivat
        '
        Me.rbPrivat.AutoSize = True
        Me.rbPrivat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPrivat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPrivat.Location = New System.Drawing.Point(16, 37)
        Me.rbPrivat.Name = "rbPrivat"
        Me.rbPrivat.Size = New System.Drawing.Size(53, 17)
        Me.rbPrivat.TabIndex = 4
        Me.rbPrivat.Text = "Privat"
        Me.rbPrivat.UseVisualStyleBackColor = True
        '
        'rbGesetzlich
        '
        Me.rbGesetzlich.AutoSize = True
        Me.rbGesetzlich.Checked = True
        Me.rbGesetzlich.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGesetzlich.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGesetzlich.Location = New System.Drawing.Point(16, 14)
        Me.rbGesetzlich.Name = "rbGesetzlich"
        Me.rbGesetzlich.Size = New System.Drawing.Size(73, 17)
        Me.rbGesetzlich.TabIndex = 3
        Me.rbGesetzlich.TabStop = True
        Me.rbGesetzlich.Text = "Gesetzlich"
        Me.rbGesetzlich.UseVisualStyleBackColor = True
        '
        'cbBemessungszeitraum
        '
        Me.cbBemessungszeitraum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBemessungszeitraum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBemessungszeitraum.FormattingEnabled = True
        Me.cbBemessungszeitraum.Items.AddRange(New Object() {"1 Monat", "3 Monate", "1 Woche", "13 Wochen", "1 Tag", "2 Tage", "3 Tage", "4 Tage", "5 Tage", "6 Tage"})
        Me.cbBemessungszeitraum.Location = New System.Drawing.Point(197, 27)
        Me.cbBemessungszeitraum.Name = "cbBemessungszeitraum"
        Me.cbBemessungszeitraum.Size = New System.Drawing.Size(102, 21)
        Me.cbBemessungszeitraum.TabIndex = 1
        '
        'lblAusgabezeitraum
        '
        Me.lblAusgabezeitraum.AutoSize = True
        Me.lblAusgabezeitraum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAusgabezeitraum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAusgabezeitraum.Location = New System.Drawing.Point(8, 163)
        Me.lblAusgabezeitraum.Name = "lblAusgabezeitraum"
        Me.lblAusgabezeitraum.Size = New System.Drawing.Size(183, 13)
        Me.lblAusgabezeitraum.TabIndex = 44
        Me.lblAusgabezeitraum.Text = "Variabler Ausgabezeitraum in Tagen:"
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
        Me.spTage.Location = New System.Drawing.Point(197, 161)
        Me.spTage.Maximum = New Decimal(New Integer() {160, 0, 0, 0})
        Me.spTage.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.spTage.Name = "spTage"
        Me.spTage.ReadOnly = True
        Me.spTage.Size = New System.Drawing.Size(45, 21)
        Me.spTage.TabIndex = 5
        Me.spTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.spTage.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblKrankenversicherung
        '
        Me.lblKrankenversicherung.AutoSize = True
        Me.lblKrankenversicherung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKrankenversicherung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKrankenversicherung.Location = New System.Drawing.Point(8, 100)
        Me.lblKrankenversicherung.Name = "lblKrankenversicherung"
        Me.lblKrankenversicherung.Size = New System.Drawing.Size(112, 13)
        Me.lblKrankenversicherung.TabIndex = 41
        Me.lblKrankenversicherung.Text = "Krankenversicherung:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(286, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "€"
        '
        'itxtEntgelt
        '
        Me.itxtEntgelt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtEntgelt.Location = New System.Drawing.Point(197, 57)
        Me.itxtEntgelt.MaxLength = 12
        Me.itxtEntgelt.Name = "itxtEntgelt"
        Me.itxtEntgelt.Size = New System.Drawing.Size(83, 21)
        Me.itxtEntgelt.TabIndex = 2
        Me.itxtEntgelt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEntgelt
        '
        Me.lblEntgelt.AutoSize = True
        Me.lblEntgelt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntgelt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntgelt.Location = New System.Drawing.Point(8, 60)
        Me.lblEntgelt.Name = "lblEntgelt"
        Me.lblEntgelt.Size = New System.Drawing.Size(161, 13)
        Me.lblEntgelt.TabIndex = 34
        Me.lblEntgelt.Text = "Entgelt im Bemessungszeitraum:"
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
        Me.lblBemessungszeitraum.Location = New System.Drawing.Point(8, 30)
        Me.lblBemessungszeitraum.Name = "lblBemessungszeitraum"
        Me.lblBemessungszeitraum.Size = New System.Drawing.Size(111, 13)
        Me.lblBemessungszeitraum.TabIndex = 3
        Me.lblBemessungszeitraum.Text = "Bemessungszeitraum:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtLeistungenMonat)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtLeistungenTage)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtLeistungenWoche)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtLeistungenTag)
        Me.GroupBox1.Controls.Add(Me.lblGesamt)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.txtU2Monat)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtZuschussMonat)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtMutterschaftsgeldMonat)
        Me.GroupBox1.Controls.Add(Me.lblMonat)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtU2Tage)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtU2Woche)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txtU2Tag)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtZuschussTage)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtZuschussWoche)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtZuschussTag)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtMutterschaftsgeldTage)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txtMutterschaftsgeldWoche)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtMutterschaftsgeldTag)
        Me.GroupBox1.Controls.Add(Me.lblU2)
        Me.GroupBox1.Controls.Add(Me.lblAGZuschuss)
        Me.GroupBox1.Controls.Add(Me.lblMutterschaftsgeld)
        Me.GroupBox1.Controls.Add(Me.lblVariabel)
        Me.GroupBox1.Controls.Add(Me.lblWoche)
        Me.GroupBox1.Controls.Add(Me.lbltag)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 254)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 212)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ergebnis"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(235, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 146
        Me.Label8.Text = "€"
        '
        'txtLeistungenMonat
        '
        Me.txtLeistungenMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLeistungenMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeistungenMonat.Location = New System.Drawing.Point(141, 135)
        Me.txtLeistungenMonat.Name = "txtLeistungenMonat"
        Me.txtLeistungenMonat.ReadOnly = True
        Me.txtLeistungenMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtLeistungenMonat.TabIndex = 145
        Me.txtLeistungenMonat.TabStop = False
        Me.txtLeistungenMonat.Text = "2323424"
        Me.txtLeistungenMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(574, 135)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 144
        Me.Label14.Text = "€"
        '
        'txtLeistungenTage
        '
        Me.txtLeistungenTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLeistungenTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeistungenTage.Location = New System.Drawing.Point(480, 135)
        Me.txtLeistungenTage.Name = "txtLeistungenTage"
        Me.txtLeistungenTage.ReadOnly = True
        Me.txtLeistungenTage.Size = New System.Drawing.Size(88, 14)
        Me.txtLeistungenTage.TabIndex = 143
        Me.txtLeistungenTage.TabStop = False
        Me.txtLeistungenTage.Text = "2323424"
        Me.txtLeistungenTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(348, 135)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 142
        Me.Label15.Text = "€"
        '
        'txtLeistungenWoche
        '
        Me.txtLeistungenWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLeistungenWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeistungenWoche.Location = New System.Drawing.Point(254, 135)
        Me.txtLeistungenWoche.Name = "txtLeistungenWoche"
        Me.txtLeistungenWoche.ReadOnly = True
        Me.txtLeistungenWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtLeistungenWoche.TabIndex = 141
        Me.txtLeistungenWoche.TabStop = False
        Me.txtLeistungenWoche.Text = "2323424"
        Me.txtLeistungenWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(461, 135)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 13)
        Me.Label29.TabIndex = 140
        Me.Label29.Text = "€"
        '
        'txtLeistungenTag
        '
        Me.txtLeistungenTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLeistungenTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeistungenTag.Location = New System.Drawing.Point(367, 135)
        Me.txtLeistungenTag.Name = "txtLeistungenTag"
        Me.txtLeistungenTag.ReadOnly = True
        Me.txtLeistungenTag.Size = New System.Drawing.Size(88, 14)
        Me.txtLeistungenTag.TabIndex = 139
        Me.txtLeistungenTag.TabStop = False
        Me.txtLeistungenTag.Text = "2323424"
        Me.txtLeistungenTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGesamt
        '
        Me.lblGesamt.AutoSize = True
        Me.lblGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGesamt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGesamt.Location = New System.Drawing.Point(8, 135)
        Me.lblGesamt.Name = "lblGesamt"
        Me.lblGesamt.Size = New System.Drawing.Size(114, 13)
        Me.lblGesamt.TabIndex = 138
        Me.lblGesamt.Text = "Leistungen insgesamt:"
        Me.lblGesamt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(235, 175)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 137
        Me.Label31.Text = "€"
        '
        'txtU2Monat
        '
        Me.txtU2Monat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtU2Monat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU2Monat.Location = New System.Drawing.Point(141, 175)
        Me.txtU2Monat.Name = "txtU2Monat"
        Me.txtU2Monat.ReadOnly = True
        Me.txtU2Monat.Size = New System.Drawing.Size(88, 14)
        Me.txtU2Monat.TabIndex = 136
        Me.txtU2Monat.TabStop = False
        Me.txtU2Monat.Text = "2323424"
        Me.txtU2Monat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(235, 95)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 135
        Me.Label32.Text = "€"
        '
        'txtZuschussMonat
        '
        Me.txtZuschussMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZuschussMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZuschussMonat.Location = New System.Drawing.Point(141, 95)
        Me.txtZuschussMonat.Name = "txtZuschussMonat"
        Me.txtZuschussMonat.ReadOnly = True
        Me.txtZuschussMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtZuschussMonat.TabIndex = 134
        Me.txtZuschussMonat.TabStop = False
        Me.txtZuschussMonat.Text = "2323424"
        Me.txtZuschussMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(235, 55)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 133
        Me.Label33.Text = "€"
        '
        'txtMutterschaftsgeldMonat
        '
        Me.txtMutterschaftsgeldMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMutterschaftsgeldMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMutterschaftsgeldMonat.Location = New System.Drawing.Point(141, 55)
        Me.txtMutterschaftsgeldMonat.Name = "txtMutterschaftsgeldMonat"
        Me.txtMutterschaftsgeldMonat.ReadOnly = True
        Me.txtMutterschaftsgeldMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtMutterschaftsgeldMonat.TabIndex = 132
        Me.txtMutterschaftsgeldMonat.TabStop = False
        Me.txtMutterschaftsgeldMonat.Text = "2323424"
        Me.txtMutterschaftsgeldMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMonat
        '
        Me.lblMonat.AutoSize = True
        Me.lblMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonat.Location = New System.Drawing.Point(211, 26)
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
        Me.Label25.Location = New System.Drawing.Point(574, 175)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = "€"
        '
        'txtU2Tage
        '
        Me.txtU2Tage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtU2Tage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU2Tage.Location = New System.Drawing.Point(480, 175)
        Me.txtU2Tage.Name = "txtU2Tage"
        Me.txtU2Tage.ReadOnly = True
        Me.txtU2Tage.Size = New System.Drawing.Size(88, 14)
        Me.txtU2Tage.TabIndex = 127
        Me.txtU2Tage.TabStop = False
        Me.txtU2Tage.Text = "2323424"
        Me.txtU2Tage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(348, 175)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 126
        Me.Label26.Text = "€"
        '
        'txtU2Woche
        '
        Me.txtU2Woche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtU2Woche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU2Woche.Location = New System.Drawing.Point(254, 175)
        Me.txtU2Woche.Name = "txtU2Woche"
        Me.txtU2Woche.ReadOnly = True
        Me.txtU2Woche.Size = New System.Drawing.Size(88, 14)
        Me.txtU2Woche.TabIndex = 125
        Me.txtU2Woche.TabStop = False
        Me.txtU2Woche.Text = "2323424"
        Me.txtU2Woche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(461, 175)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 13)
        Me.Label27.TabIndex = 124
        Me.Label27.Text = "€"
        '
        'txtU2Tag
        '
        Me.txtU2Tag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtU2Tag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU2Tag.Location = New System.Drawing.Point(367, 175)
        Me.txtU2Tag.Name = "txtU2Tag"
        Me.txtU2Tag.ReadOnly = True
        Me.txtU2Tag.Size = New System.Drawing.Size(88, 14)
        Me.txtU2Tag.TabIndex = 123
        Me.txtU2Tag.TabStop = False
        Me.txtU2Tag.Text = "2323424"
        Me.txtU2Tag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(574, 95)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 122
        Me.Label22.Text = "€"
        '
        'txtZuschussTage
        '
        Me.txtZuschussTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZuschussTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZuschussTage.Location = New System.Drawing.Point(480, 95)
        Me.txtZuschussTage.Name = "txtZuschussTage"
        Me.txtZuschussTage.ReadOnly = True
        Me.txtZuschussTage.Size = New System.Drawing.Size(88, 14)
        Me.txtZuschussTage.TabIndex = 121
        Me.txtZuschussTage.TabStop = False
        Me.txtZuschussTage.Text = "2323424"
        Me.txtZuschussTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(348, 95)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 120
        Me.Label23.Text = "€"
        '
        'txtZuschussWoche
        '
        Me.txtZuschussWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZuschussWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZuschussWoche.Location = New System.Drawing.Point(254, 95)
        Me.txtZuschussWoche.Name = "txtZuschussWoche"
        Me.txtZuschussWoche.ReadOnly = True
        Me.txtZuschussWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtZuschussWoche.TabIndex = 119
        Me.txtZuschussWoche.TabStop = False
        Me.txtZuschussWoche.Text = "2323424"
        Me.txtZuschussWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(461, 95)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 118
        Me.Label24.Text = "€"
        '
        'txtZuschussTag
        '
        Me.txtZuschussTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZuschussTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZuschussTag.Location = New System.Drawing.Point(367, 95)
        Me.txtZuschussTag.Name = "txtZuschussTag"
        Me.txtZuschussTag.ReadOnly = True
        Me.txtZuschussTag.Size = New System.Drawing.Size(88, 14)
        Me.txtZuschussTag.TabIndex = 117
        Me.txtZuschussTag.TabStop = False
        Me.txtZuschussTag.Text = "2323424"
        Me.txtZuschussTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(574, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 116
        Me.Label19.Text = "€"
        '
        'txtMutterschaftsgeldTage
        '
        Me.txtMutterschaftsgeldTage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMutterschaftsgeldTage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMutterschaftsgeldTage.Location = New System.Drawing.Point(480, 55)
        Me.txtMutterschaftsgeldTage.Name = "txtMutterschaftsgeldTage"
        Me.txtMutterschaftsgeldTage.ReadOnly = True
        Me.txtMutterschaftsgeldTage.Size = New System.Drawing.Size(88, 14)
        Me.txtMutterschaftsgeldTage.TabIndex = 115
        Me.txtMutterschaftsgeldTage.TabStop = False
        Me.txtMutterschaftsgeldTage.Text = "2323424"
        Me.txtMutterschaftsgeldTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(348, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 114
        Me.Label20.Text = "€"
        '
        'txtMutterschaftsgeldWoche
        '
        Me.txtMutterschaftsgeldWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMutterschaftsgeldWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMutterschaftsgeldWoche.Location = New System.Drawing.Point(254, 55)
        Me.txtMutterschaftsgeldWoche.Name = "txtMutterschaftsgeldWoche"
        Me.txtMutterschaftsgeldWoche.ReadOnly = True
        Me.txtMutterschaftsgeldWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtMutterschaftsgeldWoche.TabIndex = 113
        Me.txtMutterschaftsgeldWoche.TabStop = False
        Me.txtMutterschaftsgeldWoche.Text = "2323424"
        Me.txtMutterschaftsgeldWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(461, 55)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 112
        Me.Label21.Text = "€"
        '
        'txtMutterschaftsgeldTag
        '
        Me.txtMutterschaftsgeldTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMutterschaftsgeldTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMutterschaftsgeldTag.Location = New System.Drawing.Point(367, 55)
        Me.txtMutterschaftsgeldTag.Name = "txtMutterschaftsgeldTag"
        Me.txtMutterschaftsgeldTag.ReadOnly = True
        Me.txtMutterschaftsgeldTag.Size = New System.Drawing.Size(88, 14)
        Me.txtMutterschaftsgeldTag.TabIndex = 111
        Me.txtMutterschaftsgeldTag.TabStop = False
        Me.txtMutterschaftsgeldTag.Text = "2323424"
        Me.txtMutterschaftsgeldTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblU2
        '
        Me.lblU2.AutoSize = True
        Me.lblU2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblU2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblU2.Location = New System.Drawing.Point(8, 175)
        Me.lblU2.Name = "lblU2"
        Me.lblU2.Size = New System.Drawing.Size(128, 13)
        Me.lblU2.TabIndex = 110
        Me.lblU2.Text = "U2-Erstattungsanspruch:"
        Me.lblU2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAGZuschuss
        '
        Me.lblAGZuschuss.AutoSize = True
        Me.lblAGZuschuss.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAGZuschuss.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAGZuschuss.Location = New System.Drawing.Point(8, 95)
        Me.lblAGZuschuss.Name = "lblAGZuschuss"
        Me.lblAGZuschuss.Size = New System.Drawing.Size(111, 13)
        Me.lblAGZuschuss.TabIndex = 109
        Me.lblAGZuschuss.Text = "Arbeitgeberzuschuss:"
        Me.lblAGZuschuss.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMutterschaftsgeld
        '
        Me.lblMutterschaftsgeld.AutoSize = True
        Me.lblMutterschaftsgeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMutterschaftsgeld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMutterschaftsgeld.Location = New System.Drawing.Point(8, 55)
        Me.lblMutterschaftsgeld.Name = "lblMutterschaftsgeld"
        Me.lblMutterschaftsgeld.Size = New System.Drawing.Size(98, 13)
        Me.lblMutterschaftsgeld.TabIndex = 108
        Me.lblMutterschaftsgeld.Text = "Mutterschaftsgeld:"
        Me.lblMutterschaftsgeld.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVariabel
        '
        Me.lblVariabel.AutoSize = True
        Me.lblVariabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVariabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVariabel.Location = New System.Drawing.Point(535, 26)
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
        Me.lblWoche.Location = New System.Drawing.Point(321, 26)
        Me.lblWoche.Name = "lblWoche"
        Me.lblWoche.Size = New System.Drawing.Size(40, 13)
        Me.lblWoche.TabIndex = 35
        Me.lblWoche.Text = "Woche"
        Me.lblWoche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltag
        '
        Me.lbltag.AutoSize = True
        Me.lbltag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbltag.Location = New System.Drawing.Point(449, 26)
        Me.lbltag.Name = "lbltag"
        Me.lbltag.Size = New System.Drawing.Size(25, 13)
        Me.lbltag.TabIndex = 34
        Me.lbltag.Text = "Tag"
        Me.lbltag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'frmMutterschaftsgeld
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 501)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbEinkommen)
        Me.Name = "frmMutterschaftsgeld"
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
    Friend WithEvents gbEinkommen As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents itxtGewinneinkünfte As IntelliText.IntelliText
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents itxtSummeEinkünfte As IntelliText.IntelliText
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lblBemessungszeitraum As System.Windows.Forms.Label
    Friend WithEvents lblEntgelt As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents itxtEntgelt As IntelliText.IntelliText
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblVariabel As System.Windows.Forms.Label
    Friend WithEvents lblWoche As System.Windows.Forms.Label
    Friend WithEvents lbltag As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents IntelliText4 As IntelliText.IntelliText
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents IntelliText5 As IntelliText.IntelliText
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtU2Tage As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtU2Woche As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtU2Tag As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtZuschussTage As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtZuschussWoche As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtZuschussTag As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtMutterschaftsgeldTage As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtMutterschaftsgeldWoche As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtMutterschaftsgeldTag As System.Windows.Forms.TextBox
    Friend WithEvents lblU2 As System.Windows.Forms.Label
    Friend WithEvents lblAGZuschuss As System.Windows.Forms.Label
    Friend WithEvents lblMutterschaftsgeld As System.Windows.Forms.Label
    Friend WithEvents lblKrankenversicherung As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblAusgabezeitraum As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtU2Monat As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtZuschussMonat As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtMutterschaftsgeldMonat As System.Windows.Forms.TextBox
    Friend WithEvents lblMonat As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtLeistungenMonat As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtLeistungenTage As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtLeistungenWoche As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtLeistungenTag As System.Windows.Forms.TextBox
    Friend WithEvents lblGesamt As System.Windows.Forms.Label
    Friend WithEvents cbBemessungszeitraum As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbPrivat As System.Windows.Forms.RadioButton
    Friend WithEvents rbGesetzlich As System.Windows.Forms.RadioButton
    Friend WithEvents spTage As System.Windows.Forms.NumericUpDown
End Class
