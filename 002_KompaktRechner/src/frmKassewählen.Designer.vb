<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKassewählen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKassewählen))
        Me.lblText = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbKasse = New System.Windows.Forms.ComboBox()
        Me.cmdAbbrechen = New System.Windows.Forms.Button()
        Me.cmdSpeichern = New System.Windows.Forms.Button()
        Me.lblStand = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(12, 22)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(310, 134)
        Me.lblText.TabIndex = 2
        Me.lblText.Text = resources.GetString("lblText.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 191)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Bitte wählen Sie eine Krankenkasse aus:"
        '
        'cbKasse
        '
        Me.cbKasse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKasse.FormattingEnabled = True
        Me.cbKasse.Location = New System.Drawing.Point(15, 220)
        Me.cbKasse.Name = "cbKasse"
        Me.cbKasse.Size = New System.Drawing.Size(262, 21)
        Me.cbKasse.TabIndex = 4
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbbrechen.Location = New System.Drawing.Point(186, 277)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.Size = New System.Drawing.Size(136, 25)
        Me.cmdAbbrechen.TabIndex = 16
        Me.cmdAbbrechen.Text = "&Abbrechen"
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpeichern.Location = New System.Drawing.Point(15, 277)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(136, 25)
        Me.cmdSpeichern.TabIndex = 15
        Me.cmdSpeichern.Text = "&Übernehmen"
        '
        'lblStand
        '
        Me.lblStand.AutoSize = True
        Me.lblStand.Location = New System.Drawing.Point(12, 165)
        Me.lblStand.Name = "lblStand"
        Me.lblStand.Size = New System.Drawing.Size(95, 13)
        Me.lblStand.TabIndex = 17
        Me.lblStand.Text = "Stand: 11.09.2006"
        '
        'frmKassewählen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 316)
        Me.Controls.Add(Me.lblStand)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.cbKasse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKassewählen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmKassewählen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbKasse As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAbbrechen As System.Windows.Forms.Button
    Friend WithEvents cmdSpeichern As System.Windows.Forms.Button
    Friend WithEvents lblStand As System.Windows.Forms.Label
End Class
