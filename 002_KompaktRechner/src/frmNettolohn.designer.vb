Partial Class frmNettolohn
    Inherits Standartformular

    Public Sub New()
        starter = True
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbStKl As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtSummeAbzüge As System.Windows.Forms.TextBox
    Friend WithEvents chkKiGeld As System.Windows.Forms.CheckBox
    Friend WithEvents lblKigeldWährung As System.Windows.Forms.Label
    Friend WithEvents txtKindergeld As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbPVSatz2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbPVSatz1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkPflegeV As System.Windows.Forms.CheckBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtPflegeVAGA As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtPflegeV As System.Windows.Forms.TextBox
    Friend WithEvents txtPflegeVGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cbZielbetrag As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents itxtZielbetrag As IntelliText.IntelliText
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdBerechnen As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sbKV As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rbMinijob800ohneRV As System.Windows.Forms.RadioButton
    Friend WithEvents rbMinijob800alle As System.Windows.Forms.RadioButton
    Friend WithEvents chkMinijob800 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents itxtAndDV As IntelliText.IntelliText
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents itxtAbweichEntgelt As IntelliText.IntelliText
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents sbKinderFB As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTarif As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rbBesondere As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllgemeine As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents itxtHinzu As IntelliText.IntelliText
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbVBez As System.Windows.Forms.RadioButton
    Friend WithEvents rbArbeitslohn As System.Windows.Forms.RadioButton
    Friend WithEvents lblBezugsdauerMonate As Label
    Friend WithEvents lblWährungSonderzahlungen As Label
    Friend WithEvents itxtVBEZS As IntelliText.IntelliText
    Friend WithEvents lblSonderzahlungenErstjahr As Label
    Friend WithEvents sbZMVB As NumericUpDown
    Friend WithEvents lblWährungErstmonat As Label
    Friend WithEvents itxtBetragErstmonat As IntelliText.IntelliText
    Friend WithEvents lblBetragErstmonat As Label
    Friend WithEvents sbVFBJahr As NumericUpDown
    Friend WithEvents lblLaufzeitbeginn As Label
    Friend WithEvents lblBezugsdauer As Label
    Friend WithEvents lblWährungVBez As Label
    Friend WithEvents itxtVBEZ As IntelliText.IntelliText
    Friend WithEvents lblWährungArbeitslohn As Label
    Friend WithEvents itxtBrutto As IntelliText.IntelliText
    Friend WithEvents pHj As System.Windows.Forms.Panel
    Friend WithEvents rbHj2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHj1 As System.Windows.Forms.RadioButton
    Friend WithEvents pMinijob2006 As System.Windows.Forms.Panel
    Friend WithEvents rbMinijob20062 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMinijob20061 As System.Windows.Forms.RadioButton

End Class
