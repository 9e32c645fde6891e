''' <summary>
''' Serves as the program's desktop window: on load it hides the menu and toolbar, builds its title,
''' heading, explanatory text and some button captions from the program-name values, and gives the
''' net-pay button focus. Almost every button opens one calculator or info window through its
''' default form instance, calling Show and then Activate so that a window that is already open is
''' also brought to the front. The settings window is instead opened modally. The exit button asks
''' for confirmation before ending the whole application, while the close button closes only this
''' form. Before the explanations window opens, this form's name is stored in the shared variable
''' absender, so it is already set when that window appears.
''' </summary>
Public Class frmHauptmenü

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmHauptmenü_Load(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles MyBase.Load
        ' With the menu and toolbar hidden, the buttons are the means of reaching the other
        ' windows from here.
        mnuMain.Visible = False
        MainToolbar.Visible = False
        Text = "Desktop - " & Programmname & " - " & Verlagsname
        ' The explanation is built in three parts, and the two vbCrLf line breaks leave an empty
        ' line between the second and third sentences in the label.
        Dim sErläuterung As String = ""
        sErläuterung += "Vom Fenster ""Desktop"" aus haben Sie direkten Zugriff auf alle " _
            & ProgrammnameKurz & "-Programme. "
        sErläuterung += "Es erscheint standardmäßig beim Programmaufruf und " _
            & "ist von den " & ProgrammnameKurz & "-Programmen aus jederzeit über das " _
            & "Menü ""Fenster"" aufrufbar." & vbCrLf & vbCrLf
        sErläuterung += "Unter ""Programmeinstellungen"" können Sie aber " _
            & "auch ein anderes Fenster als Startfenster festlegen. "
        lblErläuterung.Text = sErläuterung
        lblÜberschrift.Text = ProgrammnameKurz & " Desktop"
        cmdBeenden.Text = ProgrammnameKurz & " &beenden"
        ' The upper year is a fixed literal, so the caption reads "Einkommensteuertarife
        ' 1958-2016". Extending the range means editing this line and the net-pay caption below.
        cmdEinkommensteuervor96.Text = "Einkommensteuertarife 1958-" & CStr(2016)
        cmdNettolohnab2010.Text = "Nettolohn 2010-" & CStr(2016)
        ' Focus is requested on the newer net-pay button, which the caption above labels
        ' "Nettolohn 2010-2016".
        cmdNettolohnab2010.Focus()
    End Sub

    Private Sub cmdBeenden_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles cmdBeenden.Click
        ' The reply is stored as Object and compared with MsgBoxResult.No. Only No returns early;
        ' Yes continues to Application.Exit, which closes all open forms.
        Dim rückmldg As Object
        rückmldg = _
            MsgBox("Möchten Sie " & ProgrammnameKurz & " wirklich beenden?", _
                   MsgBoxStyle.YesNo, _
                   Programmname)
        If rückmldg = MsgBoxResult.No Then Exit Sub
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub cmdSchließen_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles cmdSchließen.Click
        ' This closes only the desktop, and unlike cmdBeenden it asks for no confirmation.
        Me.Close()
    End Sub

    Private Sub cmdProgrammeinstellungen_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles cmdProgrammeinstellungen.Click
        ' ShowDialog is modal, so this handler waits until the settings window is closed.
        frmEinstellungen.ShowDialog()
    End Sub

    Private Sub cmdNettolohn_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles cmdNettolohn.Click
        ' Show alone does not bring an already visible form to the front; the Activate call that
        ' follows does.
        frmNettolohn.Show()
        frmNettolohn.Activate()
    End Sub

    Private Sub cmdLohnsteuer_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles cmdLohnsteuer.Click
        frmLohnsteuer.Show()
        frmLohnsteuer.Activate()
    End Sub

    Private Sub cmdVersorgungsfreibetrag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVersorgungsfreibetrag.Click
        frmVersorgungsfreibetrag.Show()
        frmVersorgungsfreibetrag.Activate()
    End Sub

    Private Sub cmdEinkommensteuer_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles cmdEinkommensteuer.Click
        frmEinkommensteuer.Show()
        frmEinkommensteuer.Activate()
    End Sub

    Private Sub cmdEinkommensteuervor96_Click(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) _
                                              Handles cmdEinkommensteuervor96.Click
        frmEinkommensteuervor96.Show()
        frmEinkommensteuervor96.Activate()
    End Sub

    Private Sub cmdLohnpfändung_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles cmdLohnpfändung.Click
        ' The target form is frmPfändung, not a form named after the button.
        frmPfändung.Show()
        frmPfändung.Activate()
    End Sub

    Private Sub cmdLStKlassenwahl_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles cmdLStKlassenwahl.Click
        frmLStKlassenwahl.Show()
        frmLStKlassenwahl.Activate()
    End Sub

    Private Sub cmdKindergeld_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles cmdKindergeld.Click
        ' The Kindergeld button opens frmFamilienleistungsausgleich, so searching by the button's
        ' name will not find the target form.
        frmFamilienleistungsausgleich.Show()
        frmFamilienleistungsausgleich.Activate()
    End Sub

    Private Sub cmdLStSonstigeBezüge_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles cmdLStSonstigeBezüge.Click
        frmGratifikation0809.Show()
        frmGratifikation0809.Activate()
    End Sub

    Private Sub cmdProgrammerläuterungen_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles cmdProgrammerläuterungen.Click
        ' absender must be set before Show, so that the value is already in place when
        ' frmErläuterungen loads or is activated.
        absender = Me.Name
        frmErläuterungen.Show()
        frmErläuterungen.Activate()
    End Sub

    Private Sub cmdNettolohnab2010_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles cmdNettolohnab2010.Click
        ' This form is separate from frmNettolohn, which is opened by cmdNettolohn.
        frmNettolohnab2010.Show()
        frmNettolohnab2010.Activate()
    End Sub

    Private Sub cmgGratifikationab2010_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles cmgGratifikationab2010.Click
        frmGratifikation.Show()
        frmGratifikation.Activate()
    End Sub

    Private Sub cmdMFristen_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles cmdMFristen.Click
        frmMutterschaftsfristen.Show()
        frmMutterschaftsfristen.Activate()
    End Sub

    Private Sub cmdMGeld_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles cmdMGeld.Click
        frmMutterschaftsgeld.Show()
        frmMutterschaftsgeld.Activate()
    End Sub

    Private Sub cmgMLohn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmgMLohn.Click
        ' The handler name carries the cmg prefix, like cmgGratifikationab2010, and must match the
        ' control name given in its Handles clause.
        frmMutterschaftslohn.Show()
        frmMutterschaftslohn.Activate()
    End Sub
End Class
