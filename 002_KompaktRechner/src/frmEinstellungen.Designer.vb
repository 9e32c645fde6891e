<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEinstellungen
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinstellungen))
        Me.gbStartfenster = New System.Windows.Forms.GroupBox()
        Me.rbLohn = New System.Windows.Forms.RadioButton()
        Me.rbGeld = New System.Windows.Forms.RadioButton()
        Me.rbFristen = New System.Windows.Forms.RadioButton()
        Me.rbNettolohnberechnung = New System.Windows.Forms.RadioButton()
        Me.rbGratifikation = New System.Windows.Forms.RadioButton()
        Me.rbNettolohnab2010 = New System.Windows.Forms.RadioButton()
        Me.rbHauptmenü = New System.Windows.Forms.RadioButton()
        Me.rbLohnpfändung = New System.Windows.Forms.RadioButton()
        Me.rbFamilienleistungsausgleich = New System.Windows.Forms.RadioButton()
        Me.rbEinkommensteuertarifevor96 = New System.Windows.Forms.RadioButton()
        Me.rbEinkommensteuertabellen = New System.Windows.Forms.RadioButton()
        Me.rbLohnsteuerklassenwahl = New System.Windows.Forms.RadioButton()
        Me.rbVersorgungsfreibetrag = New System.Windows.Forms.RadioButton()
        Me.rbLohnsteuertabellen = New System.Windows.Forms.RadioButton()
        Me.chkTitelbild = New System.Windows.Forms.CheckBox()
        Me.cmdAbbrechen = New System.Windows.Forms.Button()
        Me.cmdSpeichern = New System.Windows.Forms.Button()
        Me.lblErläuterung = New System.Windows.Forms.Label()
        Me.sbVersion = New System.Windows.Forms.StatusStrip()
        Me.slVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.gbStartfenster.SuspendLayout()
        Me.sbVersion.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbStartfenster
        '
        Me.gbStartfenster.Controls.Add(Me.rbLohn)
        Me.gbStartfenster.Controls.Add(Me.rbGeld)
        Me.gbStartfenster.Controls.Add(Me.rbFristen)
        Me.gbStartfenster.Controls.Add(Me.rbNettolohnberechnung)
        Me.gbStartfenster.Controls.Add(Me.rbGratifikation)
        Me.gbStartfenster.Controls.Add(Me.rbNettolohnab2010)
        Me.gbStartfenster.Controls.Add(Me.rbHauptmenü)
        Me.gbStartfenster.Controls.Add(Me.rbLohnpfändung)
        Me.gbStartfenster.Controls.Add(Me.rbFamilienleistungsausgleich)
        Me.gbStartfenster.Controls.Add(Me.rbEinkommensteuertarifevor96)
        Me.gbStartfenster.Controls.Add(Me.rbEinkommensteuertabellen)
        Me.gbStartfenster.Controls.Add(Me.rbLohnsteuerklassenwahl)
        Me.gbStartfenster.Controls.Add(Me.rbVersorgungsfreibetrag)
        Me.gbStartfenster.Controls.Add(Me.rbLohnsteuertabellen)
        Me.gbStartfenster.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbStartfenster.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbStartfenster.Location = New System.Drawing.Point(15, 92)
        Me.gbStartfenster.Name = "gbStartfenster"
        Me.gbStartfenster.Size = New System.Drawing.Size(452, 270)
        Me.gbStartfenster.TabIndex = 0
        Me.gbStartfenster.TabStop = False
        Me.gbStartfenster.Text = "Startfenster"
        '
        'rbLohn
        '
        Me.rbLohn.AutoSize = True
        Me.rbLohn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbLohn.Location = New System.Drawing.Point(250, 113)
        Me.rbLohn.Name = "rbLohn"
        Me.rbLohn.Size = New System.Drawing.Size(112, 17)
        Me.rbLohn.TabIndex = 15
        Me.rbLohn.Text = "Mutterschaftslohn"
        '
        'rbGeld
        '
        Me.rbGeld.AutoSize = True
        Me.rbGeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGeld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGeld.Location = New System.Drawing.Point(250, 144)
        Me.rbGeld.Name = "rbGeld"
        Me.rbGeld.Size = New System.Drawing.Size(112, 17)
        Me.rbGeld.TabIndex = 14
        Me.rbGeld.Text = "Mutterschaftsgeld"
        '
        'rbFristen
        '
        Me.rbFristen.AutoSize = True
        Me.rbFristen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFristen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbFristen.Location = New System.Drawing.Point(250, 82)
        Me.rbFristen.Name = "rbFristen"
        Me.rbFristen.Size = New System.Drawing.Size(119, 17)
        Me.rbFristen.TabIndex = 13
        Me.rbFristen.Text = "Mutterschutzfristen"
        '
        'rbNettolohnberechnung
        '
        Me.rbNettolohnberechnung.AutoSize = True
        Me.rbNettolohnberechnung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNettolohnberechnung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbNettolohnberechnung.Location = New System.Drawing.Point(6, 51)
        Me.rbNettolohnberechnung.Name = "rbNettolohnberechnung"
        Me.rbNettolohnberechnung.Size = New System.Drawing.Size(142, 17)
        Me.rbNettolohnberechnung.TabIndex = 12
        Me.rbNettolohnberechnung.Text = "Nettolohn 2005 bis 2009"
        '
        'rbGratifikation
        '
        Me.rbGratifikation.AutoSize = True
        Me.rbGratifikation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGratifikation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGratifikation.Location = New System.Drawing.Point(6, 82)
        Me.rbGratifikation.Name = "rbGratifikation"
        Me.rbGratifikation.Size = New System.Drawing.Size(83, 17)
        Me.rbGratifikation.TabIndex = 11
        Me.rbGratifikation.Text = "Gratifikation"
        '
        'rbNettolohnab2010
        '
        Me.rbNettolohnab2010.AutoSize = True
        Me.rbNettolohnab2010.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNettolohnab2010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbNettolohnab2010.Location = New System.Drawing.Point(6, 22)
        Me.rbNettolohnab2010.Name = "rbNettolohnab2010"
        Me.rbNettolohnab2010.Size = New System.Drawing.Size(114, 17)
        Me.rbNettolohnab2010.TabIndex = 10
        Me.rbNettolohnab2010.Text = "Nettolohn ab 2010"
        '
        'rbHauptmenü
        '
        Me.rbHauptmenü.AutoSize = True
        Me.rbHauptmenü.Checked = True
        Me.rbHauptmenü.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHauptmenü.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbHauptmenü.Location = New System.Drawing.Point(250, 177)
        Me.rbHauptmenü.Name = "rbHauptmenü"
        Me.rbHauptmenü.Size = New System.Drawing.Size(64, 17)
        Me.rbHauptmenü.TabIndex = 9
        Me.rbHauptmenü.TabStop = True
        Me.rbHauptmenü.Text = "Desktop"
        '
        'rbLohnpfändung
        '
        Me.rbLohnpfändung.AutoSize = True
        Me.rbLohnpfändung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLohnpfändung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbLohnpfändung.Location = New System.Drawing.Point(6, 177)
        Me.rbLohnpfändung.Name = "rbLohnpfändung"
        Me.rbLohnpfändung.Size = New System.Drawing.Size(137, 17)
        Me.rbLohnpfändung.TabIndex = 4
        Me.rbLohnpfändung.Text = "Lohnpfändungstabellen"
        '
        'rbFamilienleistungsausgleich
        '
        Me.rbFamilienleistungsausgleich.AutoSize = True
        Me.rbFamilienleistungsausgleich.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFamilienleistungsausgleich.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbFamilienleistungsausgleich.Location = New System.Drawing.Point(6, 209)
        Me.rbFamilienleistungsausgleich.Name = "rbFamilienleistungsausgleich"
        Me.rbFamilienleistungsausgleich.Size = New System.Drawing.Size(149, 17)
        Me.rbFamilienleistungsausgleich.TabIndex = 7
        Me.rbFamilienleistungsausgleich.Text = "Familienleistungsausgleich"
        '
        'rbEinkommensteuertarifevor96
        '
        Me.rbEinkommensteuertarifevor96.AutoSize = True
        Me.rbEinkommensteuertarifevor96.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEinkommensteuertarifevor96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbEinkommensteuertarifevor96.Location = New System.Drawing.Point(250, 51)
        Me.rbEinkommensteuertarifevor96.Name = "rbEinkommensteuertarifevor96"
        Me.rbEinkommensteuertarifevor96.Size = New System.Drawing.Size(190, 17)
        Me.rbEinkommensteuertarifevor96.TabIndex = 6
        Me.rbEinkommensteuertarifevor96.Text = "Einkommensteuertarife 1958-2015"
        '
        'rbEinkommensteuertabellen
        '
        Me.rbEinkommensteuertabellen.AutoSize = True
        Me.rbEinkommensteuertabellen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEinkommensteuertabellen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbEinkommensteuertabellen.Location = New System.Drawing.Point(250, 22)
        Me.rbEinkommensteuertabellen.Name = "rbEinkommensteuertabellen"
        Me.rbEinkommensteuertabellen.Size = New System.Drawing.Size(147, 17)
        Me.rbEinkommensteuertabellen.TabIndex = 5
        Me.rbEinkommensteuertabellen.Text = "Einkommensteuertabellen"
        '
        'rbLohnsteuerklassenwahl
        '
        Me.rbLohnsteuerklassenwahl.AutoSize = True
        Me.rbLohnsteuerklassenwahl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLohnsteuerklassenwahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbLohnsteuerklassenwahl.Location = New System.Drawing.Point(6, 113)
        Me.rbLohnsteuerklassenwahl.Name = "rbLohnsteuerklassenwahl"
        Me.rbLohnsteuerklassenwahl.Size = New System.Drawing.Size(136, 17)
        Me.rbLohnsteuerklassenwahl.TabIndex = 2
        Me.rbLohnsteuerklassenwahl.Text = "Lohnsteuerklassenwahl"
        '
        'rbVersorgungsfreibetrag
        '
        Me.rbVersorgungsfreibetrag.AutoSize = True
        Me.rbVersorgungsfreibetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbVersorgungsfreibetrag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbVersorgungsfreibetrag.Location = New System.Drawing.Point(6, 241)
        Me.rbVersorgungsfreibetrag.Name = "rbVersorgungsfreibetrag"
        Me.rbVersorgungsfreibetrag.Size = New System.Drawing.Size(175, 17)
        Me.rbVersorgungsfreibetrag.TabIndex = 8
        Me.rbVersorgungsfreibetrag.Text = "Versorgungsfreibetrag ab 2005"
        '
        'rbLohnsteuertabellen
        '
        Me.rbLohnsteuertabellen.AutoSize = True
        Me.rbLohnsteuertabellen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLohnsteuertabellen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbLohnsteuertabellen.Location = New System.Drawing.Point(6, 144)
        Me.rbLohnsteuertabellen.Name = "rbLohnsteuertabellen"
        Me.rbLohnsteuertabellen.Size = New System.Drawing.Size(117, 17)
        Me.rbLohnsteuertabellen.TabIndex = 3
        Me.rbLohnsteuertabellen.Text = "Lohnsteuertabellen"
        '
        'chkTitelbild
        '
        Me.chkTitelbild.Checked = True
        Me.chkTitelbild.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTitelbild.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTitelbild.Location = New System.Drawing.Point(21, 378)
        Me.chkTitelbild.Name = "chkTitelbild"
        Me.chkTitelbild.Size = New System.Drawing.Size(311, 22)
        Me.chkTitelbild.TabIndex = 1
        Me.chkTitelbild.TabStop = False
        Me.chkTitelbild.Text = "Beim Programmstart Titelbild anzeigen"
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAbbrechen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbbrechen.Location = New System.Drawing.Point(265, 416)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.Size = New System.Drawing.Size(190, 23)
        Me.cmdAbbrechen.TabIndex = 12
        Me.cmdAbbrechen.TabStop = False
        Me.cmdAbbrechen.Text = "&Abbrechen"
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpeichern.Location = New System.Drawing.Point(21, 416)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(190, 23)
        Me.cmdSpeichern.TabIndex = 11
        Me.cmdSpeichern.TabStop = False
        Me.cmdSpeichern.Text = "&Speichern"
        '
        'lblErläuterung
        '
        Me.lblErläuterung.Location = New System.Drawing.Point(12, 19)
        Me.lblErläuterung.Name = "lblErläuterung"
        Me.lblErläuterung.Size = New System.Drawing.Size(455, 70)
        Me.lblErläuterung.TabIndex = 13
        Me.lblErläuterung.Text = resources.GetString("lblErläuterung.Text")
        Me.lblErläuterung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sbVersion
        '
        Me.sbVersion.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.sbVersion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.slVersion})
        Me.sbVersion.Location = New System.Drawing.Point(0, 448)
        Me.sbVersion.Name = "sbVersion"
        Me.sbVersion.Size = New System.Drawing.Size(479, 22)
        Me.sbVersion.SizingGrip = False
        Me.sbVersion.TabIndex = 14
        '
        'slVersion
        '
        Me.slVersion.Name = "slVersion"
        Me.slVersion.Size = New System.Drawing.Size(0, 17)
        '
        'frmEinstellungen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(479, 470)
        Me.Controls.Add(Me.sbVersion)
        Me.Controls.Add(Me.chkTitelbild)
        Me.Controls.Add(Me.lblErläuterung)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.gbStartfenster)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEinstellungen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.gbStartfenster.ResumeLayout(False)
        Me.gbStartfenster.PerformLayout()
        Me.sbVersion.ResumeLayout(False)
        Me.sbVersion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbStartfenster As System.Windows.Forms.GroupBox
    Friend WithEvents rbLohnsteuertabellen As System.Windows.Forms.RadioButton
    Friend WithEvents rbVersorgungsfreibetrag As System.Windows.Forms.RadioButton
    Friend WithEvents rbLohnsteuerklassenwahl As System.Windows.Forms.RadioButton
    Friend WithEvents rbEinkommensteuertabellen As System.Windows.Forms.RadioButton
    Friend WithEvents rbEinkommensteuertarifevor96 As System.Windows.Forms.RadioButton
    Friend WithEvents rbFamilienleistungsausgleich As System.Windows.Forms.RadioButton
    Friend WithEvents rbHauptmenü As System.Windows.Forms.RadioButton
    Friend WithEvents rbLohnpfändung As System.Windows.Forms.RadioButton
    Friend WithEvents chkTitelbild As System.Windows.Forms.CheckBox
    Friend WithEvents cmdAbbrechen As System.Windows.Forms.Button
    Friend WithEvents lblErläuterung As System.Windows.Forms.Label
    Friend WithEvents sbVersion As System.Windows.Forms.StatusStrip
    Friend WithEvents slVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rbNettolohnab2010 As System.Windows.Forms.RadioButton
    Friend WithEvents rbGratifikation As System.Windows.Forms.RadioButton
    Friend WithEvents rbNettolohnberechnung As System.Windows.Forms.RadioButton
    Friend WithEvents rbLohn As System.Windows.Forms.RadioButton
    Friend WithEvents rbGeld As System.Windows.Forms.RadioButton
    Friend WithEvents rbFristen As System.Windows.Forms.RadioButton
    Friend WithEvents cmdSpeichern As System.Windows.Forms.Button
End Class
