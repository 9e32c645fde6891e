' Declares the controls of a form derived from Standartformular as WithEvents fields, so any
' method of the class can attach to their events with a Handles clause. The constructor builds
' them through InitializeComponent, and Dispose releases the components container before handing
' off to the base form.
Partial Public Class frmLohnsteuer
    Inherits Standartformular

    Private Währung As String
    Friend WithEvents gbEinkommen As System.Windows.Forms.GroupBox
    Friend WithEvents cbZeitraum As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sbJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblJahr As System.Windows.Forms.Label
    Friend WithEvents sbKinder As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblWährung1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbStKl As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents chkKiSt As System.Windows.Forms.CheckBox
    Friend WithEvents chkSolZ As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents itxtBrutto As IntelliText.IntelliText
    Friend WithEvents txtGrenz As System.Windows.Forms.TextBox
    Friend WithEvents txtDurchschnitt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtKiSt As System.Windows.Forms.TextBox
    Friend WithEvents txtSolZ As System.Windows.Forms.TextBox
    Friend WithEvents txtLohnsteuer As System.Windows.Forms.TextBox
    Friend WithEvents lblWährung2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblWährung5 As System.Windows.Forms.Label
    Friend WithEvents lblWährung4 As System.Windows.Forms.Label
    Friend WithEvents lblWährung3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblKiSt As System.Windows.Forms.Label
    Friend WithEvents lblSolZ As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtMaßstab6 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaßstab5 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaßstab4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaßstab3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaßstab2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaßstab1 As System.Windows.Forms.TextBox
    Friend WithEvents txtKiSt6 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds components owned by the form; it stays Nothing unless InitializeComponent assigns it,
    ''' which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        ' Must run before any control field is touched, since every WithEvents field above is
        ' Nothing until it is assigned here.
        Me.InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False when the runtime finalizes the form rather than code calling Dispose;
        ' other managed objects may already be gone then, so the container is released only on an
        ' explicit dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not the container was released, so the base form always frees its own
        ' window and resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
