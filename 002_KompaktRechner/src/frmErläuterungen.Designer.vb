<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErläuterungen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmErläuterungen))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FensterSchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuÜbersicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAllgemein = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHauptmenü = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.mnuNutzung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImpressum = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 24)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(606, 474)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Url = New System.Uri("C:\Dokumente und Einstellungen\Benutzer\Eigene Dateien\GARROREN.NET\GarroRen\Hilfe" & _
                "\Start.htm", System.UriKind.Absolute)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.mnuTabellen})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(606, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "mnuMain"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FensterSchließenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'FensterSchließenToolStripMenuItem
        '
        Me.FensterSchließenToolStripMenuItem.Name = "FensterSchließenToolStripMenuItem"
        Me.FensterSchließenToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.FensterSchließenToolStripMenuItem.Text = "Fenster schließen"
        '
        'mnuTabellen
        '
        Me.mnuTabellen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuÜbersicht, Me.mnuAllgemein, Me.mnuHauptmenü, Me.mnuNettolohn, Me.mnuGratifikation, Me.mnuLStKlassenwahl, Me.mnuLohnsteuer, Me.mnuPfändung, Me.mnuEinkommensteuer, Me.mnuEStvor96, Me.mnuFamilienleistungsausgleich, Me.mnuVFB, Me.mnuFristen, Me.mnuLohn, Me.mnuGeld, Me.mnuNutzung, Me.mnuImpressum})
        Me.mnuTabellen.Name = "mnuTabellen"
        Me.mnuTabellen.Size = New System.Drawing.Size(58, 20)
        Me.mnuTabellen.Text = "Themen"
        '
        'mnuÜbersicht
        '
        Me.mnuÜbersicht.Name = "mnuÜbersicht"
        Me.mnuÜbersicht.Size = New System.Drawing.Size(257, 22)
        Me.mnuÜbersicht.Text = "Themenübersicht"
        '
        'mnuAllgemein
        '
        Me.mnuAllgemein.Name = "mnuAllgemein"
        Me.mnuAllgemein.Size = New System.Drawing.Size(257, 22)
        Me.mnuAllgemein.Text = "Einführung"
        '
        'mnuHauptmenü
        '
        Me.mnuHauptmenü.Name = "mnuHauptmenü"
        Me.mnuHauptmenü.Size = New System.Drawing.Size(257, 22)
        Me.mnuHauptmenü.Text = "Fenster Desktop"
        '
        'mnuNettolohn
        '
        Me.mnuNettolohn.Name = "mnuNettolohn"
        Me.mnuNettolohn.Size = New System.Drawing.Size(257, 22)
        Me.mnuNettolohn.Text = "Fenster Nettolohn"
        '
        'mnuGratifikation
        '
        Me.mnuGratifikation.Name = "mnuGratifikation"
        Me.mnuGratifikation.Size = New System.Drawing.Size(257, 22)
        Me.mnuGratifikation.Text = "Fenster Gratifikation"
        '
        'mnuLStKlassenwahl
        '
        Me.mnuLStKlassenwahl.Name = "mnuLStKlassenwahl"
        Me.mnuLStKlassenwahl.Size = New System.Drawing.Size(257, 22)
        Me.mnuLStKlassenwahl.Text = "Fenster Lohnsteuerklassenwahl"
        '
        'mnuLohnsteuer
        '
        Me.mnuLohnsteuer.Name = "mnuLohnsteuer"
        Me.mnuLohnsteuer.Size = New System.Drawing.Size(257, 22)
        Me.mnuLohnsteuer.Text = "Fenster Lohnsteuertabellen"
        '
        'mnuPfändung
        '
        Me.mnuPfändung.Name = "mnuPfändung"
        Me.mnuPfändung.Size = New System.Drawing.Size(257, 22)
        Me.mnuPfändung.Text = "Fenster Lohnpfändungstabellen"
        '
        'mnuEinkommensteuer
        '
        Me.mnuEinkommensteuer.Name = "mnuEinkommensteuer"
        Me.mnuEinkommensteuer.Size = New System.Drawing.Size(257, 22)
        Me.mnuEinkommensteuer.Text = "Fenster Einkommensteuertabellen"
        '
        'mnuEStvor96
        '
        Me.mnuEStvor96.Name = "mnuEStvor96"
        Me.mnuEStvor96.Size = New System.Drawing.Size(257, 22)
        Me.mnuEStvor96.Text = "Fenster Einkommensteuertarife"
        '
        'mnuFamilienleistungsausgleich
        '
        Me.mnuFamilienleistungsausgleich.Name = "mnuFamilienleistungsausgleich"
        Me.mnuFamilienleistungsausgleich.Size = New System.Drawing.Size(257, 22)
        Me.mnuFamilienleistungsausgleich.Text = "Fenster Familienleistungsausgleich"
        '
        'mnuVFB
        '
        Me.mnuVFB.Name = "mnuVFB"
        Me.mnuVFB.Size = New System.Drawing.Size(257, 22)
        Me.mnuVFB.Text = "Fenster Versorgungsfreibetrag ab 2005"
        '
        'mnuFristen
        '
        Me.mnuFristen.Name = "mnuFristen"
        Me.mnuFristen.Size = New System.Drawing.Size(257, 22)
        Me.mnuFristen.Text = "Fenster Mutterschaftsfristen"
        '
        'mnuLohn
        '
        Me.mnuLohn.Name = "mnuLohn"
        Me.mnuLohn.Size = New System.Drawing.Size(257, 22)
        Me.mnuLohn.Text = "Fenster Mutterschaftslohn"
        '
        'mnuGeld
        '
        Me.mnuGeld.Name = "mnuGeld"
        Me.mnuGeld.Size = New System.Drawing.Size(257, 22)
        Me.mnuGeld.Text = "Fenster Mutterschaftsgeld"
        '
        'mnuNutzung
        '
        Me.mnuNutzung.Name = "mnuNutzung"
        Me.mnuNutzung.Size = New System.Drawing.Size(257, 22)
        Me.mnuNutzung.Text = "Nutzungsbestimmungen"
        '
        'mnuImpressum
        '
        Me.mnuImpressum.Name = "mnuImpressum"
        Me.mnuImpressum.Size = New System.Drawing.Size(257, 22)
        Me.mnuImpressum.Text = "Impressum"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(496, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'frmErläuterungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 498)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmErläuterungen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Erläuterungen"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FensterSchließenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAllgemein As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEinkommensteuer As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEStvor96 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHauptmenü As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFamilienleistungsausgleich As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuGratifikation As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLStKlassenwahl As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLohnsteuer As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPfändung As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNettolohn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVFB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNutzung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImpressum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents mnuTabellen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuÜbersicht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFristen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLohn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuGeld As System.Windows.Forms.ToolStripMenuItem
End Class
