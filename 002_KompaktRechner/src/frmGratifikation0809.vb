' Designer-managed part of a form derived from Standartformular that holds its component
' container, a label and private calculation fields, and sets the form up and disposes it.
Imports System.Windows.Forms
Imports System.Math
Imports IntelliText

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGratifikation0809
    Inherits KompaktRechner.Standartformular

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label11 As System.Windows.Forms.Label

#Region "Private Deklarationen"

    ''' <summary>
    ''' Byte, so only values 0 to 255 fit.
    ''' </summary>
    Private Land As Byte

    ''' <summary>
    ''' Declared without a type, so it is Object and holds any assigned value.
    ''' </summary>
    Private MinijobEntgelt

    Private Ziel

    Private ZielPlus
    Private ZielMinus

    Private starter As Boolean = True

    Private RVANA
    Private AVANA
    Private KVANA
    Private PVANA
    Private BeitragssatzPVlok As Double
    Private BeitragssatzPV2lok As Double

#End Region

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no container-managed components exist, and it is skipped when
        ' disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, after this form's own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
