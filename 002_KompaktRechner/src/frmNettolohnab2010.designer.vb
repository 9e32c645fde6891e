Partial Public Class frmNettolohnab2010
    Inherits Standartformular

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rbVBez As System.Windows.Forms.RadioButton
    Friend WithEvents rbArbeitslohn As System.Windows.Forms.RadioButton
    Friend WithEvents lblBezugsdauerMonate As System.Windows.Forms.Label
    Friend WithEvents lblWährungSonderzahlungen As System.Windows.Forms.Label
    Friend WithEvents itxtVBEZS As IntelliText.IntelliText
    Friend WithEvents lblSonderzahlungenErstjahr As System.Windows.Forms.Label
    Friend WithEvents sbZMVB As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblWährungErstmonat As System.Windows.Forms.Label
    Friend WithEvents itxtBetragErstmonat As IntelliText.IntelliText
    Friend WithEvents lblBetragErstmonat As System.Windows.Forms.Label
    Friend WithEvents sbVFBJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLaufzeitbeginn As System.Windows.Forms.Label
    Friend WithEvents lblBezugsdauer As System.Windows.Forms.Label
    Friend WithEvents lblWährungVBez As System.Windows.Forms.Label
    Friend WithEvents itxtVBEZ As IntelliText.IntelliText
    Friend WithEvents lblWährungArbeitslohn As System.Windows.Forms.Label
    Friend WithEvents itxtBrutto As IntelliText.IntelliText
    Friend WithEvents cbKrankenversicherung As System.Windows.Forms.ComboBox
    Friend WithEvents itxtKV As IntelliText.IntelliText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbBundesländer As System.Windows.Forms.ComboBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents rbRVPrivat As System.Windows.Forms.RadioButton
    Friend WithEvents rbRVGesetzlich As System.Windows.Forms.RadioButton
    Friend WithEvents lblBeiträgeKrankenversicherung As System.Windows.Forms.Label
    Friend WithEvents lblKrankenversicherung As System.Windows.Forms.Label
    Friend WithEvents lblBundesländer As System.Windows.Forms.Label
    Friend WithEvents lblRentenversicherung As System.Windows.Forms.Label
    Friend WithEvents txtFaktor As System.Windows.Forms.TextBox
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents lblFaktor As System.Windows.Forms.Label
    Friend WithEvents sbJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkDezember As System.Windows.Forms.CheckBox
    Friend WithEvents chkÜbergangsregelung As System.Windows.Forms.CheckBox
    Friend WithEvents lblEuroVKVLZZ As System.Windows.Forms.Label
    Friend WithEvents txtVKVLZZ As System.Windows.Forms.TextBox
    Friend WithEvents lblVKVLZZ As System.Windows.Forms.Label
    Friend WithEvents itxtKVZ As IntelliText.IntelliText
    Friend WithEvents lblKVZProzent As System.Windows.Forms.Label
    Friend WithEvents lblKVZ As System.Windows.Forms.Label

    Public Sub New()
        starter = True
        InitializeComponent()
    End Sub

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
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rbMinijob800ohneRV As System.Windows.Forms.RadioButton
    Friend WithEvents rbMinijob800alle As System.Windows.Forms.RadioButton
End Class
