<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Standartformular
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Standartformular))
    Me.Status = New System.Windows.Forms.StatusStrip()
    Me.StatusPanelLabel = New System.Windows.Forms.ToolStripStatusLabel()
    Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
    Me.mnuMain = New System.Windows.Forms.MenuStrip()
    Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuNeu = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuÖffnen = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.mnuSpeichern = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuSpeichernunter = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.mnuDrucken = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuSchließen = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuBeenden = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuTabellen = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuHauptmenü = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuNettolohnab2010 = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuNettolohn = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuGratifikation = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuLStKlassenwahl = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuLohnsteuer = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuPfändung = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuEinkommensteuer = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuEStvor96 = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFamilienleistungsausgleich = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuVFB = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFristen = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuLohn = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuGeld = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFensterErläuterungen = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuSozialversicherungAktuell = New System.Windows.Forms.ToolStripMenuItem()
    Me.MainToolbar = New System.Windows.Forms.ToolStrip()
    Me.tbNeu = New System.Windows.Forms.ToolStripButton()
    Me.tbÖffnen = New System.Windows.Forms.ToolStripButton()
    Me.tbSpeichern = New System.Windows.Forms.ToolStripButton()
    Me.tbDrucken = New System.Windows.Forms.ToolStripButton()
    Me.dSpeichern = New System.Windows.Forms.SaveFileDialog()
    Me.dÖffnen = New System.Windows.Forms.OpenFileDialog()
    Me.Seite = New System.Drawing.Printing.PrintDocument()
    Me.DruckerEinstellungen = New System.Windows.Forms.PrintDialog()
    Me.TestVorschau = New System.Windows.Forms.PrintPreviewDialog()
    Me.Status.SuspendLayout()
    Me.mnuMain.SuspendLayout()
    Me.MainToolbar.SuspendLayout()
    Me.SuspendLayout()
    '
    'Status
    '
    Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusPanelLabel, Me.lblStatus})
    Me.Status.Location = New System.Drawing.Point(0, 521)
    Me.Status.Name = "Status"
    Me.Status.Size = New System.Drawing.Size(804, 22)
    Me.Status.SizingGrip = False
    Me.Status.TabIndex = 0
    Me.Status.Text = "StatusStrip1"
    '
    'StatusPanelLabel
    '
    Me.StatusPanelLabel.Name = "StatusPanelLabel"
    Me.StatusPanelLabel.Size = New System.Drawing.Size(0, 17)
    '
    'lblStatus
    '
    Me.lblStatus.Name = "lblStatus"
    Me.lblStatus.Size = New System.Drawing.Size(0, 17)
    '
    'mnuMain
    '
    Me.mnuMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
    Me.mnuMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.mnuMain.ImageScalingSize = New System.Drawing.Size(120, 20)
    Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuTabellen, Me.mnuHilfe})
    Me.mnuMain.Location = New System.Drawing.Point(0, 0)
    Me.mnuMain.Name = "mnuMain"
    Me.mnuMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
    Me.mnuMain.Size = New System.Drawing.Size(804, 24)
    Me.mnuMain.TabIndex = 1
    Me.mnuMain.Text = "mnuMain"
    '
    'mnuDatei
    '
    Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNeu, Me.mnuÖffnen, Me.ToolStripSeparator2, Me.mnuSpeichern, Me.mnuSpeichernunter, Me.ToolStripSeparator1, Me.mnuDrucken, Me.mnuSchließen, Me.mnuBeenden})
    Me.mnuDatei.Name = "mnuDatei"
    Me.mnuDatei.Size = New System.Drawing.Size(46, 20)
    Me.mnuDatei.Text = "&Datei"
    '
    'mnuNeu
    '
    Me.mnuNeu.Name = "mnuNeu"
    Me.mnuNeu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
    Me.mnuNeu.Size = New System.Drawing.Size(180, 22)
    Me.mnuNeu.Text = "&Neu"
    '
    'mnuÖffnen
    '
    Me.mnuÖffnen.Name = "mnuÖffnen"
    Me.mnuÖffnen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
    Me.mnuÖffnen.Size = New System.Drawing.Size(180, 22)
    Me.mnuÖffnen.Text = "Öffnen"
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
    '
    'mnuSpeichern
    '
    Me.mnuSpeichern.Name = "mnuSpeichern"
    Me.mnuSpeichern.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
    Me.mnuSpeichern.Size = New System.Drawing.Size(180, 22)
    Me.mnuSpeichern.Text = "&Speichern"
    '
    'mnuSpeichernunter
    '
    Me.mnuSpeichernunter.Name = "mnuSpeichernunter"
    Me.mnuSpeichernunter.Size = New System.Drawing.Size(180, 22)
    Me.mnuSpeichernunter.Text = "Speichern &unter..."
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
    '
    'mnuDrucken
    '
    Me.mnuDrucken.Name = "mnuDrucken"
    Me.mnuDrucken.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
    Me.mnuDrucken.Size = New System.Drawing.Size(180, 22)
    Me.mnuDrucken.Text = "Drucken"
    '
    'mnuSchließen
    '
    Me.mnuSchließen.Name = "mnuSchließen"
    Me.mnuSchließen.Size = New System.Drawing.Size(180, 22)
    Me.mnuSchließen.Text = "Fenster &schließen"
    '
    'mnuBeenden
    '
    Me.mnuBeenden.Name = "mnuBeenden"
    Me.mnuBeenden.Size = New System.Drawing.Size(180, 22)
    Me.mnuBeenden.Text = "Programm &beenden"
    '
    'mnuTabellen
    '
    Me.mnuTabellen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHauptmenü, Me.mnuNettolohnab2010, Me.mnuNettolohn, Me.mnuGratifikation, Me.mnuLStKlassenwahl, Me.mnuLohnsteuer, Me.mnuPfändung, Me.mnuEinkommensteuer, Me.mnuEStvor96, Me.mnuFamilienleistungsausgleich, Me.mnuVFB, Me.mnuFristen, Me.mnuLohn, Me.mnuGeld})
    Me.mnuTabellen.Name = "mnuTabellen"
    Me.mnuTabellen.Size = New System.Drawing.Size(57, 20)
    Me.mnuTabellen.Text = "Fenster"
    '
    'mnuHauptmenü
    '
    Me.mnuHauptmenü.Name = "mnuHauptmenü"
    Me.mnuHauptmenü.Size = New System.Drawing.Size(253, 22)
    Me.mnuHauptmenü.Text = "Desktop"
    '
    'mnuNettolohnab2010
    '
    Me.mnuNettolohnab2010.Name = "mnuNettolohnab2010"
    Me.mnuNettolohnab2010.Size = New System.Drawing.Size(253, 22)
    Me.mnuNettolohnab2010.Text = "&Nettolohn ab 2010"
    '
    'mnuNettolohn
    '
    Me.mnuNettolohn.Name = "mnuNettolohn"
    Me.mnuNettolohn.Size = New System.Drawing.Size(253, 22)
    Me.mnuNettolohn.Text = "Nettolohn 2005 bis 2009"
    '
    'mnuGratifikation
    '
    Me.mnuGratifikation.Name = "mnuGratifikation"
    Me.mnuGratifikation.Size = New System.Drawing.Size(253, 22)
    Me.mnuGratifikation.Text = "&Gratifikation"
    '
    'mnuLStKlassenwahl
    '
    Me.mnuLStKlassenwahl.Name = "mnuLStKlassenwahl"
    Me.mnuLStKlassenwahl.Size = New System.Drawing.Size(253, 22)
    Me.mnuLStKlassenwahl.Text = "Lohnsteuerklassen&wahl "
    '
    'mnuLohnsteuer
    '
    Me.mnuLohnsteuer.Name = "mnuLohnsteuer"
    Me.mnuLohnsteuer.Size = New System.Drawing.Size(253, 22)
    Me.mnuLohnsteuer.Text = "&Lohnsteuertabellen"
    '
    'mnuPfändung
    '
    Me.mnuPfändung.Name = "mnuPfändung"
    Me.mnuPfändung.Size = New System.Drawing.Size(253, 22)
    Me.mnuPfändung.Text = "Lohnpfän&dungstabellen"
    '
    'mnuEinkommensteuer
    '
    Me.mnuEinkommensteuer.Name = "mnuEinkommensteuer"
    Me.mnuEinkommensteuer.Size = New System.Drawing.Size(253, 22)
    Me.mnuEinkommensteuer.Text = "&Einkommensteuertabellen"
    '
    'mnuEStvor96
    '
    Me.mnuEStvor96.Name = "mnuEStvor96"
    Me.mnuEStvor96.Size = New System.Drawing.Size(253, 22)
    Me.mnuEStvor96.Text = "Einkommensteuer&tarife 1958-2007"
    '
    'mnuFamilienleistungsausgleich
    '
    Me.mnuFamilienleistungsausgleich.Name = "mnuFamilienleistungsausgleich"
    Me.mnuFamilienleistungsausgleich.Size = New System.Drawing.Size(253, 22)
    Me.mnuFamilienleistungsausgleich.Text = "&Familienleistungsausgleich"
    '
    'mnuVFB
    '
    Me.mnuVFB.Name = "mnuVFB"
    Me.mnuVFB.Size = New System.Drawing.Size(253, 22)
    Me.mnuVFB.Text = "&Versorgungsfreibetrag ab 2005"
    '
    'mnuFristen
    '
    Me.mnuFristen.Name = "mnuFristen"
    Me.mnuFristen.Size = New System.Drawing.Size(253, 22)
    Me.mnuFristen.Text = "&Mutterschutzfristen"
    '
    'mnuLohn
    '
    Me.mnuLohn.Name = "mnuLohn"
    Me.mnuLohn.Size = New System.Drawing.Size(253, 22)
    Me.mnuLohn.Text = "M&utterschaftslohn"
    '
    'mnuGeld
    '
    Me.mnuGeld.Name = "mnuGeld"
    Me.mnuGeld.Size = New System.Drawing.Size(253, 22)
    Me.mnuGeld.Text = "Mutte&rschaftsgeld"
    '
    'mnuHilfe
    '
    Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFensterErläuterungen, Me.mnuSozialversicherungAktuell})
    Me.mnuHilfe.Name = "mnuHilfe"
    Me.mnuHilfe.Size = New System.Drawing.Size(24, 20)
    Me.mnuHilfe.Text = "&?"
    '
    'mnuFensterErläuterungen
    '
    Me.mnuFensterErläuterungen.Name = "mnuFensterErläuterungen"
    Me.mnuFensterErläuterungen.ShortcutKeys = System.Windows.Forms.Keys.F1
    Me.mnuFensterErläuterungen.Size = New System.Drawing.Size(159, 22)
    Me.mnuFensterErläuterungen.Text = "Hilfethemen"
    '
    'mnuSozialversicherungAktuell
    '
    Me.mnuSozialversicherungAktuell.Name = "mnuSozialversicherungAktuell"
    Me.mnuSozialversicherungAktuell.Size = New System.Drawing.Size(159, 22)
    Me.mnuSozialversicherungAktuell.Text = "SV aktualisieren "
    '
    'MainToolbar
    '
    Me.MainToolbar.BackColor = System.Drawing.SystemColors.Control
    Me.MainToolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbNeu, Me.tbÖffnen, Me.tbSpeichern, Me.tbDrucken})
    Me.MainToolbar.Location = New System.Drawing.Point(0, 24)
    Me.MainToolbar.Name = "MainToolbar"
    Me.MainToolbar.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
    Me.MainToolbar.Size = New System.Drawing.Size(804, 25)
    Me.MainToolbar.TabIndex = 2
    Me.MainToolbar.Text = "ToolStrip1"
    '
    'tbNeu
    '
    Me.tbNeu.Image = CType(resources.GetObject("tbNeu.Image"), System.Drawing.Image)
    Me.tbNeu.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tbNeu.Name = "tbNeu"
    Me.tbNeu.Size = New System.Drawing.Size(49, 22)
    Me.tbNeu.Text = "&Neu"
    '
    'tbÖffnen
    '
    Me.tbÖffnen.Image = CType(resources.GetObject("tbÖffnen.Image"), System.Drawing.Image)
    Me.tbÖffnen.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tbÖffnen.Name = "tbÖffnen"
    Me.tbÖffnen.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
    Me.tbÖffnen.Size = New System.Drawing.Size(64, 22)
    Me.tbÖffnen.Text = "Öffnen"
    '
    'tbSpeichern
    '
    Me.tbSpeichern.Image = CType(resources.GetObject("tbSpeichern.Image"), System.Drawing.Image)
    Me.tbSpeichern.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tbSpeichern.Name = "tbSpeichern"
    Me.tbSpeichern.Size = New System.Drawing.Size(79, 22)
    Me.tbSpeichern.Text = "&Speichern"
    '
    'tbDrucken
    '
    Me.tbDrucken.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
    Me.tbDrucken.Image = CType(resources.GetObject("tbDrucken.Image"), System.Drawing.Image)
    Me.tbDrucken.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tbDrucken.Name = "tbDrucken"
    Me.tbDrucken.Size = New System.Drawing.Size(71, 22)
    Me.tbDrucken.Text = "Drucken"
    '
    'dSpeichern
    '
    Me.dSpeichern.DefaultExt = "xml"
    Me.dSpeichern.Filter = "xml-Dateien|*.xml"
    Me.dSpeichern.Title = "Datei speichern unter"
    '
    'dÖffnen
    '
    Me.dÖffnen.Filter = "xml-Dateien|*.xml"
    Me.dÖffnen.Title = "Datei öffnen"
    '
    'Seite
    '
    Me.Seite.DocumentName = "Dokument"
    '
    'DruckerEinstellungen
    '
    Me.DruckerEinstellungen.AllowPrintToFile = False
    Me.DruckerEinstellungen.Document = Me.Seite
    Me.DruckerEinstellungen.PrintToFile = False
    Me.DruckerEinstellungen.UseEXDialog = True
    '
    'TestVorschau
    '
    Me.TestVorschau.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.TestVorschau.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.TestVorschau.ClientSize = New System.Drawing.Size(400, 300)
    Me.TestVorschau.Document = Me.Seite
    Me.TestVorschau.Enabled = True
    Me.TestVorschau.Icon = CType(resources.GetObject("TestVorschau.Icon"), System.Drawing.Icon)
    Me.TestVorschau.Name = "TestVorschau"
    Me.TestVorschau.Visible = False
    '
    'Standartformular
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
    Me.ClientSize = New System.Drawing.Size(804, 543)
    Me.Controls.Add(Me.MainToolbar)
    Me.Controls.Add(Me.Status)
    Me.Controls.Add(Me.mnuMain)
    Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.MainMenuStrip = Me.mnuMain
    Me.MaximizeBox = False
    Me.Name = "Standartformular"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Status.ResumeLayout(False)
    Me.Status.PerformLayout()
    Me.mnuMain.ResumeLayout(False)
    Me.mnuMain.PerformLayout()
    Me.MainToolbar.ResumeLayout(False)
    Me.MainToolbar.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Public WithEvents mnuFristen As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuLohn As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuGeld As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents Status As System.Windows.Forms.StatusStrip
  Friend WithEvents StatusPanelLabel As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
  Public WithEvents mnuDatei As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuDrucken As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuSchließen As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuTabellen As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuHilfe As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuBeenden As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuHauptmenü As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuLohnsteuer As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuVFB As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuLStKlassenwahl As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuNettolohn As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuEinkommensteuer As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuEStvor96 As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuFamilienleistungsausgleich As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuPfändung As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Public WithEvents mnuFensterErläuterungen As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuNeu As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MainToolbar As System.Windows.Forms.ToolStrip
  Friend WithEvents tbNeu As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbSpeichern As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbDrucken As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents mnuSpeichern As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents dSpeichern As System.Windows.Forms.SaveFileDialog
  Friend WithEvents mnuSpeichernunter As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuÖffnen As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents dÖffnen As System.Windows.Forms.OpenFileDialog
  Friend WithEvents tbÖffnen As System.Windows.Forms.ToolStripButton
  Friend WithEvents Seite As System.Drawing.Printing.PrintDocument
  Friend WithEvents DruckerEinstellungen As System.Windows.Forms.PrintDialog
  Friend WithEvents TestVorschau As System.Windows.Forms.PrintPreviewDialog
  Public WithEvents mnuNettolohnab2010 As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuGratifikation As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuSozialversicherungAktuell As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuMain As System.Windows.Forms.MenuStrip
End Class
