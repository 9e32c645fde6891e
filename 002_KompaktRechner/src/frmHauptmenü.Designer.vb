Partial Class frmHauptmenü
    Inherits KompaktRechner.Standartformular

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.gbAuswahl = New System.Windows.Forms.GroupBox()
        Me.cmdMGeld = New System.Windows.Forms.Button()
        Me.cmdLStSonstigeBezüge = New System.Windows.Forms.Button()
        Me.cmgMLohn = New System.Windows.Forms.Button()
        Me.cmdMFristen = New System.Windows.Forms.Button()
        Me.cmgGratifikationab2010 = New System.Windows.Forms.Button()
        Me.cmdNettolohnab2010 = New System.Windows.Forms.Button()
        Me.cmdLohnpfändung = New System.Windows.Forms.Button()
        Me.cmdKindergeld = New System.Windows.Forms.Button()
        Me.cmdEinkommensteuervor96 = New System.Windows.Forms.Button()
        Me.cmdEinkommensteuer = New System.Windows.Forms.Button()
        Me.cmdNettolohn = New System.Windows.Forms.Button()
        Me.cmdLStKlassenwahl = New System.Windows.Forms.Button()
        Me.cmdLohnsteuer = New System.Windows.Forms.Button()
        Me.cmdVersorgungsfreibetrag = New System.Windows.Forms.Button()
        Me.lblÜberschrift = New System.Windows.Forms.Label()
        Me.gbMehr = New System.Windows.Forms.GroupBox()
        Me.cmdProgrammerläuterungen = New System.Windows.Forms.Button()
        Me.cmdProgrammeinstellungen = New System.Windows.Forms.Button()
        Me.lblErläuterung = New System.Windows.Forms.Label()
        Me.cmdSchließen = New System.Windows.Forms.Button()
        Me.cmdBeenden = New System.Windows.Forms.Button()
        Me.gbAuswahl.SuspendLayout()
        Me.gbMehr.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbAuswahl
        '
        Me.gbAuswahl.Controls.Add(Me.cmdMGeld)
        Me.gbAuswahl.Controls.Add(Me.cmdLStSonstigeBezüge)
        Me.gbAuswahl.Controls.Add(Me.cmgMLohn)
        Me.gbAuswahl.Controls.Add(Me.cmdMFristen)
        Me.gbAuswahl.Controls.Add(Me.cmgGratifikationab2010)
        Me.gbAuswahl.Controls.Add(Me.cmdNettolohnab2010)
        Me.gbAuswahl.Controls.Add(Me.cmdLohnpfändung)
        Me.gbAuswahl.Controls.Add(Me.cmdKindergeld)
        Me.gbAuswahl.Controls.Add(Me.cmdEinkommensteuervor96)
        Me.gbAuswahl.Controls.Add(Me.cmdEinkommensteuer)
        Me.gbAuswahl.Controls.Add(Me.cmdNettolohn)
        Me.gbAuswahl.Controls.Add(Me.cmdLStKlassenwahl)
        Me.gbAuswahl.Controls.Add(Me.cmdLohnsteuer)
        Me.gbAuswahl.Controls.Add(Me.cmdVersorgungsfreibetrag)
        Me.gbAuswahl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAuswahl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbAuswahl.Location = New System.Drawing.Point(12, 130)
        Me.gbAuswahl.Name = "gbAuswahl"
        Me.gbAuswahl.Size = New System.Drawing.Size(619, 219)
        Me.gbAuswahl.TabIndex = 0
        Me.gbAuswahl.TabStop = False
        Me.gbAuswahl.Text = "Programmübersicht"
        '
        'cmdMGeld
        '
        Me.cmdMGeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMGeld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMGeld.Location = New System.Drawing.Point(417, 96)
        Me.cmdMGeld.Name = "cmdMGeld"
        Me.cmdMGeld.Size = New System.Drawing.Size(190, 25)
        Me.cmdMGeld.TabIndex = 13
        Me.cmdMGeld.Text = "Mutte&rschaftsgeld"
        '
        'cmdLStSonstigeBezüge
        '
        Me.cmdLStSonstigeBezüge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLStSonstigeBezüge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLStSonstigeBezüge.Location = New System.Drawing.Point(417, 138)
        Me.cmdLStSonstigeBezüge.Name = "cmdLStSonstigeBezüge"
        Me.cmdLStSonstigeBezüge.Size = New System.Drawing.Size(190, 25)
        Me.cmdLStSonstigeBezüge.TabIndex = 14
        Me.cmdLStSonstigeBezüge.Text = "Gratifikation 2008/2009"
        '
        'cmgMLohn
        '
        Me.cmgMLohn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmgMLohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmgMLohn.Location = New System.Drawing.Point(417, 57)
        Me.cmgMLohn.Name = "cmgMLohn"
        Me.cmgMLohn.Size = New System.Drawing.Size(190, 25)
        Me.cmgMLohn.TabIndex = 12
        Me.cmgMLohn.Text = "M&utterschaftslohn"
        '
        'cmdMFristen
        '
        Me.cmdMFristen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMFristen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMFristen.Location = New System.Drawing.Point(417, 20)
        Me.cmdMFristen.Name = "cmdMFristen"
        Me.cmdMFristen.Size = New System.Drawing.Size(190, 25)
        Me.cmdMFristen.TabIndex = 11
        Me.cmdMFristen.Text = "&Mutterschutzfristen"
        '
        'cmgGratifikationab2010
        '
        Me.cmgGratifikationab2010.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmgGratifikationab2010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmgGratifikationab2010.Location = New System.Drawing.Point(9, 96)
        Me.cmgGratifikationab2010.Name = "cmgGratifikationab2010"
        Me.cmgGratifikationab2010.Size = New System.Drawing.Size(190, 25)
        Me.cmgGratifikationab2010.TabIndex = 2
        Me.cmgGratifikationab2010.Text = "&Gratifikation"
        '
        'cmdNettolohnab2010
        '
        Me.cmdNettolohnab2010.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNettolohnab2010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNettolohnab2010.Location = New System.Drawing.Point(9, 20)
        Me.cmdNettolohnab2010.Name = "cmdNettolohnab2010"
        Me.cmdNettolohnab2010.Size = New System.Drawing.Size(190, 25)
        Me.cmdNettolohnab2010.TabIndex = 0
        Me.cmdNettolohnab2010.Text = "&Nettolohn 2010 bis 2015"
        '
        'cmdLohnpfändung
        '
        Me.cmdLohnpfändung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLohnpfändung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLohnpfändung.Location = New System.Drawing.Point(213, 20)
        Me.cmdLohnpfändung.Name = "cmdLohnpfändung"
        Me.cmdLohnpfändung.Size = New System.Drawing.Size(190, 25)
        Me.cmdLohnpfändung.TabIndex = 6
        Me.cmdLohnpfändung.Text = "Lohn&pfändungstabellen"
        '
        'cmdKindergeld
        '
        Me.cmdKindergeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKindergeld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKindergeld.Location = New System.Drawing.Point(213, 138)
        Me.cmdKindergeld.Name = "cmdKindergeld"
        Me.cmdKindergeld.Size = New System.Drawing.Size(190, 25)
        Me.cmdKindergeld.TabIndex = 9
        Me.cmdKindergeld.Text = "&Familienleistungsausgleich"
        '
        'cmdEinkommensteuervor96
        '
        Me.cmdEinkommensteuervor96.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEinkommensteuervor96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEinkommensteuervor96.Location = New System.Drawing.Point(213, 96)
        Me.cmdEinkommensteuervor96.Name = "cmdEinkommensteuervor96"
        Me.cmdEinkommensteuervor96.Size = New System.Drawing.Size(190, 25)
        Me.cmdEinkommensteuervor96.TabIndex = 8
        Me.cmdEinkommensteuervor96.Text = "Einkomfgfmensteuer&tarife 1958-2009"
        '
        'cmdEinkommensteuer
        '
        Me.cmdEinkommensteuer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEinkommensteuer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEinkommensteuer.Location = New System.Drawing.Point(213, 57)
        Me.cmdEinkommensteuer.Name = "cmdEinkommensteuer"
        Me.cmdEinkommensteuer.Size = New System.Drawing.Size(190, 25)
        Me.cmdEinkommensteuer.TabIndex = 7
        Me.cmdEinkommensteuer.Text = "&Einkommensteuertabellen"
        '
        'cmdNettolohn
        '
        Me.cmdNettolohn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNettolohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNettolohn.Location = New System.Drawing.Point(9, 57)
        Me.cmdNettolohn.Name = "cmdNettolohn"
        Me.cmdNettolohn.Size = New System.Drawing.Size(190, 25)
        Me.cmdNettolohn.TabIndex = 1
        Me.cmdNettolohn.Text = "Nettolohn 2005 bis 2009"
        '
        'cmdLStKlassenwahl
        '
        Me.cmdLStKlassenwahl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLStKlassenwahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLStKlassenwahl.Location = New System.Drawing.Point(9, 138)
        Me.cmdLStKlassenwahl.Name = "cmdLStKlassenwahl"
        Me.cmdLStKlassenwahl.Size = New System.Drawing.Size(190, 25)
        Me.cmdLStKlassenwahl.TabIndex = 4
        Me.cmdLStKlassenwahl.Text = "Lohnsteuerklassen&wahl"
        '
        'cmdLohnsteuer
        '
        Me.cmdLohnsteuer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLohnsteuer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLohnsteuer.Location = New System.Drawing.Point(9, 180)
        Me.cmdLohnsteuer.Name = "cmdLohnsteuer"
        Me.cmdLohnsteuer.Size = New System.Drawing.Size(190, 25)
        Me.cmdLohnsteuer.TabIndex = 5
        Me.cmdLohnsteuer.Text = "&Lohnsteuertabellen"
        '
        'cmdVersorgungsfreibetrag
        '
        Me.cmdVersorgungsfreibetrag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVersorgungsfreibetrag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVersorgungsfreibetrag.Location = New System.Drawing.Point(213, 180)
        Me.cmdVersorgungsfreibetrag.Name = "cmdVersorgungsfreibetrag"
        Me.cmdVersorgungsfreibetrag.Size = New System.Drawing.Size(190, 25)
        Me.cmdVersorgungsfreibetrag.TabIndex = 10
        Me.cmdVersorgungsfreibetrag.Text = "&Versorgungsfreibetrag ab 2005"
        '
        'lblÜberschrift
        '
        Me.lblÜberschrift.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblÜberschrift.Location = New System.Drawing.Point(12, 9)
        Me.lblÜberschrift.Name = "lblÜberschrift"
        Me.lblÜberschrift.Size = New System.Drawing.Size(620, 42)
        Me.lblÜberschrift.TabIndex = 2
        Me.lblÜberschrift.Text = "TopTabs 2008"
        Me.lblÜberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbMehr
        '
        Me.gbMehr.Controls.Add(Me.cmdProgrammerläuterungen)
        Me.gbMehr.Controls.Add(Me.cmdProgrammeinstellungen)
        Me.gbMehr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMehr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gbMehr.Location = New System.Drawing.Point(12, 355)
        Me.gbMehr.Name = "gbMehr"
        Me.gbMehr.Size = New System.Drawing.Size(619, 59)
        Me.gbMehr.TabIndex = 1
        Me.gbMehr.TabStop = False
        Me.gbMehr.Text = "Mehr von Kompakt-Rechner"
        '
        'cmdProgrammerläuterungen
        '
        Me.cmdProgrammerläuterungen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProgrammerläuterungen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdProgrammerläuterungen.Location = New System.Drawing.Point(213, 20)
        Me.cmdProgrammerläuterungen.Name = "cmdProgrammerläuterungen"
        Me.cmdProgrammerläuterungen.Size = New System.Drawing.Size(190, 25)
        Me.cmdProgrammerläuterungen.TabIndex = 1
        Me.cmdProgrammerläuterungen.Text = "Programmerl&äuterungen"
        '
        'cmdProgrammeinstellungen
        '
        Me.cmdProgrammeinstellungen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProgrammeinstellungen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdProgrammeinstellungen.Location = New System.Drawing.Point(9, 20)
        Me.cmdProgrammeinstellungen.Name = "cmdProgrammeinstellungen"
        Me.cmdProgrammeinstellungen.Size = New System.Drawing.Size(190, 25)
        Me.cmdProgrammeinstellungen.TabIndex = 0
        Me.cmdProgrammeinstellungen.Text = "Pr&ogrammeinstellungen"
        '
        'lblErläuterung
        '
        Me.lblErläuterung.Location = New System.Drawing.Point(12, 60)
        Me.lblErläuterung.Name = "lblErläuterung"
        Me.lblErläuterung.Size = New System.Drawing.Size(619, 67)
        Me.lblErläuterung.TabIndex = 5
        '
        'cmdSchließen
        '
        Me.cmdSchließen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSchließen.Location = New System.Drawing.Point(21, 420)
        Me.cmdSchließen.Name = "cmdSchließen"
        Me.cmdSchließen.Size = New System.Drawing.Size(190, 25)
        Me.cmdSchließen.TabIndex = 2
        Me.cmdSchließen.Text = "Desktop &schließen"
        '
        'cmdBeenden
        '
        Me.cmdBeenden.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBeenden.Location = New System.Drawing.Point(225, 420)
        Me.cmdBeenden.Name = "cmdBeenden"
        Me.cmdBeenden.Size = New System.Drawing.Size(190, 25)
        Me.cmdBeenden.TabIndex = 3
        Me.cmdBeenden.Text = "&Beenden"
        '
        'frmHauptmenü
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(641, 480)
        Me.Controls.Add(Me.cmdBeenden)
        Me.Controls.Add(Me.cmdSchließen)
        Me.Controls.Add(Me.lblErläuterung)
        Me.Controls.Add(Me.gbMehr)
        Me.Controls.Add(Me.lblÜberschrift)
        Me.Controls.Add(Me.gbAuswahl)
        Me.Name = "frmHauptmenü"
        Me.Controls.SetChildIndex(Me.gbAuswahl, 0)
        Me.Controls.SetChildIndex(Me.lblÜberschrift, 0)
        Me.Controls.SetChildIndex(Me.gbMehr, 0)
        Me.Controls.SetChildIndex(Me.lblErläuterung, 0)
        Me.Controls.SetChildIndex(Me.cmdSchließen, 0)
        Me.Controls.SetChildIndex(Me.cmdBeenden, 0)
        Me.gbAuswahl.ResumeLayout(False)
        Me.gbMehr.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gbAuswahl As System.Windows.Forms.GroupBox
    Friend WithEvents cmdVersorgungsfreibetrag As System.Windows.Forms.Button
    Friend WithEvents cmdLohnsteuer As System.Windows.Forms.Button
    Friend WithEvents cmdLStKlassenwahl As System.Windows.Forms.Button
    Friend WithEvents cmdNettolohn As System.Windows.Forms.Button
    Friend WithEvents cmdEinkommensteuer As System.Windows.Forms.Button
    Friend WithEvents cmdEinkommensteuervor96 As System.Windows.Forms.Button
    Friend WithEvents cmdKindergeld As System.Windows.Forms.Button
    Friend WithEvents cmdLohnpfändung As System.Windows.Forms.Button
    Friend WithEvents lblÜberschrift As System.Windows.Forms.Label
    Friend WithEvents gbMehr As System.Windows.Forms.GroupBox
    Friend WithEvents lblErläuterung As System.Windows.Forms.Label
    Friend WithEvents cmdProgrammerläuterungen As System.Windows.Forms.Button
    Friend WithEvents cmdProgrammeinstellungen As System.Windows.Forms.Button
    Friend WithEvents cmdSchließen As System.Windows.Forms.Button
    Friend WithEvents cmdNettolohnab2010 As System.Windows.Forms.Button
    Friend WithEvents cmgGratifikationab2010 As System.Windows.Forms.Button
    Friend WithEvents cmdMGeld As System.Windows.Forms.Button
    Friend WithEvents cmdLStSonstigeBezüge As System.Windows.Forms.Button
    Friend WithEvents cmgMLohn As System.Windows.Forms.Button
    Friend WithEvents cmdMFristen As System.Windows.Forms.Button
    Friend WithEvents cmdBeenden As System.Windows.Forms.Button
End Class
