' Designer-maintained half of a form derived from KompaktRechner.Standartformular: it declares the
' form's controls as fields and releases the component container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMutterschaftslohn
    Inherits KompaktRechner.Standartformular

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False during finalization, so the components are released only on
            ' explicit disposal; components stays Nothing when no non-visual components were
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running in Finally ensures the base form is disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls declaratively through Handles clauses.
    ''' </summary>
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAVTage As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtAVWoche As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtAVTag As System.Windows.Forms.TextBox
    Friend WithEvents lblAV As System.Windows.Forms.Label
    Friend WithEvents lblJahr As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents itxtEntgeltVerringert As IntelliText.IntelliText
    Friend WithEvents lblEntgeltVerringertEingabe As System.Windows.Forms.Label
    Friend WithEvents lblBundesland As System.Windows.Forms.Label
    Friend WithEvents cbBundesländer As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbMaxjahr As System.Windows.Forms.RadioButton
    Friend WithEvents rbMaxjahrkleiner1 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Dim at class level makes this field Private to the form's class.
    ''' </summary>
    Dim zeitraum As Integer
End Class
