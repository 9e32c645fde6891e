<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFamilienleistungsausgleich
    Inherits KompaktRechner.Standartformular

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFamilienleistungsausgleich))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtKinderFBMonatH = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtKinderFBMonatG = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtKinderFBVZGesamt = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtKinderFBVZH = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtKinderFBVZG = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.sbKinderFBMonateH = New System.Windows.Forms.NumericUpDown()
        Me.sbKinderFBMonateG = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtBetreuFBMonatH = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtBetreuFBMonatG = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtBetreuFBVZGesamt = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtBetreuFBVZH = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtBetreuFBVZG = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.sbBetreuFBMonateH = New System.Windows.Forms.NumericUpDown()
        Me.sbBetreuFBMonateG = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.sbJahr = New System.Windows.Forms.NumericUpDown()
        Me.lblJahr = New System.Windows.Forms.Label()
        Me.lblEigenverdienstgrenzeWährung = New System.Windows.Forms.Label()
        Me.txtEigenverdienstgrenze = New System.Windows.Forms.TextBox()
        Me.lblEigenverdienstgrenze = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtKiGeldVZGesamt = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtKiGeldMonat4 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtKiGeldVZ4 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtKiGeldMonat3 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtKiGeldMonat2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtKiGeldMonat1 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtKiGeldVZ3 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtKiGeldVZ2 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtKiGeldVZ1 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.sbKiGeldMonate4 = New System.Windows.Forms.NumericUpDown()
        Me.sbKiGeldMonate3 = New System.Windows.Forms.NumericUpDown()
        Me.sbKiGeldMonate2 = New System.Windows.Forms.NumericUpDown()
        Me.sbKiGeldMonate1 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSummeKinderFBBetreuFB = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.sbKinderFBMonateH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbKinderFBMonateG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.sbBetreuFBMonateH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbBetreuFBMonateG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sbKiGeldMonate4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbKiGeldMonate3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbKiGeldMonate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbKiGeldMonate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.txtKinderFBMonatH)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.txtKinderFBMonatG)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.txtKinderFBVZGesamt)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.txtKinderFBVZH)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txtKinderFBVZG)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.sbKinderFBMonateH)
        Me.GroupBox2.Controls.Add(Me.sbKinderFBMonateG)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(11, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(473, 139)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Kinderfreibetrag"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(250, 80)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 17)
        Me.Label37.TabIndex = 120
        Me.Label37.Text = "€"
        '
        'txtKinderFBMonatH
        '
        Me.txtKinderFBMonatH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKinderFBMonatH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKinderFBMonatH.Location = New System.Drawing.Point(204, 80)
        Me.txtKinderFBMonatH.Name = "txtKinderFBMonatH"
        Me.txtKinderFBMonatH.ReadOnly = True
        Me.txtKinderFBMonatH.Size = New System.Drawing.Size(40, 17)
        Me.txtKinderFBMonatH.TabIndex = 119
        Me.txtKinderFBMonatH.TabStop = False
        Me.txtKinderFBMonatH.Text = "2323"
        Me.txtKinderFBMonatH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(250, 49)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(16, 17)
        Me.Label40.TabIndex = 118
        Me.Label40.Text = "€"
        '
        'txtKinderFBMonatG
        '
        Me.txtKinderFBMonatG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKinderFBMonatG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKinderFBMonatG.Location = New System.Drawing.Point(204, 49)
        Me.txtKinderFBMonatG.Name = "txtKinderFBMonatG"
        Me.txtKinderFBMonatG.ReadOnly = True
        Me.txtKinderFBMonatG.Size = New System.Drawing.Size(40, 17)
        Me.txtKinderFBMonatG.TabIndex = 117
        Me.txtKinderFBMonatG.TabStop = False
        Me.txtKinderFBMonatG.Text = "2323"
        Me.txtKinderFBMonatG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(349, 111)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(16, 17)
        Me.Label32.TabIndex = 116
        Me.Label32.Text = "€"
        '
        'txtKinderFBVZGesamt
        '
        Me.txtKinderFBVZGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKinderFBVZGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKinderFBVZGesamt.Location = New System.Drawing.Point(303, 111)
        Me.txtKinderFBVZGesamt.Name = "txtKinderFBVZGesamt"
        Me.txtKinderFBVZGesamt.ReadOnly = True
        Me.txtKinderFBVZGesamt.Size = New System.Drawing.Size(40, 17)
        Me.txtKinderFBVZGesamt.TabIndex = 115
        Me.txtKinderFBVZGesamt.TabStop = False
        Me.txtKinderFBVZGesamt.Text = "2323"
        Me.txtKinderFBVZGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(201, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(92, 17)
        Me.Label34.TabIndex = 114
        Me.Label34.Text = "Monatsbetrag"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(349, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(16, 17)
        Me.Label35.TabIndex = 113
        Me.Label35.Text = "€"
        '
        'txtKinderFBVZH
        '
        Me.txtKinderFBVZH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKinderFBVZH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKinderFBVZH.Location = New System.Drawing.Point(303, 80)
        Me.txtKinderFBVZH.Name = "txtKinderFBVZH"
        Me.txtKinderFBVZH.ReadOnly = True
        Me.txtKinderFBVZH.Size = New System.Drawing.Size(40, 17)
        Me.txtKinderFBVZH.TabIndex = 112
        Me.txtKinderFBVZH.TabStop = False
        Me.txtKinderFBVZH.Text = "2323"
        Me.txtKinderFBVZH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(349, 49)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(16, 17)
        Me.Label36.TabIndex = 111
        Me.Label36.Text = "€"
        '
        'txtKinderFBVZG
        '
        Me.txtKinderFBVZG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKinderFBVZG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKinderFBVZG.Location = New System.Drawing.Point(303, 49)
        Me.txtKinderFBVZG.Name = "txtKinderFBVZG"
        Me.txtKinderFBVZG.ReadOnly = True
        Me.txtKinderFBVZG.Size = New System.Drawing.Size(40, 17)
        Me.txtKinderFBVZG.TabIndex = 110
        Me.txtKinderFBVZG.TabStop = False
        Me.txtKinderFBVZG.Text = "2323"
        Me.txtKinderFBVZG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(300, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(204, 17)
        Me.Label39.TabIndex = 109
        Me.Label39.Text = "Betrag im Veranlagungszeitraum"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(21, 110)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 17)
        Me.Label25.TabIndex = 108
        Me.Label25.Text = "Gesamt:"
        '
        'sbKinderFBMonateH
        '
        Me.sbKinderFBMonateH.BackColor = System.Drawing.SystemColors.Window
        Me.sbKinderFBMonateH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKinderFBMonateH.Location = New System.Drawing.Point(115, 77)
        Me.sbKinderFBMonateH.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.sbKinderFBMonateH.Name = "sbKinderFBMonateH"
        Me.sbKinderFBMonateH.Size = New System.Drawing.Size(50, 24)
        Me.sbKinderFBMonateH.TabIndex = 2
        Me.sbKinderFBMonateH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sbKinderFBMonateG
        '
        Me.sbKinderFBMonateG.BackColor = System.Drawing.SystemColors.Window
        Me.sbKinderFBMonateG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKinderFBMonateG.Location = New System.Drawing.Point(115, 46)
        Me.sbKinderFBMonateG.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.sbKinderFBMonateG.Name = "sbKinderFBMonateG"
        Me.sbKinderFBMonateG.Size = New System.Drawing.Size(50, 24)
        Me.sbKinderFBMonateG.TabIndex = 1
        Me.sbKinderFBMonateG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(100, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 17)
        Me.Label8.TabIndex = 105
        Me.Label8.Text = "Zahl der Monate"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(21, 79)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 17)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "Halber Betrag:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(21, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(99, 17)
        Me.Label11.TabIndex = 103
        Me.Label11.Text = "Ganzer Betrag:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.txtBetreuFBMonatH)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.txtBetreuFBMonatG)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.txtBetreuFBVZGesamt)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.txtBetreuFBVZH)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.txtBetreuFBVZG)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.sbBetreuFBMonateH)
        Me.GroupBox3.Controls.Add(Me.sbBetreuFBMonateG)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(11, 235)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(473, 137)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Freibetrag für Betreuung und Erziehung oder Ausbildung"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(250, 86)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 17)
        Me.Label42.TabIndex = 123
        Me.Label42.Text = "€"
        '
        'txtBetreuFBMonatH
        '
        Me.txtBetreuFBMonatH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBetreuFBMonatH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBetreuFBMonatH.Location = New System.Drawing.Point(204, 86)
        Me.txtBetreuFBMonatH.Name = "txtBetreuFBMonatH"
        Me.txtBetreuFBMonatH.ReadOnly = True
        Me.txtBetreuFBMonatH.Size = New System.Drawing.Size(40, 17)
        Me.txtBetreuFBMonatH.TabIndex = 122
        Me.txtBetreuFBMonatH.TabStop = False
        Me.txtBetreuFBMonatH.Text = "2323"
        Me.txtBetreuFBMonatH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(250, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(16, 17)
        Me.Label43.TabIndex = 121
        Me.Label43.Text = "€"
        '
        'txtBetreuFBMonatG
        '
        Me.txtBetreuFBMonatG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBetreuFBMonatG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBetreuFBMonatG.Location = New System.Drawing.Point(204, 53)
        Me.txtBetreuFBMonatG.Name = "txtBetreuFBMonatG"
        Me.txtBetreuFBMonatG.ReadOnly = True
        Me.txtBetreuFBMonatG.Size = New System.Drawing.Size(40, 17)
        Me.txtBetreuFBMonatG.TabIndex = 120
        Me.txtBetreuFBMonatG.TabStop = False
        Me.txtBetreuFBMonatG.Text = "2323"
        Me.txtBetreuFBMonatG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(349, 117)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(16, 17)
        Me.Label44.TabIndex = 119
        Me.Label44.Text = "€"
        '
        'txtBetreuFBVZGesamt
        '
        Me.txtBetreuFBVZGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBetreuFBVZGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBetreuFBVZGesamt.Location = New System.Drawing.Point(303, 117)
        Me.txtBetreuFBVZGesamt.Name = "txtBetreuFBVZGesamt"
        Me.txtBetreuFBVZGesamt.ReadOnly = True
        Me.txtBetreuFBVZGesamt.Size = New System.Drawing.Size(40, 17)
        Me.txtBetreuFBVZGesamt.TabIndex = 118
        Me.txtBetreuFBVZGesamt.TabStop = False
        Me.txtBetreuFBVZGesamt.Text = "2323"
        Me.txtBetreuFBVZGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(201, 26)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(92, 17)
        Me.Label45.TabIndex = 117
        Me.Label45.Text = "Monatsbetrag"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(349, 84)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 17)
        Me.Label46.TabIndex = 116
        Me.Label46.Text = "€"
        '
        'txtBetreuFBVZH
        '
        Me.txtBetreuFBVZH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBetreuFBVZH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBetreuFBVZH.Location = New System.Drawing.Point(303, 84)
        Me.txtBetreuFBVZH.Name = "txtBetreuFBVZH"
        Me.txtBetreuFBVZH.ReadOnly = True
        Me.txtBetreuFBVZH.Size = New System.Drawing.Size(40, 17)
        Me.txtBetreuFBVZH.TabIndex = 115
        Me.txtBetreuFBVZH.TabStop = False
        Me.txtBetreuFBVZH.Text = "2323"
        Me.txtBetreuFBVZH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(349, 53)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(16, 17)
        Me.Label47.TabIndex = 114
        Me.Label47.Text = "€"
        '
        'txtBetreuFBVZG
        '
        Me.txtBetreuFBVZG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBetreuFBVZG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBetreuFBVZG.Location = New System.Drawing.Point(303, 53)
        Me.txtBetreuFBVZG.Name = "txtBetreuFBVZG"
        Me.txtBetreuFBVZG.ReadOnly = True
        Me.txtBetreuFBVZG.Size = New System.Drawing.Size(40, 17)
        Me.txtBetreuFBVZG.TabIndex = 113
        Me.txtBetreuFBVZG.TabStop = False
        Me.txtBetreuFBVZG.Text = "2323"
        Me.txtBetreuFBVZG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(300, 26)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(204, 17)
        Me.Label49.TabIndex = 112
        Me.Label49.Text = "Betrag im Veranlagungszeitraum"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(21, 115)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 17)
        Me.Label27.TabIndex = 111
        Me.Label27.Text = "Gesamt:"
        '
        'sbBetreuFBMonateH
        '
        Me.sbBetreuFBMonateH.BackColor = System.Drawing.SystemColors.Window
        Me.sbBetreuFBMonateH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbBetreuFBMonateH.Location = New System.Drawing.Point(118, 82)
        Me.sbBetreuFBMonateH.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.sbBetreuFBMonateH.Name = "sbBetreuFBMonateH"
        Me.sbBetreuFBMonateH.Size = New System.Drawing.Size(50, 24)
        Me.sbBetreuFBMonateH.TabIndex = 4
        Me.sbBetreuFBMonateH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sbBetreuFBMonateG
        '
        Me.sbBetreuFBMonateG.BackColor = System.Drawing.SystemColors.Window
        Me.sbBetreuFBMonateG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbBetreuFBMonateG.Location = New System.Drawing.Point(118, 51)
        Me.sbBetreuFBMonateG.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.sbBetreuFBMonateG.Name = "sbBetreuFBMonateG"
        Me.sbBetreuFBMonateG.Size = New System.Drawing.Size(50, 24)
        Me.sbBetreuFBMonateG.TabIndex = 3
        Me.sbBetreuFBMonateG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(100, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 17)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "Zahl der Monate"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(21, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 17)
        Me.Label9.TabIndex = 107
        Me.Label9.Text = "Halber Betrag:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(21, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 17)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "Ganzer Betrag:"
        '
        'sbJahr
        '
        Me.sbJahr.BackColor = System.Drawing.SystemColors.Window
        Me.sbJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbJahr.Location = New System.Drawing.Point(145, 63)
        Me.sbJahr.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.sbJahr.Minimum = New Decimal(New Integer() {2008, 0, 0, 0})
        Me.sbJahr.Name = "sbJahr"
        Me.sbJahr.ReadOnly = True
        Me.sbJahr.Size = New System.Drawing.Size(54, 24)
        Me.sbJahr.TabIndex = 0
        Me.sbJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbJahr.Value = New Decimal(New Integer() {2008, 0, 0, 0})
        '
        'lblJahr
        '
        Me.lblJahr.AutoSize = True
        Me.lblJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJahr.Location = New System.Drawing.Point(22, 65)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(147, 17)
        Me.lblJahr.TabIndex = 9
        Me.lblJahr.Text = "Veranlagungszeitraum:"
        '
        'lblEigenverdienstgrenzeWährung
        '
        Me.lblEigenverdienstgrenzeWährung.AutoSize = True
        Me.lblEigenverdienstgrenzeWährung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenverdienstgrenzeWährung.Location = New System.Drawing.Point(460, 70)
        Me.lblEigenverdienstgrenzeWährung.Name = "lblEigenverdienstgrenzeWährung"
        Me.lblEigenverdienstgrenzeWährung.Size = New System.Drawing.Size(16, 17)
        Me.lblEigenverdienstgrenzeWährung.TabIndex = 102
        Me.lblEigenverdienstgrenzeWährung.Text = "€"
        '
        'txtEigenverdienstgrenze
        '
        Me.txtEigenverdienstgrenze.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEigenverdienstgrenze.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEigenverdienstgrenze.Location = New System.Drawing.Point(394, 70)
        Me.txtEigenverdienstgrenze.Name = "txtEigenverdienstgrenze"
        Me.txtEigenverdienstgrenze.ReadOnly = True
        Me.txtEigenverdienstgrenze.Size = New System.Drawing.Size(60, 17)
        Me.txtEigenverdienstgrenze.TabIndex = 101
        Me.txtEigenverdienstgrenze.TabStop = False
        Me.txtEigenverdienstgrenze.Text = "2323424"
        Me.txtEigenverdienstgrenze.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEigenverdienstgrenze
        '
        Me.lblEigenverdienstgrenze.AutoSize = True
        Me.lblEigenverdienstgrenze.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenverdienstgrenze.Location = New System.Drawing.Point(235, 58)
        Me.lblEigenverdienstgrenze.Name = "lblEigenverdienstgrenze"
        Me.lblEigenverdienstgrenze.Size = New System.Drawing.Size(194, 34)
        Me.lblEigenverdienstgrenze.TabIndex = 100
        Me.lblEigenverdienstgrenze.Text = "Eigenverdienstgrenze für die " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Berücksichtigung eines Ki" & _
            "ndes:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldVZGesamt)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldMonat4)
        Me.GroupBox4.Controls.Add(Me.Label57)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldVZ4)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldMonat3)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldMonat2)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldMonat1)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldVZ3)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldVZ2)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.txtKiGeldVZ1)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.sbKiGeldMonate4)
        Me.GroupBox4.Controls.Add(Me.sbKiGeldMonate3)
        Me.GroupBox4.Controls.Add(Me.sbKiGeldMonate2)
        Me.GroupBox4.Controls.Add(Me.sbKiGeldMonate1)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(10, 419)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(473, 213)
        Me.GroupBox4.TabIndex = 103
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Kindergeld"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(350, 191)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(16, 17)
        Me.Label59.TabIndex = 139
        Me.Label59.Text = "€"
        '
        'txtKiGeldVZGesamt
        '
        Me.txtKiGeldVZGesamt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldVZGesamt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldVZGesamt.Location = New System.Drawing.Point(304, 191)
        Me.txtKiGeldVZGesamt.Name = "txtKiGeldVZGesamt"
        Me.txtKiGeldVZGesamt.ReadOnly = True
        Me.txtKiGeldVZGesamt.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldVZGesamt.TabIndex = 138
        Me.txtKiGeldVZGesamt.TabStop = False
        Me.txtKiGeldVZGesamt.Text = "2323"
        Me.txtKiGeldVZGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(251, 157)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 17)
        Me.Label56.TabIndex = 137
        Me.Label56.Text = "€"
        '
        'txtKiGeldMonat4
        '
        Me.txtKiGeldMonat4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldMonat4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldMonat4.Location = New System.Drawing.Point(205, 157)
        Me.txtKiGeldMonat4.Name = "txtKiGeldMonat4"
        Me.txtKiGeldMonat4.ReadOnly = True
        Me.txtKiGeldMonat4.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldMonat4.TabIndex = 136
        Me.txtKiGeldMonat4.TabStop = False
        Me.txtKiGeldMonat4.Text = "2323"
        Me.txtKiGeldMonat4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(350, 157)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 17)
        Me.Label57.TabIndex = 135
        Me.Label57.Text = "€"
        '
        'txtKiGeldVZ4
        '
        Me.txtKiGeldVZ4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldVZ4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldVZ4.Location = New System.Drawing.Point(304, 157)
        Me.txtKiGeldVZ4.Name = "txtKiGeldVZ4"
        Me.txtKiGeldVZ4.ReadOnly = True
        Me.txtKiGeldVZ4.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldVZ4.TabIndex = 134
        Me.txtKiGeldVZ4.TabStop = False
        Me.txtKiGeldVZ4.Text = "2323"
        Me.txtKiGeldVZ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(251, 113)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 17)
        Me.Label38.TabIndex = 133
        Me.Label38.Text = "€"
        '
        'txtKiGeldMonat3
        '
        Me.txtKiGeldMonat3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldMonat3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldMonat3.Location = New System.Drawing.Point(205, 113)
        Me.txtKiGeldMonat3.Name = "txtKiGeldMonat3"
        Me.txtKiGeldMonat3.ReadOnly = True
        Me.txtKiGeldMonat3.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldMonat3.TabIndex = 132
        Me.txtKiGeldMonat3.TabStop = False
        Me.txtKiGeldMonat3.Text = "2323"
        Me.txtKiGeldMonat3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(251, 82)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 17)
        Me.Label48.TabIndex = 131
        Me.Label48.Text = "€"
        '
        'txtKiGeldMonat2
        '
        Me.txtKiGeldMonat2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldMonat2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldMonat2.Location = New System.Drawing.Point(205, 82)
        Me.txtKiGeldMonat2.Name = "txtKiGeldMonat2"
        Me.txtKiGeldMonat2.ReadOnly = True
        Me.txtKiGeldMonat2.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldMonat2.TabIndex = 130
        Me.txtKiGeldMonat2.TabStop = False
        Me.txtKiGeldMonat2.Text = "2323"
        Me.txtKiGeldMonat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(251, 51)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(16, 17)
        Me.Label50.TabIndex = 129
        Me.Label50.Text = "€"
        '
        'txtKiGeldMonat1
        '
        Me.txtKiGeldMonat1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldMonat1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldMonat1.Location = New System.Drawing.Point(205, 51)
        Me.txtKiGeldMonat1.Name = "txtKiGeldMonat1"
        Me.txtKiGeldMonat1.ReadOnly = True
        Me.txtKiGeldMonat1.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldMonat1.TabIndex = 128
        Me.txtKiGeldMonat1.TabStop = False
        Me.txtKiGeldMonat1.Text = "2323"
        Me.txtKiGeldMonat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(350, 113)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(16, 17)
        Me.Label51.TabIndex = 127
        Me.Label51.Text = "€"
        '
        'txtKiGeldVZ3
        '
        Me.txtKiGeldVZ3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldVZ3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldVZ3.Location = New System.Drawing.Point(304, 113)
        Me.txtKiGeldVZ3.Name = "txtKiGeldVZ3"
        Me.txtKiGeldVZ3.ReadOnly = True
        Me.txtKiGeldVZ3.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldVZ3.TabIndex = 126
        Me.txtKiGeldVZ3.TabStop = False
        Me.txtKiGeldVZ3.Text = "2323"
        Me.txtKiGeldVZ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(196, 26)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(92, 17)
        Me.Label52.TabIndex = 125
        Me.Label52.Text = "Monatsbetrag"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(350, 82)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 17)
        Me.Label53.TabIndex = 124
        Me.Label53.Text = "€"
        '
        'txtKiGeldVZ2
        '
        Me.txtKiGeldVZ2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldVZ2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldVZ2.Location = New System.Drawing.Point(304, 82)
        Me.txtKiGeldVZ2.Name = "txtKiGeldVZ2"
        Me.txtKiGeldVZ2.ReadOnly = True
        Me.txtKiGeldVZ2.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldVZ2.TabIndex = 123
        Me.txtKiGeldVZ2.TabStop = False
        Me.txtKiGeldVZ2.Text = "2323"
        Me.txtKiGeldVZ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(350, 51)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(16, 17)
        Me.Label54.TabIndex = 122
        Me.Label54.Text = "€"
        '
        'txtKiGeldVZ1
        '
        Me.txtKiGeldVZ1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKiGeldVZ1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKiGeldVZ1.Location = New System.Drawing.Point(304, 51)
        Me.txtKiGeldVZ1.Name = "txtKiGeldVZ1"
        Me.txtKiGeldVZ1.ReadOnly = True
        Me.txtKiGeldVZ1.Size = New System.Drawing.Size(40, 17)
        Me.txtKiGeldVZ1.TabIndex = 121
        Me.txtKiGeldVZ1.TabStop = False
        Me.txtKiGeldVZ1.Text = "2323"
        Me.txtKiGeldVZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(295, 26)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(87, 17)
        Me.Label55.TabIndex = 120
        Me.Label55.Text = "Jahresbetrag"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(22, 191)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 17)
        Me.Label31.TabIndex = 119
        Me.Label31.Text = "Gesamt:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(21, 145)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(106, 34)
        Me.Label28.TabIndex = 118
        Me.Label28.Text = "Viertes Kind und" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "weitere Kinder:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(22, 113)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 17)
        Me.Label22.TabIndex = 117
        Me.Label22.Text = "Drittes Kind:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(22, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 17)
        Me.Label18.TabIndex = 116
        Me.Label18.Text = "Zweites Kind:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(22, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 17)
        Me.Label20.TabIndex = 115
        Me.Label20.Text = "Erstes Kind:"
        '
        'sbKiGeldMonate4
        '
        Me.sbKiGeldMonate4.BackColor = System.Drawing.SystemColors.Window
        Me.sbKiGeldMonate4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKiGeldMonate4.Location = New System.Drawing.Point(119, 155)
        Me.sbKiGeldMonate4.Maximum = New Decimal(New Integer() {324, 0, 0, 0})
        Me.sbKiGeldMonate4.Name = "sbKiGeldMonate4"
        Me.sbKiGeldMonate4.Size = New System.Drawing.Size(50, 24)
        Me.sbKiGeldMonate4.TabIndex = 8
        Me.sbKiGeldMonate4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sbKiGeldMonate3
        '
        Me.sbKiGeldMonate3.BackColor = System.Drawing.SystemColors.Window
        Me.sbKiGeldMonate3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKiGeldMonate3.Location = New System.Drawing.Point(119, 111)
        Me.sbKiGeldMonate3.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.sbKiGeldMonate3.Name = "sbKiGeldMonate3"
        Me.sbKiGeldMonate3.Size = New System.Drawing.Size(50, 24)
        Me.sbKiGeldMonate3.TabIndex = 7
        Me.sbKiGeldMonate3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sbKiGeldMonate2
        '
        Me.sbKiGeldMonate2.BackColor = System.Drawing.SystemColors.Window
        Me.sbKiGeldMonate2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKiGeldMonate2.Location = New System.Drawing.Point(119, 80)
        Me.sbKiGeldMonate2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.sbKiGeldMonate2.Name = "sbKiGeldMonate2"
        Me.sbKiGeldMonate2.Size = New System.Drawing.Size(50, 24)
        Me.sbKiGeldMonate2.TabIndex = 6
        Me.sbKiGeldMonate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sbKiGeldMonate1
        '
        Me.sbKiGeldMonate1.BackColor = System.Drawing.SystemColors.Window
        Me.sbKiGeldMonate1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbKiGeldMonate1.Location = New System.Drawing.Point(119, 49)
        Me.sbKiGeldMonate1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.sbKiGeldMonate1.Name = "sbKiGeldMonate1"
        Me.sbKiGeldMonate1.Size = New System.Drawing.Size(50, 24)
        Me.sbKiGeldMonate1.TabIndex = 5
        Me.sbKiGeldMonate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(101, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 17)
        Me.Label15.TabIndex = 110
        Me.Label15.Text = "Zahl der Monate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(360, 394)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 17)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "€"
        '
        'txtSummeKinderFBBetreuFB
        '
        Me.txtSummeKinderFBBetreuFB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSummeKinderFBBetreuFB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSummeKinderFBBetreuFB.Location = New System.Drawing.Point(314, 394)
        Me.txtSummeKinderFBBetreuFB.Name = "txtSummeKinderFBBetreuFB"
        Me.txtSummeKinderFBBetreuFB.ReadOnly = True
        Me.txtSummeKinderFBBetreuFB.Size = New System.Drawing.Size(40, 17)
        Me.txtSummeKinderFBBetreuFB.TabIndex = 121
        Me.txtSummeKinderFBBetreuFB.TabStop = False
        Me.txtSummeKinderFBBetreuFB.Text = "2323"
        Me.txtSummeKinderFBBetreuFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 382)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(298, 34)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "Summe aus Kinderfreibetrag und Freibetrag für " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Betreuung und Er" & _
            "ziehung oder Ausbildung:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(379, 394)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 17)
        Me.Label5.TabIndex = 123
        Me.Label5.Text = "(=Jahresbetrag)"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(384, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 124
        Me.PictureBox1.TabStop = False
        '
        'frmFamilienleistungsausgleich
        '
        Me.ClientSize = New System.Drawing.Size(494, 666)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSummeKinderFBBetreuFB)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.lblEigenverdienstgrenzeWährung)
        Me.Controls.Add(Me.txtEigenverdienstgrenze)
        Me.Controls.Add(Me.lblEigenverdienstgrenze)
        Me.Controls.Add(Me.sbJahr)
        Me.Controls.Add(Me.lblJahr)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frmFamilienleistungsausgleich"
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.lblJahr, 0)
        Me.Controls.SetChildIndex(Me.sbJahr, 0)
        Me.Controls.SetChildIndex(Me.lblEigenverdienstgrenze, 0)
        Me.Controls.SetChildIndex(Me.txtEigenverdienstgrenze, 0)
        Me.Controls.SetChildIndex(Me.lblEigenverdienstgrenzeWährung, 0)
        Me.Controls.SetChildIndex(Me.GroupBox4, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.txtSummeKinderFBBetreuFB, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.sbKinderFBMonateH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbKinderFBMonateG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.sbBetreuFBMonateH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbBetreuFBMonateG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.sbKiGeldMonate4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbKiGeldMonate3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbKiGeldMonate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbKiGeldMonate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtKinderFBMonatH As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtKinderFBMonatG As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtKinderFBVZGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtKinderFBVZH As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtKinderFBVZG As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents sbKinderFBMonateH As System.Windows.Forms.NumericUpDown
    Friend WithEvents sbKinderFBMonateG As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtBetreuFBMonatH As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtBetreuFBMonatG As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtBetreuFBVZGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtBetreuFBVZH As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtBetreuFBVZG As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents sbBetreuFBMonateH As System.Windows.Forms.NumericUpDown
    Friend WithEvents sbBetreuFBMonateG As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents sbJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblJahr As System.Windows.Forms.Label
    Friend WithEvents lblEigenverdienstgrenzeWährung As System.Windows.Forms.Label
    Friend WithEvents txtEigenverdienstgrenze As System.Windows.Forms.TextBox
    Friend WithEvents lblEigenverdienstgrenze As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents sbKiGeldMonate4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents sbKiGeldMonate3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents sbKiGeldMonate2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents sbKiGeldMonate1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldVZGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldMonat4 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldVZ4 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldMonat3 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldMonat2 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldMonat1 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldVZ3 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldVZ2 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtKiGeldVZ1 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSummeKinderFBBetreuFB As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
