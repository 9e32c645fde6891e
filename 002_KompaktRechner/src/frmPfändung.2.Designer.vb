Partial Class frmPfändung
    Inherits Standartformular

#Region " Windows Form Designer generated code "

    Friend WithEvents txtSummePfändbar As System.Windows.Forms.TextBox
    Friend WithEvents txtSummeUnpfändbar As System.Windows.Forms.TextBox
    Friend WithEvents txtZehntelPfändbar As System.Windows.Forms.TextBox
    Friend WithEvents txtFreibetrag2 As System.Windows.Forms.TextBox
    Friend WithEvents txtÜberbetrag As System.Windows.Forms.TextBox
    Friend WithEvents txtAbs1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAbrundBetrag As System.Windows.Forms.TextBox
    Friend WithEvents txtRund As System.Windows.Forms.TextBox
    Friend WithEvents txtVoll As System.Windows.Forms.TextBox
    Friend WithEvents txtHöchstbetrag As System.Windows.Forms.TextBox
    Friend WithEvents txtNetto As System.Windows.Forms.TextBox
    Friend WithEvents txtMaßgebNetto As System.Windows.Forms.TextBox
    Friend WithEvents txtMehrarbeit As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtWeihnacht As System.Windows.Forms.TextBox
    Friend WithEvents itxtEinkommen As IntelliText.IntelliText
    Friend WithEvents cbGültigkeit As System.Windows.Forms.ComboBox
    Friend WithEvents cbPersonen As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ekKleiner0 As System.Windows.Forms.Label
    Friend WithEvents ekKleiner As System.Windows.Forms.Label
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents itxtEk As IntelliText.IntelliText
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ekKleiner5 As System.Windows.Forms.Label
    Friend WithEvents ekKleiner4 As System.Windows.Forms.Label
    Friend WithEvents ekKleiner3 As System.Windows.Forms.Label
    Friend WithEvents ekKleiner2 As System.Windows.Forms.Label
    Friend WithEvents ekKleiner1 As System.Windows.Forms.Label
    Friend WithEvents ekGross As System.Windows.Forms.Label
    Friend WithEvents lblEk As System.Windows.Forms.Label
    Friend WithEvents ekGross5 As System.Windows.Forms.Label
    Friend WithEvents ekGross4 As System.Windows.Forms.Label
    Friend WithEvents ekGross3 As System.Windows.Forms.Label
    Friend WithEvents ekGross2 As System.Windows.Forms.Label
    Friend WithEvents ekGross1 As System.Windows.Forms.Label
    Friend WithEvents ekGross0 As System.Windows.Forms.Label
    Friend WithEvents ek5 As System.Windows.Forms.Label
    Friend WithEvents ek4 As System.Windows.Forms.Label
    Friend WithEvents ek3 As System.Windows.Forms.Label
    Friend WithEvents ek2 As System.Windows.Forms.Label
    Friend WithEvents ek1 As System.Windows.Forms.Label
    Friend WithEvents ek0 As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
#End Region

End Class
