' Declares the controls and form-level working fields of a partial form that derives from
' KompaktRechner.Standartformular. The constructor builds the controls through
' InitializeComponent. Dispose releases the designer's component container before handing off to
' the base form. Importing Clipboard lets its shared members be called without qualification.
Imports System.Windows.Forms.Clipboard
Imports IntelliText

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLStKlassenwahl
    Inherits KompaktRechner.Standartformular

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cbKrankenversicherung2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbKrankenversicherung1 As System.Windows.Forms.ComboBox
    Friend WithEvents ChurchTaxCombo2 As System.Windows.Forms.ComboBox
    Friend WithEvents ChurchTaxCombo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SolidarityChurchTaxRadio As System.Windows.Forms.RadioButton
    Friend WithEvents IncomeTaxRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtFaktor As System.Windows.Forms.TextBox
    Friend WithEvents lblFaktor As System.Windows.Forms.Label
    Friend WithEvents lblKVZProzent1 As System.Windows.Forms.Label
    Friend WithEvents HealthSurchargeLabel As System.Windows.Forms.Label
    Friend WithEvents lblKVZProzent2 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two inputs use the IntelliText control type from the imported library rather than
    ''' standard TextBoxes.
    ''' </summary>
    Friend WithEvents HealthSurchargeTextBox2 As IntelliText.IntelliText
    Friend WithEvents HealthSurchargeTextBox1 As IntelliText.IntelliText

    ''' <summary>
    ''' Typed as Object, so member access through it is late-bound and checked only at run time.
    ''' </summary>
    Dim Wert As Object
    ''' <summary>
    ''' Byte counters start at zero and hold 0 to 255; with VB's default overflow checking, going
    ''' past 255 throws an OverflowException.
    ''' </summary>
    Dim Tim As Byte = 0
    Dim Tim2 As Byte = 0
    Dim myLZZ As Byte
    Dim LZZFREIB1 As Double
    Dim LZZFREIB2 As Double
    Dim myF As Double
    Dim ZVEFAKTORGESAMT As Double
    Dim LSTLZZGESAMT As Double
    Dim RE41 As Double
    Dim LZZHINZU1 As Double
    Dim PKPV1 As Double
    Dim ZKF1 As Double
    Dim ZKF2 As Double
    Dim PVS1 As Byte
    Dim KRV1 As Byte
    Dim _privateHealthInsured1 As Byte
    Dim PVZ1 As Byte
    Dim KiStSatz1 As Byte
    Dim KVZ1 As Double
    Dim KVZ2 As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose and only when it exists, which
        ' avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
