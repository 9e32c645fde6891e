' Designer part of a partial form derived from Standartformular: it releases the designer
' component container on disposal and declares the form's controls and working fields.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGratifikation
    Inherits Standartformular

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on explicit disposal, not from a finalizer, and is
        ' skipped if the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in every case.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbMaxjahr As System.Windows.Forms.RadioButton
    Friend WithEvents rbMaxjahrkleiner1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblJahr As System.Windows.Forms.Label
    Friend WithEvents itxtKVZ As IntelliText.IntelliText
    Friend WithEvents lblKVZProzent As System.Windows.Forms.Label
    Friend WithEvents lblKVZ As System.Windows.Forms.Label

    Private Land As Byte

    Private MinijobEntgelt
    ''' <summary>
    ''' Fields declared without an As clause are typed Object and are bound late.
    ''' </summary>
    Private Ziel, ZielPlus, ZielMinus

    'für eine Änwendung in der Sozialversicherung
    Private RVANA, AVANA, KVANA, PVANA
    Private BeitragssatzPVlok As Double, BeitragssatzPV2lok As Double
End Class
