' Declares the fields of a Windows Forms form that inherits Standartformular. Most fields are
' controls declared WithEvents, so handler methods can bind to their events through Handles
' clauses: text boxes, check boxes, radio buttons, combo boxes, a numeric spinner, panels, labels
' and a tab control with two pages. A few private Byte, Double, Boolean and Object fields hold
' values for the form's own use. Because the class is Partial, these declarations merge with the
' class's other partial declarations into one type.
Imports IntelliText
Partial Public Class frmNettolohn
    Inherits Standartformular
    ''' <summary>
    ''' As a Byte, Land holds 0 to 255 and starts at 0; converting a value outside that range into
    ''' it raises an OverflowException at run time.
    ''' </summary>
    Private Land As Byte
    ''' <summary>
    ''' All five are typed Object, so each starts as Nothing and any operation on them is bound at
    ''' run time, with type errors surfacing only when that code runs.
    ''' </summary>
    Private Tage, Bruttolohn, Entgelt, EntgeltAndDV, MinijobEntgelt As Object
    ''' <summary>
    ''' These two rates are Double and start at 0.0 until assigned.
    ''' </summary>
    Private BeitragssatzPVlok, BeitragssatzPV2lok As Double
    ''' <summary>
    ''' Like the amounts above, these three are Object and start as Nothing.
    ''' </summary>
    Private Ziel, ZielPlus, ZielMinus As Object


#Disable Warning IDE1006 ' we are not interested in naming convention checks for this auto-generated section
    ''' <summary>
    ''' Reassigning a WithEvents field moves its Handles subscriptions to the new instance, and
    ''' setting it to Nothing removes them.
    ''' </summary>
    Friend WithEvents cmdKasse As Button
#Enable Warning IDE1006 ' re-enable warnings

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Starts False, as every Boolean field does, until code sets it.
    ''' </summary>
    Private starter As Boolean
    ''' <summary>
    ''' In the Windows Forms designer pattern this container collects non-visual components so they
    ''' are disposed together with the form; it stays Nothing until something creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#Disable Warning IDE1006 ' Naming Styles
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Typed with the full name IntelliText.IntelliText, a control class from the imported
    ''' IntelliText namespace rather than a System.Windows.Forms type.
    ''' </summary>
    Friend WithEvents itxtFreibetrag As IntelliText.IntelliText
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbZeitraum As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown returns its Value as Decimal, kept between its Minimum and Maximum, so any
    ''' integer use of it needs a conversion.
    ''' </summary>
    Friend WithEvents sbJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblJahr As System.Windows.Forms.Label
    Friend WithEvents chkLohnsteuer As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtLSt As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtSolZ As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtKiSt As System.Windows.Forms.TextBox
    Friend WithEvents txtSummeSteuer As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents chkKiSt As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents rbKiSt9 As System.Windows.Forms.RadioButton
    Friend WithEvents rbKiSt8 As System.Windows.Forms.RadioButton
    Friend WithEvents chkSolZ As System.Windows.Forms.CheckBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtLohnkosten As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtAuszahlung As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtNettolohn As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtSummeAGAN As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtSummeAGA As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtSummeSV As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtKVSonderbeitragGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtKrankenVGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtALUGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtRentenVGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtKrankenVAGA As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtALUAGA As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtRentenVAGA As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtKVSonderbeitrag As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtKrankenV As System.Windows.Forms.TextBox
    Friend WithEvents chkKrankenV As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtALU As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtRentenV As System.Windows.Forms.TextBox
    Friend WithEvents chkALU As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents chkRentenV As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Despite its txt prefix this field is a Label, so the text it shows cannot be edited by the
    ''' user.
    ''' </summary>
    Friend WithEvents txtGesamtAnteil As System.Windows.Forms.Label
    Friend WithEvents chkAltersEB As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' The field name contains ä, which Visual Basic allows in identifiers.
    ''' </summary>
    Friend WithEvents cbBundesländer As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label71 As Label
    Friend WithEvents txtBBGPV As TextBox
    Friend WithEvents Label72 As Label
    Friend WithEvents txtBBGAV As TextBox
    Friend WithEvents Label73 As Label
    Friend WithEvents txtBBGRV As TextBox
    Friend WithEvents Label74 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents txtKVSonderbeitragSatz As TextBox
    Friend WithEvents Label77 As Label
    Friend WithEvents txtBSatzPV As TextBox
    Friend WithEvents Label78 As Label
    Friend WithEvents txtBSatzAV As TextBox
    Friend WithEvents Label79 As Label
    Friend WithEvents txtBSatzRV As TextBox
    Friend WithEvents Label80 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents txtBemGKV As TextBox
    Friend WithEvents Label84 As Label
    Friend WithEvents txtBemGAV As TextBox
    Friend WithEvents Label85 As Label
End Class
