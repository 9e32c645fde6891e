<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSozialversicherungAktuell
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSozialversicherungAktuell))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.itxtKVSonderbeitrag = New IntelliText.IntelliText()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.itxtKVSatz = New IntelliText.IntelliText()
        Me.cmdZurücksetzen = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.itxtPVSatz2 = New IntelliText.IntelliText()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.itxtPVSatz = New IntelliText.IntelliText()
        Me.itxtAVSatz = New IntelliText.IntelliText()
        Me.itxtRVSatz = New IntelliText.IntelliText()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.itxtPVneu = New IntelliText.IntelliText()
        Me.itxtKVneu = New IntelliText.IntelliText()
        Me.itxtAVneu = New IntelliText.IntelliText()
        Me.itxtRVneu = New IntelliText.IntelliText()
        Me.itxtRValt = New IntelliText.IntelliText()
        Me.itxtPValt = New IntelliText.IntelliText()
        Me.itxtKValt = New IntelliText.IntelliText()
        Me.itxtAValt = New IntelliText.IntelliText()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblText = New System.Windows.Forms.Label()
        Me.cmdSpeichern = New System.Windows.Forms.Button()
        Me.cmdAbbrechen = New System.Windows.Forms.Button()
        Me.itxtGleitzonenfaktor = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.itxtGleitzonenfaktor)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.itxtKVSonderbeitrag)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.itxtKVSatz)
        Me.GroupBox1.Controls.Add(Me.cmdZurücksetzen)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.itxtPVSatz2)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.itxtPVSatz)
        Me.GroupBox1.Controls.Add(Me.itxtAVSatz)
        Me.GroupBox1.Controls.Add(Me.itxtRVSatz)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.itxtPVneu)
        Me.GroupBox1.Controls.Add(Me.itxtKVneu)
        Me.GroupBox1.Controls.Add(Me.itxtAVneu)
        Me.GroupBox1.Controls.Add(Me.itxtRVneu)
        Me.GroupBox1.Controls.Add(Me.itxtRValt)
        Me.GroupBox1.Controls.Add(Me.itxtPValt)
        Me.GroupBox1.Controls.Add(Me.itxtKValt)
        Me.GroupBox1.Controls.Add(Me.itxtAValt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 219)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 368)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(363, 182)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(18, 13)
        Me.Label25.TabIndex = 157
        Me.Label25.Text = "%"
        '
        'itxtKVSonderbeitrag
        '
        Me.itxtKVSonderbeitrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKVSonderbeitrag.Location = New System.Drawing.Point(316, 179)
        Me.itxtKVSonderbeitrag.MaxLength = 5
        Me.itxtKVSonderbeitrag.Name = "itxtKVSonderbeitrag"
        Me.itxtKVSonderbeitrag.Size = New System.Drawing.Size(41, 21)
        Me.itxtKVSonderbeitrag.TabIndex = 156
        Me.itxtKVSonderbeitrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 182)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(183, 13)
        Me.Label24.TabIndex = 155
        Me.Label24.Text = "Sonderbeitrag Krankenversicherung:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(363, 146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 13)
        Me.Label17.TabIndex = 154
        Me.Label17.Text = "%"
        '
        'itxtKVSatz
        '
        Me.itxtKVSatz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKVSatz.Location = New System.Drawing.Point(316, 143)
        Me.itxtKVSatz.MaxLength = 5
        Me.itxtKVSatz.Name = "itxtKVSatz"
        Me.itxtKVSatz.Size = New System.Drawing.Size(41, 21)
        Me.itxtKVSatz.TabIndex = 153
        Me.itxtKVSatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdZurücksetzen
        '
        Me.cmdZurücksetzen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZurücksetzen.Location = New System.Drawing.Point(115, 328)
        Me.cmdZurücksetzen.Name = "cmdZurücksetzen"
        Me.cmdZurücksetzen.Size = New System.Drawing.Size(197, 25)
        Me.cmdZurücksetzen.TabIndex = 13
        Me.cmdZurücksetzen.Text = "&Zurücksetzen"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(313, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 26)
        Me.Label22.TabIndex = 152
        Me.Label22.Text = "Beitrags-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "satz"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(150, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 13)
        Me.Label21.TabIndex = 151
        Me.Label21.Text = "BeitragsBemGrenzen"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(363, 255)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 13)
        Me.Label19.TabIndex = 148
        Me.Label19.Text = "%"
        '
        'itxtPVSatz2
        '
        Me.itxtPVSatz2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtPVSatz2.Location = New System.Drawing.Point(316, 252)
        Me.itxtPVSatz2.MaxLength = 5
        Me.itxtPVSatz2.Name = "itxtPVSatz2"
        Me.itxtPVSatz2.Size = New System.Drawing.Size(41, 21)
        Me.itxtPVSatz2.TabIndex = 11
        Me.itxtPVSatz2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(363, 219)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(18, 13)
        Me.Label18.TabIndex = 146
        Me.Label18.Text = "%"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(363, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 13)
        Me.Label16.TabIndex = 144
        Me.Label16.Text = "%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(363, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(18, 13)
        Me.Label15.TabIndex = 143
        Me.Label15.Text = "%"
        '
        'itxtPVSatz
        '
        Me.itxtPVSatz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtPVSatz.Location = New System.Drawing.Point(316, 216)
        Me.itxtPVSatz.MaxLength = 5
        Me.itxtPVSatz.Name = "itxtPVSatz"
        Me.itxtPVSatz.Size = New System.Drawing.Size(41, 21)
        Me.itxtPVSatz.TabIndex = 10
        Me.itxtPVSatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtAVSatz
        '
        Me.itxtAVSatz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtAVSatz.Location = New System.Drawing.Point(316, 104)
        Me.itxtAVSatz.MaxLength = 5
        Me.itxtAVSatz.Name = "itxtAVSatz"
        Me.itxtAVSatz.Size = New System.Drawing.Size(41, 21)
        Me.itxtAVSatz.TabIndex = 5
        Me.itxtAVSatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtRVSatz
        '
        Me.itxtRVSatz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtRVSatz.Location = New System.Drawing.Point(316, 65)
        Me.itxtRVSatz.MaxLength = 5
        Me.itxtRVSatz.Name = "itxtRVSatz"
        Me.itxtRVSatz.Size = New System.Drawing.Size(41, 21)
        Me.itxtRVSatz.TabIndex = 2
        Me.itxtRVSatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(225, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 138
        Me.Label14.Text = "Neue BL"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(132, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 137
        Me.Label13.Text = "Alte BL"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(288, 219)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 136
        Me.Label12.Text = "€"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(288, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "€"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(288, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "€"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(288, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "€"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(195, 219)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "€"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(195, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "€"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(195, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "€"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(195, 68)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 129
        Me.Label23.Text = "€"
        '
        'itxtPVneu
        '
        Me.itxtPVneu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtPVneu.Location = New System.Drawing.Point(228, 216)
        Me.itxtPVneu.MaxLength = 6
        Me.itxtPVneu.Name = "itxtPVneu"
        Me.itxtPVneu.Size = New System.Drawing.Size(54, 21)
        Me.itxtPVneu.TabIndex = 9
        Me.itxtPVneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtKVneu
        '
        Me.itxtKVneu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKVneu.Location = New System.Drawing.Point(228, 143)
        Me.itxtKVneu.MaxLength = 6
        Me.itxtKVneu.Name = "itxtKVneu"
        Me.itxtKVneu.Size = New System.Drawing.Size(54, 21)
        Me.itxtKVneu.TabIndex = 7
        Me.itxtKVneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtAVneu
        '
        Me.itxtAVneu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtAVneu.Location = New System.Drawing.Point(228, 104)
        Me.itxtAVneu.MaxLength = 6
        Me.itxtAVneu.Name = "itxtAVneu"
        Me.itxtAVneu.Size = New System.Drawing.Size(54, 21)
        Me.itxtAVneu.TabIndex = 4
        Me.itxtAVneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtRVneu
        '
        Me.itxtRVneu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtRVneu.Location = New System.Drawing.Point(228, 65)
        Me.itxtRVneu.MaxLength = 6
        Me.itxtRVneu.Name = "itxtRVneu"
        Me.itxtRVneu.Size = New System.Drawing.Size(54, 21)
        Me.itxtRVneu.TabIndex = 1
        Me.itxtRVneu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtRValt
        '
        Me.itxtRValt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtRValt.Location = New System.Drawing.Point(135, 65)
        Me.itxtRValt.MaxLength = 6
        Me.itxtRValt.Name = "itxtRValt"
        Me.itxtRValt.Size = New System.Drawing.Size(54, 21)
        Me.itxtRValt.TabIndex = 0
        Me.itxtRValt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtPValt
        '
        Me.itxtPValt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtPValt.Location = New System.Drawing.Point(135, 216)
        Me.itxtPValt.MaxLength = 6
        Me.itxtPValt.Name = "itxtPValt"
        Me.itxtPValt.Size = New System.Drawing.Size(54, 21)
        Me.itxtPValt.TabIndex = 8
        Me.itxtPValt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtKValt
        '
        Me.itxtKValt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtKValt.Location = New System.Drawing.Point(135, 143)
        Me.itxtKValt.MaxLength = 6
        Me.itxtKValt.Name = "itxtKValt"
        Me.itxtKValt.Size = New System.Drawing.Size(54, 21)
        Me.itxtKValt.TabIndex = 6
        Me.itxtKValt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'itxtAValt
        '
        Me.itxtAValt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itxtAValt.Location = New System.Drawing.Point(135, 104)
        Me.itxtAValt.MaxLength = 6
        Me.itxtAValt.Name = "itxtAValt"
        Me.itxtAValt.Size = New System.Drawing.Size(54, 21)
        Me.itxtAValt.TabIndex = 3
        Me.itxtAValt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 294)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 120
        Me.Label5.Text = "Gleitzonenfaktor:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 255)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(255, 13)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Erhöhter PV-Satz (Kinder-Berücksichtigungsgesetz):"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Pflegeversicherung:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 13)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Krankenversicherung"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 13)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Arbeitslosenversicherung:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(6, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(108, 13)
        Me.Label34.TabIndex = 115
        Me.Label34.Text = "Rentenversicherung:"
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(12, 9)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(400, 207)
        Me.lblText.TabIndex = 1
        Me.lblText.Text = "lbltext"
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpeichern.Location = New System.Drawing.Point(12, 593)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(189, 25)
        Me.cmdSpeichern.TabIndex = 14
        Me.cmdSpeichern.Text = "&Speichern"
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbbrechen.Location = New System.Drawing.Point(223, 593)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.Size = New System.Drawing.Size(189, 25)
        Me.cmdAbbrechen.TabIndex = 14
        Me.cmdAbbrechen.Text = "&Abbrechen"
        '
        'itxtGleitzonenfaktor
        '
        Me.itxtGleitzonenfaktor.Location = New System.Drawing.Point(135, 291)
        Me.itxtGleitzonenfaktor.Name = "itxtGleitzonenfaktor"
        Me.itxtGleitzonenfaktor.Size = New System.Drawing.Size(54, 21)
        Me.itxtGleitzonenfaktor.TabIndex = 158
        Me.itxtGleitzonenfaktor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmSozialversicherungAktuell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 630)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSozialversicherungAktuell"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmSozialversicherungAktuell"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents itxtAValt As IntelliText.IntelliText
    Friend WithEvents itxtPVneu As IntelliText.IntelliText
    Friend WithEvents itxtKVneu As IntelliText.IntelliText
    Friend WithEvents itxtAVneu As IntelliText.IntelliText
    Friend WithEvents itxtRVneu As IntelliText.IntelliText
    Friend WithEvents itxtRValt As IntelliText.IntelliText
    Friend WithEvents itxtPValt As IntelliText.IntelliText
    Friend WithEvents itxtKValt As IntelliText.IntelliText
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents itxtPVSatz2 As IntelliText.IntelliText
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents itxtPVSatz As IntelliText.IntelliText
    Friend WithEvents itxtAVSatz As IntelliText.IntelliText
    Friend WithEvents itxtRVSatz As IntelliText.IntelliText
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents cmdZurücksetzen As System.Windows.Forms.Button
    Friend WithEvents cmdSpeichern As System.Windows.Forms.Button
    Friend WithEvents cmdAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents itxtKVSonderbeitrag As IntelliText.IntelliText
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents itxtKVSatz As IntelliText.IntelliText
    Friend WithEvents itxtGleitzonenfaktor As System.Windows.Forms.TextBox
End Class
