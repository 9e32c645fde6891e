' Partial Windows Forms class that inherits Standartformular and holds the calculation state
' fields and the control references for a form. The constructor must call InitializeComponent
' before any further setup, because the WithEvents control fields stay Nothing until it runs.
' Dispose releases the designer's components container only on an explicit dispose and then always
' passes control to the base form.
Partial Public Class frmEinkommensteuervor96

    Inherits Standartformular
    ''' <summary>
    ''' Declared with upper bound 2016, so the array has 2017 slots indexed 0 through 2016; an index
    ''' above 2016 raises IndexOutOfRangeException.
    ''' </summary>
    Private StartzvEK(2016) As Object
    Private _calculationBase As Double 'global gespeichert
    Private Splitt As Integer 'Verheiratet oder ledig
    ''' <summary>
    ''' Typed As Object like several fields below, so arithmetic on it is late-bound and a wrong
    ''' runtime type fails only when it is used.
    ''' </summary>
    Private Sprung As Object
    Private _incomeTax As Object
    Private _marginalRate As Object
    Private _income As Object
    Private _pendingAmount As Double
    Private _scaledIncome As Double
    Private JahrMax As Object
    Private JahrMin As Object
    Private _lawReference As String
    Private ZoneTableValue As Object
    Private _taxAllowance As Decimal
    ''' <summary>
    ''' Von and Bis start at 0 explicitly, so any code reading them before assignment sees a zero
    ''' range rather than an error.
    ''' </summary>
    Private Von As Decimal = 0
    Private Bis As Decimal = 0
    Private ERWERB As Object

  

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; on the finalizer path
        ' (False) other managed objects may already be collected, so only the base cleanup runs.
        If disposing Then
            ' Guards against a form whose designer created no components, where the container
            ' stays Nothing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called last and on both paths so the base form releases its own resources after this
        ' form's components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class bind to these controls with
    ''' Handles clauses; reassigning a field moves those bindings to the new control.
    ''' </summary>
    Friend WithEvents lblWährung As System.Windows.Forms.Label
    Friend WithEvents txtGrundFB As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo2003Text As System.Windows.Forms.Label
    Friend WithEvents lblTabellenstufen As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblWährungGrundFBDifferenz As System.Windows.Forms.Label
    Friend WithEvents txtGrundFBDifferenz As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblWährungDifferenz As System.Windows.Forms.Label
    Friend WithEvents txtGrenzbelastungDifferenz As System.Windows.Forms.TextBox
    Friend WithEvents txtDurchschnittDifferenz As System.Windows.Forms.TextBox
    Friend WithEvents txtEinkommensteuerDifferenz As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents lblWährungGrundFBSplitting As System.Windows.Forms.Label
    Friend WithEvents txtGrundFBSplitting As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblWährungSplitting As System.Windows.Forms.Label
    Friend WithEvents txtGrenzbelastungSplitting As System.Windows.Forms.TextBox
    Friend WithEvents txtDurchschnittSplitting As System.Windows.Forms.TextBox
    Friend WithEvents txtEinkommensteuerSplitting As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lblZTABWährung2 As System.Windows.Forms.Label
    Friend WithEvents txtZTABSplitting As System.Windows.Forms.TextBox
    Friend WithEvents lblZTABWährung1 As System.Windows.Forms.Label
    Friend WithEvents txtZTABGrund As System.Windows.Forms.TextBox
    Friend WithEvents lblZTAB As System.Windows.Forms.Label
    Friend WithEvents txtTabellenstufenSplitting As System.Windows.Forms.TextBox
    Friend WithEvents txtTabellenstufenGrund As System.Windows.Forms.TextBox
    Friend WithEvents itxtEinkommen As IntelliText.IntelliText
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblProzent1 As System.Windows.Forms.Label
    Friend WithEvents lblWährung3 As System.Windows.Forms.Label
    Friend WithEvents lblWährung1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblTarifAusgabe As System.Windows.Forms.Label
    Friend WithEvents gbEinkommen As System.Windows.Forms.GroupBox
    Friend WithEvents sbJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblJahr As System.Windows.Forms.Label
    Friend WithEvents slJahr As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplittingGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDurchschnitt As System.Windows.Forms.TextBox
    Friend WithEvents txtESt As System.Windows.Forms.TextBox
    Friend WithEvents txtGrenz As System.Windows.Forms.TextBox
End Class
