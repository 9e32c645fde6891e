Partial Class frmEinkommensteuer
    Inherits Standartformular

    Public Sub New()
        InitializeComponent()
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gbEinkommen As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents itxtEinkommen As IntelliText.IntelliText
    Friend WithEvents lblTarif As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbSplitting As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrund As System.Windows.Forms.RadioButton
    Friend WithEvents sbJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblJahr As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents sbKinderFB As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents itxtKinderFB As IntelliText.IntelliText
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents itxtBetreuFB As IntelliText.IntelliText
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents sbBetreuFB As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents itxtKindergeld As IntelliText.IntelliText
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents sbKindergeld As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtGrenz As System.Windows.Forms.TextBox
    Friend WithEvents txtDurchschnitt As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtKiSt As System.Windows.Forms.TextBox
    Friend WithEvents txtSolZ As System.Windows.Forms.TextBox
    Friend WithEvents txtEinkommensteuer As System.Windows.Forms.TextBox
    Friend WithEvents chkKiSt As System.Windows.Forms.CheckBox
    Friend WithEvents chkSolZ As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rbKiSt9 As System.Windows.Forms.RadioButton
    Friend WithEvents rbKiSt8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtBetreuFB As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtKinderFB As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtKindergeld As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtDifferenz As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtMaßstab As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtBemGrdl As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtEStVoll As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents itxtSummeEinkünfte As IntelliText.IntelliText
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents itxtGewinneinkünfte As IntelliText.IntelliText
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents gbEntlastunsbetrag As System.Windows.Forms.GroupBox
    Friend WithEvents lblEuro As System.Windows.Forms.Label
    Friend WithEvents txtEntlastungsbetrag As System.Windows.Forms.TextBox
    Friend WithEvents lblEntlastungsbetrag As System.Windows.Forms.Label
    Friend WithEvents txtAnteilGewinneinkünfte As System.Windows.Forms.TextBox
    Friend WithEvents lblAnteilGewinneinkünfte As System.Windows.Forms.Label
    Friend WithEvents lblProzent As System.Windows.Forms.Label
    Friend WithEvents rbKinderzahlKinderFB As System.Windows.Forms.RadioButton
    Friend WithEvents rbBetragKinderFB As System.Windows.Forms.RadioButton
    Friend WithEvents rbBetragKiGeld As System.Windows.Forms.RadioButton
    Friend WithEvents rbKinderzahlKiGeld As System.Windows.Forms.RadioButton
    Friend WithEvents rbBetragBetreuFB As System.Windows.Forms.RadioButton
    Friend WithEvents rbKinderzahlBetreuFB As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
