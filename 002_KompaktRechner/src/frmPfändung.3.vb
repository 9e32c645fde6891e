' Declares a Windows Forms dialog derived from KompaktRechner.Standartformular. The constructor
' builds its controls through InitializeComponent, and Dispose frees the designer's component
' container before the base class cleans up. The WithEvents fields hold its group boxes, labels,
' combo box, text box and IntelliText inputs. The private fields keep amounts as late-bound Object
' values, plus Byte, Integer and Double counters shared by the class's members.
Partial Public Class frmPfändung
    Inherits KompaktRechner.Standartformular

    ''' <summary>
    ''' Only InitializeComponent runs here, so the WithEvents control fields stay Nothing unless
    ''' that call assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer, and then managed objects must
        ' not be touched. The Nothing check covers a form that never created a component
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the base form's resources are released whether or
        ' not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, Handles clauses bind to whichever control the field
    ''' holds. Assigning a new control moves those handlers to it.
    ''' </summary>
    Friend WithEvents gbEinkommen As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTarif As System.Windows.Forms.Label
    Friend WithEvents lblGültigkeit As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbZeitraum As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents itxtAbzüge As IntelliText.IntelliText
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents itxtGeschützt As IntelliText.IntelliText
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents itxtUrlaub As IntelliText.IntelliText
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents itxtBrutto As IntelliText.IntelliText
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents itxtMehrarbeit As IntelliText.IntelliText
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents itxtWeihnacht As IntelliText.IntelliText
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents itxtMax As IntelliText.IntelliText
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblZehntel As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtFreibetrag1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These fields are typed As Object, so arithmetic on them is late-bound and needs Option
    ''' Strict Off. Each is Nothing until assigned.
    ''' </summary>
    Private Einkommen, EK, ÜberEK As Object


    ''' <summary>
    ''' Byte holds only 0 to 255 and starts at 0. With overflow checks on, storing 256 or a negative
    ''' value throws OverflowException.
    ''' </summary>
    Private PERSONEN, _hasDependants, _extraDependants As Byte


    Private Netto, BRUTTO, Mehrarbeit, WEIHNACHT, URLAUB, Sonstige, Abzüge As Object
    ''' <summary>
    ''' Starts at 0 on each new form instance.
    ''' </summary>
    Private _tenthsCount As Integer

    ''' <summary>
    ''' Starts at 0.0. Unlike the Object fields, it is checked at compile time as a Double.
    ''' </summary>
    Private ekTest As Double
End Class
