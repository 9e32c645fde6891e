<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVersorgungsfreibetrag
    Inherits Standartformular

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

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents sbMonate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtGesamtMonate As System.Windows.Forms.TextBox
    Friend WithEvents txtZuschlagMonate As System.Windows.Forms.TextBox
    Friend WithEvents txtVBezMonate As System.Windows.Forms.TextBox
    Friend WithEvents txtZuschlagHöchstbetrag As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents itxtVBezSonderzahlungen As IntelliText.IntelliText
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents itxtVBezMonat As IntelliText.IntelliText
    Friend WithEvents sbJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtGesamtMonat As System.Windows.Forms.TextBox
    Friend WithEvents txtGesamtJahr As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBZTag As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBZWoche As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBZMonat As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBZJahr As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBHöchstbetrag As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBTag As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBWoche As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBMonat As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBJahr As System.Windows.Forms.TextBox
    Friend WithEvents txtVFBProzentsatz As System.Windows.Forms.TextBox
    Friend WithEvents txtGesamtHöchstbetrag As System.Windows.Forms.TextBox
    Friend WithEvents txtGesamtTag As System.Windows.Forms.TextBox
    Friend WithEvents txtGesamtWoche As System.Windows.Forms.TextBox
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVersorgungsfreibetrag))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.sbJahr = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.itxtVBezSonderzahlungen = New IntelliText.IntelliText
        Me.Label5 = New System.Windows.Forms.Label
        Me.itxtVBezMonat = New IntelliText.IntelliText
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtZuschlagHöchstbetrag = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.sbMonate = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtGesamtMonate = New System.Windows.Forms.TextBox
        Me.txtZuschlagMonate = New System.Windows.Forms.TextBox
        Me.txtVBezMonate = New System.Windows.Forms.TextBox
        Me.txtVFBProzentsatz = New System.Windows.Forms.TextBox
        Me.txtGesamtHöchstbetrag = New System.Windows.Forms.TextBox
        Me.txtGesamtTag = New System.Windows.Forms.TextBox
        Me.txtGesamtWoche = New System.Windows.Forms.TextBox
        Me.txtGesamtMonat = New System.Windows.Forms.TextBox
        Me.txtGesamtJahr = New System.Windows.Forms.TextBox
        Me.txtVFBZTag = New System.Windows.Forms.TextBox
        Me.txtVFBZWoche = New System.Windows.Forms.TextBox
        Me.txtVFBZMonat = New System.Windows.Forms.TextBox
        Me.txtVFBZJahr = New System.Windows.Forms.TextBox
        Me.txtVFBHöchstbetrag = New System.Windows.Forms.TextBox
        Me.txtVFBTag = New System.Windows.Forms.TextBox
        Me.txtVFBWoche = New System.Windows.Forms.TextBox
        Me.txtVFBMonat = New System.Windows.Forms.TextBox
        Me.txtVFBJahr = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.sbMonate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.sbJahr)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.itxtVBezSonderzahlungen)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.itxtVBezMonat)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(499, 222)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Versorgungsbezug"
        '
        'sbJahr
        '
        Me.sbJahr.BackColor = System.Drawing.SystemColors.Window
        Me.sbJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbJahr.Location = New System.Drawing.Point(366, 29)
        Me.sbJahr.Maximum = New Decimal(New Integer() {2007, 0, 0, 0})
        Me.sbJahr.Minimum = New Decimal(New Integer() {2005, 0, 0, 0})
        Me.sbJahr.Name = "sbJahr"
        Me.sbJahr.ReadOnly = True
        Me.sbJahr.Size = New System.Drawing.Size(54, 21)
        Me.sbJahr.TabIndex = 0
        Me.sbJahr.TabStop = False
        Me.sbJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbJahr.Value = New Decimal(New Integer() {2007, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(443, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "€"
        '
        'itxtVBezSonderzahlungen
        '
        Me.itxtVBezSonderzahlungen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtVBezSonderzahlungen.Location = New System.Drawing.Point(366, 172)
        Me.itxtVBezSonderzahlungen.MaxLength = 9
        Me.itxtVBezSonderzahlungen.Name = "itxtVBezSonderzahlungen"
        Me.itxtVBezSonderzahlungen.Size = New System.Drawing.Size(71, 21)
        Me.itxtVBezSonderzahlungen.TabIndex = 1
        Me.itxtVBezSonderzahlungen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(443, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "€"
        '
        'itxtVBezMonat
        '
        Me.itxtVBezMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtVBezMonat.Location = New System.Drawing.Point(366, 118)
        Me.itxtVBezMonat.MaxLength = 9
        Me.itxtVBezMonat.Name = "itxtVBezMonat"
        Me.itxtVBezMonat.Size = New System.Drawing.Size(71, 21)
        Me.itxtVBezMonat.TabIndex = 0
        Me.itxtVBezMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(6, 167)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(334, 26)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Höhe der Sonderzahlungen im Jahr des Versorgungsbeginns, auf die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "im v. g. Mona" & _
            "t ein Rechtsanspruch bestand (z. B. Weihnachtsgeld):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(337, 26)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Betrag des Versorgungsbezugs für den ersten vollen Kalendermonat " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bzw. be" & _
            "i Versorgungsbeginn vor 2005, für Januar 2005:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 13)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Bei Beginn vor 2005 ist das Jahr 2005 maßgeblich."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(6, 31)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 13)
        Me.Label30.TabIndex = 78
        Me.Label30.Text = "Beginn des Versorgungsbezugs:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtZuschlagHöchstbetrag)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.sbMonate)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtGesamtMonate)
        Me.GroupBox2.Controls.Add(Me.txtZuschlagMonate)
        Me.GroupBox2.Controls.Add(Me.txtVBezMonate)
        Me.GroupBox2.Controls.Add(Me.txtVFBProzentsatz)
        Me.GroupBox2.Controls.Add(Me.txtGesamtHöchstbetrag)
        Me.GroupBox2.Controls.Add(Me.txtGesamtTag)
        Me.GroupBox2.Controls.Add(Me.txtGesamtWoche)
        Me.GroupBox2.Controls.Add(Me.txtGesamtMonat)
        Me.GroupBox2.Controls.Add(Me.txtGesamtJahr)
        Me.GroupBox2.Controls.Add(Me.txtVFBZTag)
        Me.GroupBox2.Controls.Add(Me.txtVFBZWoche)
        Me.GroupBox2.Controls.Add(Me.txtVFBZMonat)
        Me.GroupBox2.Controls.Add(Me.txtVFBZJahr)
        Me.GroupBox2.Controls.Add(Me.txtVFBHöchstbetrag)
        Me.GroupBox2.Controls.Add(Me.txtVFBTag)
        Me.GroupBox2.Controls.Add(Me.txtVFBWoche)
        Me.GroupBox2.Controls.Add(Me.txtVFBMonat)
        Me.GroupBox2.Controls.Add(Me.txtVFBJahr)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 280)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(499, 308)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Freibeträge"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(478, 247)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 129
        Me.Label36.Text = "€"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(478, 210)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 128
        Me.Label35.Text = "€"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(478, 158)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 127
        Me.Label34.Text = "€"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(478, 126)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 126
        Me.Label33.Text = "€"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(478, 94)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 125
        Me.Label32.Text = "€"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(478, 62)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 124
        Me.Label31.Text = "€"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(365, 247)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 13)
        Me.Label29.TabIndex = 123
        Me.Label29.Text = "€"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(365, 210)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(13, 13)
        Me.Label28.TabIndex = 122
        Me.Label28.Text = "€"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(365, 158)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 13)
        Me.Label27.TabIndex = 121
        Me.Label27.Text = "€"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(365, 126)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 120
        Me.Label26.Text = "€"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(365, 94)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 119
        Me.Label25.Text = "€"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(365, 62)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 118
        Me.Label24.Text = "€"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(252, 280)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 13)
        Me.Label23.TabIndex = 117
        Me.Label23.Text = "%"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(252, 247)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 116
        Me.Label22.Text = "€"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(252, 210)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 115
        Me.Label21.Text = "€"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(252, 158)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 114
        Me.Label20.Text = "€"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(252, 126)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 113
        Me.Label19.Text = "€"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(252, 94)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 112
        Me.Label18.Text = "€"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(252, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 111
        Me.Label17.Text = "€"
        '
        'txtZuschlagHöchstbetrag
        '
        Me.txtZuschlagHöchstbetrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZuschlagHöchstbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZuschlagHöchstbetrag.Location = New System.Drawing.Point(271, 247)
        Me.txtZuschlagHöchstbetrag.Name = "txtZuschlagHöchstbetrag"
        Me.txtZuschlagHöchstbetrag.ReadOnly = True
        Me.txtZuschlagHöchstbetrag.Size = New System.Drawing.Size(88, 14)
        Me.txtZuschlagHöchstbetrag.TabIndex = 110
        Me.txtZuschlagHöchstbetrag.TabStop = False
        Me.txtZuschlagHöchstbetrag.Text = "2323424"
        Me.txtZuschlagHöchstbetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(55, 210)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 109
        Me.Label16.Text = "Monat(e)"
        '
        'sbMonate
        '
        Me.sbMonate.BackColor = System.Drawing.SystemColors.Window
        Me.sbMonate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbMonate.Location = New System.Drawing.Point(12, 208)
        Me.sbMonate.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.sbMonate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sbMonate.Name = "sbMonate"
        Me.sbMonate.ReadOnly = True
        Me.sbMonate.Size = New System.Drawing.Size(37, 21)
        Me.sbMonate.TabIndex = 3
        Me.sbMonate.TabStop = False
        Me.sbMonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbMonate.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(9, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(109, 13)
        Me.Label15.TabIndex = 107
        Me.Label15.Text = "Im Erst-/Letztjahr für"
        '
        'txtGesamtMonate
        '
        Me.txtGesamtMonate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtMonate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtMonate.Location = New System.Drawing.Point(384, 210)
        Me.txtGesamtMonate.Name = "txtGesamtMonate"
        Me.txtGesamtMonate.ReadOnly = True
        Me.txtGesamtMonate.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamtMonate.TabIndex = 106
        Me.txtGesamtMonate.TabStop = False
        Me.txtGesamtMonate.Text = "2323424"
        Me.txtGesamtMonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtZuschlagMonate
        '
        Me.txtZuschlagMonate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZuschlagMonate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZuschlagMonate.Location = New System.Drawing.Point(271, 210)
        Me.txtZuschlagMonate.Name = "txtZuschlagMonate"
        Me.txtZuschlagMonate.ReadOnly = True
        Me.txtZuschlagMonate.Size = New System.Drawing.Size(88, 14)
        Me.txtZuschlagMonate.TabIndex = 105
        Me.txtZuschlagMonate.TabStop = False
        Me.txtZuschlagMonate.Text = "2323424"
        Me.txtZuschlagMonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVBezMonate
        '
        Me.txtVBezMonate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVBezMonate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVBezMonate.Location = New System.Drawing.Point(158, 210)
        Me.txtVBezMonate.Name = "txtVBezMonate"
        Me.txtVBezMonate.ReadOnly = True
        Me.txtVBezMonate.Size = New System.Drawing.Size(88, 14)
        Me.txtVBezMonate.TabIndex = 104
        Me.txtVBezMonate.TabStop = False
        Me.txtVBezMonate.Text = "2323424"
        Me.txtVBezMonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBProzentsatz
        '
        Me.txtVFBProzentsatz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBProzentsatz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBProzentsatz.Location = New System.Drawing.Point(158, 280)
        Me.txtVFBProzentsatz.Name = "txtVFBProzentsatz"
        Me.txtVFBProzentsatz.ReadOnly = True
        Me.txtVFBProzentsatz.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBProzentsatz.TabIndex = 103
        Me.txtVFBProzentsatz.TabStop = False
        Me.txtVFBProzentsatz.Text = "2323424"
        Me.txtVFBProzentsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGesamtHöchstbetrag
        '
        Me.txtGesamtHöchstbetrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtHöchstbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtHöchstbetrag.Location = New System.Drawing.Point(384, 247)
        Me.txtGesamtHöchstbetrag.Name = "txtGesamtHöchstbetrag"
        Me.txtGesamtHöchstbetrag.ReadOnly = True
        Me.txtGesamtHöchstbetrag.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamtHöchstbetrag.TabIndex = 102
        Me.txtGesamtHöchstbetrag.TabStop = False
        Me.txtGesamtHöchstbetrag.Text = "2323424"
        Me.txtGesamtHöchstbetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGesamtTag
        '
        Me.txtGesamtTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtTag.Location = New System.Drawing.Point(384, 158)
        Me.txtGesamtTag.Name = "txtGesamtTag"
        Me.txtGesamtTag.ReadOnly = True
        Me.txtGesamtTag.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamtTag.TabIndex = 101
        Me.txtGesamtTag.TabStop = False
        Me.txtGesamtTag.Text = "2323424"
        Me.txtGesamtTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGesamtWoche
        '
        Me.txtGesamtWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtWoche.Location = New System.Drawing.Point(384, 126)
        Me.txtGesamtWoche.Name = "txtGesamtWoche"
        Me.txtGesamtWoche.ReadOnly = True
        Me.txtGesamtWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamtWoche.TabIndex = 100
        Me.txtGesamtWoche.TabStop = False
        Me.txtGesamtWoche.Text = "2323424"
        Me.txtGesamtWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGesamtMonat
        '
        Me.txtGesamtMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtMonat.Location = New System.Drawing.Point(384, 94)
        Me.txtGesamtMonat.Name = "txtGesamtMonat"
        Me.txtGesamtMonat.ReadOnly = True
        Me.txtGesamtMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamtMonat.TabIndex = 99
        Me.txtGesamtMonat.TabStop = False
        Me.txtGesamtMonat.Text = "2323424"
        Me.txtGesamtMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGesamtJahr
        '
        Me.txtGesamtJahr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGesamtJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtJahr.Location = New System.Drawing.Point(384, 62)
        Me.txtGesamtJahr.Name = "txtGesamtJahr"
        Me.txtGesamtJahr.ReadOnly = True
        Me.txtGesamtJahr.Size = New System.Drawing.Size(88, 14)
        Me.txtGesamtJahr.TabIndex = 98
        Me.txtGesamtJahr.TabStop = False
        Me.txtGesamtJahr.Text = "2323424"
        Me.txtGesamtJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBZTag
        '
        Me.txtVFBZTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBZTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBZTag.Location = New System.Drawing.Point(271, 158)
        Me.txtVFBZTag.Name = "txtVFBZTag"
        Me.txtVFBZTag.ReadOnly = True
        Me.txtVFBZTag.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBZTag.TabIndex = 96
        Me.txtVFBZTag.TabStop = False
        Me.txtVFBZTag.Text = "2323424"
        Me.txtVFBZTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBZWoche
        '
        Me.txtVFBZWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBZWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBZWoche.Location = New System.Drawing.Point(271, 126)
        Me.txtVFBZWoche.Name = "txtVFBZWoche"
        Me.txtVFBZWoche.ReadOnly = True
        Me.txtVFBZWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBZWoche.TabIndex = 95
        Me.txtVFBZWoche.TabStop = False
        Me.txtVFBZWoche.Text = "2323424"
        Me.txtVFBZWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBZMonat
        '
        Me.txtVFBZMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBZMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBZMonat.Location = New System.Drawing.Point(271, 94)
        Me.txtVFBZMonat.Name = "txtVFBZMonat"
        Me.txtVFBZMonat.ReadOnly = True
        Me.txtVFBZMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBZMonat.TabIndex = 94
        Me.txtVFBZMonat.TabStop = False
        Me.txtVFBZMonat.Text = "2323424"
        Me.txtVFBZMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBZJahr
        '
        Me.txtVFBZJahr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBZJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBZJahr.Location = New System.Drawing.Point(271, 62)
        Me.txtVFBZJahr.Name = "txtVFBZJahr"
        Me.txtVFBZJahr.ReadOnly = True
        Me.txtVFBZJahr.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBZJahr.TabIndex = 93
        Me.txtVFBZJahr.TabStop = False
        Me.txtVFBZJahr.Text = "2323424"
        Me.txtVFBZJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBHöchstbetrag
        '
        Me.txtVFBHöchstbetrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBHöchstbetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBHöchstbetrag.Location = New System.Drawing.Point(158, 247)
        Me.txtVFBHöchstbetrag.Name = "txtVFBHöchstbetrag"
        Me.txtVFBHöchstbetrag.ReadOnly = True
        Me.txtVFBHöchstbetrag.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBHöchstbetrag.TabIndex = 92
        Me.txtVFBHöchstbetrag.TabStop = False
        Me.txtVFBHöchstbetrag.Text = "2323424"
        Me.txtVFBHöchstbetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBTag
        '
        Me.txtVFBTag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBTag.Location = New System.Drawing.Point(158, 158)
        Me.txtVFBTag.Name = "txtVFBTag"
        Me.txtVFBTag.ReadOnly = True
        Me.txtVFBTag.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBTag.TabIndex = 91
        Me.txtVFBTag.TabStop = False
        Me.txtVFBTag.Text = "2323424"
        Me.txtVFBTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBWoche
        '
        Me.txtVFBWoche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBWoche.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBWoche.Location = New System.Drawing.Point(158, 126)
        Me.txtVFBWoche.Name = "txtVFBWoche"
        Me.txtVFBWoche.ReadOnly = True
        Me.txtVFBWoche.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBWoche.TabIndex = 90
        Me.txtVFBWoche.TabStop = False
        Me.txtVFBWoche.Text = "2323424"
        Me.txtVFBWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBMonat
        '
        Me.txtVFBMonat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBMonat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBMonat.Location = New System.Drawing.Point(158, 94)
        Me.txtVFBMonat.Name = "txtVFBMonat"
        Me.txtVFBMonat.ReadOnly = True
        Me.txtVFBMonat.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBMonat.TabIndex = 89
        Me.txtVFBMonat.TabStop = False
        Me.txtVFBMonat.Text = "2323424"
        Me.txtVFBMonat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVFBJahr
        '
        Me.txtVFBJahr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVFBJahr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVFBJahr.Location = New System.Drawing.Point(158, 62)
        Me.txtVFBJahr.Name = "txtVFBJahr"
        Me.txtVFBJahr.ReadOnly = True
        Me.txtVFBJahr.Size = New System.Drawing.Size(88, 14)
        Me.txtVFBJahr.TabIndex = 88
        Me.txtVFBJahr.TabStop = False
        Me.txtVFBJahr.Text = "2323424"
        Me.txtVFBJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(9, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 13)
        Me.Label14.TabIndex = 87
        Me.Label14.Text = "Jahreshöchstbetrag"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(9, 280)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 13)
        Me.Label13.TabIndex = 86
        Me.Label13.Text = "Prozentsatz"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(9, 158)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 85
        Me.Label12.Text = "Tag"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(9, 126)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 84
        Me.Label11.Text = "Woche"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(9, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "Monat"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(9, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "Jahr"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(440, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 81
        Me.Label8.Text = "Gesamt"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(321, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "Zuschlag"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(130, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 13)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Versorgungsfreibetrag"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(413, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 87
        Me.PictureBox1.TabStop = False
        '
        'frmVersorgungsfreibetrag
        '
        Me.ClientSize = New System.Drawing.Size(523, 622)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmVersorgungsfreibetrag"
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.sbJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.sbMonate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
