' A net-wage input form (a partial part of frmNettolohnab2010, derived from Standartformular) that
' wires almost every input control's change event straight to NettoAusgabe, so the output follows
' each edit. The target-amount controls go instead to BruttoAusgabe, either as the user types or
' when cmdBerechnen is clicked. A space keypress on the form clears most inputs and puts back
' their default switches, and Alt+Space calls upZurücksetzen. On load, the form sets its title and
' menu and bounds the year selectors by MaxJahr. The handlers have no guards, so values set by
' code re-run the same calculations that user edits do.
Partial Public Class frmNettolohnab2010
    Inherits Standartformular
    ''' <summary>
    ''' Set to False when the user clicks the target-amount combo box or presses a key in the
    ''' target-amount field.
    ''' </summary>
    Dim starter As Boolean

#Region "Ausgabe Netto"
    ''' <summary>
    ''' Every handler in this region calls NettoAusgabe without any condition, so a change made by
    ''' code (for example the space-key reset below) triggers it just like a user edit.
    ''' </summary>
    Private Sub cbBundesländer_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles _
        cbBundesländer.SelectedIndexChanged
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Radio buttons raise CheckedChanged both on the button being cleared and on the one being
    ''' set, so switching from rbRVGesetzlich to rbRVPrivat runs NettoAusgabe twice; the same holds
    ''' for the other radio pairs below.
    ''' </summary>
    Private Sub rbRVGesetzlich_CheckedChanged(sender As Object, e As System.EventArgs) Handles _
        rbRVGesetzlich.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbRVPrivat_CheckedChanged(sender As Object, e As System.EventArgs) Handles _
        rbRVPrivat.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub cbKrankenversicherung_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _
        cbKrankenversicherung.SelectedIndexChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtKV_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtKV.TextChanged
        Call NettoAusgabe()
    End Sub

    Private Sub sbKV_ValueChanged_1(sender As System.Object, e As System.EventArgs)
        Call NettoAusgabe()
    End Sub

    Private Sub txtFaktor_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtFaktor.KeyPress
        ' Start by swallowing the key, then let it through only if it is a digit or backspace:
        ' typing "5" reaches the box, while "," or "-" is discarded, so only whole numbers can be
        ' typed.
        e.Handled = True
        ' Or evaluates both sides, which is harmless here because both are plain comparisons;
        ' ChrW(8) is the backspace character.
        If Char.IsNumber(e.KeyChar) Or e.KeyChar = ChrW(8) Then
            e.Handled = False
        End If
    End Sub

    Private Sub txtFaktor_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFaktor.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub itxtBrutto_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtBrutto.TextChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbArbeitslohn_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        rbArbeitslohn.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbVBez_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbVBez.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtVBEZ_TextChanged(sender As System.Object, _
        e As System.EventArgs) Handles itxtVBEZ.TextChanged
        Call NettoAusgabe()
    End Sub
    ''' <summary>
    ''' The space-key reset puts this value back to 12.
    ''' </summary>
    Private Sub sbZMVB_ValueChanged(sender As System.Object, e As System.EventArgs) Handles sbZMVB.ValueChanged
        Call NettoAusgabe()
    End Sub

    Private Sub sbVFBJahr_ValueChanged(sender As System.Object, e As System.EventArgs) Handles sbVFBJahr.ValueChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtBetragErstmonat_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles itxtBetragErstmonat.TextChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtVBEZS_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtVBEZS.TextChanged
        Call NettoAusgabe()
    End Sub

    Private Sub cbZeitraum_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _
        cbZeitraum.SelectedIndexChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtFreibetrag_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtFreibetrag.TextChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtHinzu_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtHinzu.TextChanged
        Call NettoAusgabe()
    End Sub

    Private Sub sbKinderFB_ValueChanged(sender As System.Object, e As System.EventArgs) Handles sbKinderFB.ValueChanged
        Call NettoAusgabe()
    End Sub

    Private Sub sbKiGeld_ValueChanged(sender As System.Object, e As System.EventArgs) Handles sbKiGeld.ValueChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkAltersEB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAltersEB.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub sbAltersEB2006Jahr_ValueChanged(sender As System.Object, e As System.EventArgs) Handles _
        sbAltersEB2006Jahr.ValueChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtAbweichEntgelt_TextChanged(sender As System.Object, e As System.EventArgs) Handles _
        itxtAbweichEntgelt.TextChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtAndDV_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtAndDV.TextChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkMinijob800_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        chkMinijob800.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbMinijob800alle_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        rbMinijob800alle.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbMinijob800ohneRV_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        rbMinijob800ohneRV.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkLohnsteuer_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        chkLohnsteuer.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub cbStKl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _
        cbStKl.SelectedIndexChanged
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, decides the wiring: this method serves
    ''' SolidarityTaxCheckBox, and the church-tax and unemployment handlers below likewise use
    ''' control names that differ from their method names.
    ''' </summary>
    Private Sub chkSolZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SolidarityTaxCheckBox.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkKiSt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChurchTaxCheckBox.CheckedChanged
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' rbKiSt8 and rbKiSt9 form a pair, so choosing the other rate raises this handler and the next
    ''' one, running NettoAusgabe twice.
    ''' </summary>
    Private Sub rbKiSt8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChurchTaxRadio8.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbKiSt9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChurchTaxRadio9.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkRentenV_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        chkRentenV.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkALU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles UnemploymentCheckBox.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkPflegeV_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        chkPflegeV.CheckedChanged
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Switching between rbPVSatz1 and rbPVSatz2 likewise calls NettoAusgabe once for each button.
    ''' </summary>
    Private Sub rbPVSatz1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbPVSatz1.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbPVSatz2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbPVSatz2.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkKrankenV_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        chkKrankenV.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkKiGeld_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkKiGeld.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbNettoZuschlag_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        rbNettoZuschlag.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub rbNettoAbzug_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbNettoAbzug.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub itxtNettozuschlag_TextChanged(sender As System.Object, e As System.EventArgs) Handles _
        itxtNettozuschlag.TextChanged
        Call NettoAusgabe()
    End Sub
#End Region

#Region "Vorbelegung Zielbetrag"

    Private Sub cbZielbetrag_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) _
        Handles cbZielbetrag.MouseDown
        ' Clicking the target-amount combo box clears the flag before its selection can change.
        starter = False
    End Sub


    Private Sub cbZielbetrag_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles _
        cbZielbetrag.SelectedIndexChanged
        ' After a new selection, focus moves to the amount field so the user can type next, and
        ' BruttoAusgabe then runs with the new choice.
        itxtZielbetrag.Focus()
        Call BruttoAusgabe()
    End Sub


    Private Sub itxtZielbetrag_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) _
        Handles itxtZielbetrag.KeyPress
        ' Any keypress in the target-amount field clears the flag; KeyPress fires before the
        ' resulting TextChanged.
        starter = False
    End Sub

    Private Sub itxtZielbetrag_TextChanged(sender As Object, e As System.EventArgs) Handles itxtZielbetrag.TextChanged
        ' Each character typed runs BruttoAusgabe, so the button below repeats the same call on
        ' demand.
        Call BruttoAusgabe()
    End Sub

    Private Sub cmdBerechnen_Click(sender As System.Object, e As System.EventArgs) Handles cmdBerechnen.Click
        Call BruttoAusgabe()
    End Sub
#End Region

#Region "Allgemeine Ereignisse"


    Private Sub frmNettolohnab2010_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Activated fires every time the form regains focus, for example when returning from
        ' another window, so the net output is recalculated on each return.
        Call NettoAusgabe()
    End Sub


    Private Sub frmNettolohn_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' In VB the comparison binds tighter than And, so this reads as e.Alt And (e.KeyCode =
        ' Keys.Space).
        If e.Alt And e.KeyCode = Keys.Space Then
            Call upZurücksetzen()
        End If
    End Sub


    Private Sub frmNettolohnab2010_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Chr(32) is the space character; pressing it clears the input fields and restores the
        ' default switches.
        If e.KeyChar = Chr(32) Then
            itxtZielbetrag.Text = ""
            itxtBrutto.Text = ""
            itxtVBEZ.Text = ""
            ' Each assignment below raises its control's change event, and so NettoAusgabe, only
            ' if the value actually changes; a checkbox that is already True stays silent.
            sbZMVB.Value = 12
            itxtBetragErstmonat.Text = ""
            itxtVBEZS.Text = ""
            itxtFreibetrag.Text = ""
            itxtHinzu.Text = ""
            sbKinderFB.Value = 0
            sbKiGeld.Value = 0
            chkAltersEB.Checked = False
            itxtAbweichEntgelt.Text = ""
            itxtAndDV.Text = ""
            ' The tax and insurance switches are turned back on as defaults; controls not listed
            ' here, such as the tax class, period, year and pension-type selectors, keep their
            ' current values.
            chkMinijob800.Checked = True
            rbMinijob800alle.Checked = True
            chkLohnsteuer.Checked = True
            SolidarityTaxCheckBox.Checked = True
            ChurchTaxCheckBox.Checked = True
            chkRentenV.Checked = True
            UnemploymentCheckBox.Checked = True
            chkPflegeV.Checked = True
            rbPVSatz1.Checked = True
            chkKiGeld.Checked = True
            itxtNettozuschlag.Text = ""
            itxtKV.Text = ""
            ' Focus goes back to the gross-wage field last, so the user can start a new entry
            ' straight away.
            itxtBrutto.Focus()
        End If
    End Sub


    Private Sub frmNettolohnab2010_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The window title is built from the program and publisher names held by clMain.
        Me.Text = "Nettolohn - " & clMain.Programmname & " - " & clMain.Verlagsname
        Call clMain.Menü(Me)
        ' Each Maximum is set before the matching Value, because a value above the current Maximum
        ' would be rejected with an exception.
        sbAltersEB2006Jahr.Maximum = MaxJahr
        sbVFBJahr.Maximum = MaxJahr

        sbAltersEB2006Jahr.Maximum = MaxJahr
        sbVFBJahr.Maximum = MaxJahr

        ' Both selectors start at the latest allowed year; assigning it can raise ValueChanged and
        ' so run NettoAusgabe before the form is shown.
        sbAltersEB2006Jahr.Value = MaxJahr
        sbVFBJahr.Value = MaxJahr

        sbJahr.Maximum = MaxJahr
        ' The year selector ranges from 2010 up to MaxJahr and starts at MaxJahr.
        sbJahr.Minimum = 2010
        sbJahr.Value = MaxJahr

        itxtBrutto.Focus()
    End Sub

    Private Sub sbJahr_ValueChanged(sender As Object, e As System.EventArgs) Handles sbJahr.ValueChanged
        ' A change of year re-runs NettoAusgabe.
        Call NettoAusgabe()
    End Sub

#End Region


    ''' <summary>
    ''' Despite the method name, this handler serves chkDezember, the control named in its Handles
    ''' clause.
    ''' </summary>
    Private Sub chkZuflussImDezember2011_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        chkDezember.CheckedChanged
        Call NettoAusgabe()
    End Sub

    Private Sub chkÜbergangsregelung_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        chkÜbergangsregelung.CheckedChanged
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Edits to itxtKVZ re-run NettoAusgabe, the same as the other inputs.
    ''' </summary>
    Private Sub itxtKVZ_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtKVZ.TextChanged
        Call NettoAusgabe()
    End Sub
End Class
