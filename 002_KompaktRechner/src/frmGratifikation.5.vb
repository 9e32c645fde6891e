Option Strict On

Partial Public Class frmGratifikation
    Inherits KompaktRechner.Standartformular

    ''' <summary>
    ''' Every gross-side input recalculates the net result via NettoAusgabe; the target-amount side
    ''' goes through BruttoAusgabe instead.
    ''' </summary>
    Private Sub itxtBrutto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtBrutto.TextChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being set, so switching
    ''' within a group recalculates twice.
    ''' </summary>
    Private Sub rbSonstBez_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSonstBez.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' This handler, like every input handler down to chkKrankenV, passes neither sender nor the
    ''' new value, so NettoAusgabe has to read every input control itself on each call.
    ''' </summary>
    Private Sub rbVergütung_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbVergütung.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, so typing 1500 runs NettoAusgabe four times, with 1,
    ''' 15, 150 and 1500 in the field.
    ''' </summary>
    Private Sub itxtBruttoSonst_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtBruttoSonst.TextChanged
        NettoAusgabe()
    End Sub

    Private Sub chkAltersEB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAltersEB.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' ValueChanged fires for each step while the value is scrolled, so one drag can trigger many
    ''' net recalculations.
    ''' </summary>
    Private Sub sbAltersEB2006Jahr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbAltersEB2006Jahr.ValueChanged
        NettoAusgabe()
    End Sub

    Private Sub sbMonate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbMonate.ValueChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if attached with AddHandler.
    ''' </summary>
    Private Sub sbKV_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Attaching this would change only when recalculation happens, because it makes the same
        ' single call as the handled inputs.
        NettoAusgabe()
    End Sub

    Private Sub chkMinijob800_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMinijob800.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' This handler and rbMinijob800ohneRV_CheckedChanged make the same call, so whichever fires
    ''' leads to the same recalculation.
    ''' </summary>
    Private Sub rbMinijob800alle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMinijob800alle.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub rbMinijob800ohneRV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMinijob800ohneRV.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub chkLohnsteuer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLohnsteuer.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when code sets the index, so NettoAusgabe runs then too and
    ''' reads whatever the other inputs hold at that moment.
    ''' </summary>
    Private Sub cbStKl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbStKl.SelectedIndexChanged
        NettoAusgabe()
    End Sub

    Private Sub chkSolZ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSolZ.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub chkKiSt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKiSt.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub rbKiSt8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbKiSt8.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' The checked and unchecked buttons both end up here or in rbKiSt8_CheckedChanged, and each
    ''' time the same full recalculation runs.
    ''' </summary>
    Private Sub rbKiSt9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbKiSt9.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub chkRentenV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRentenV.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub chkALU_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkALU.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub chkPflegeV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPflegeV.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub rbPVSatz1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPVSatz1.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' As with the rate buttons above it, the handler makes no use of which button became checked.
    ''' </summary>
    Private Sub rbPVSatz2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPVSatz2.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub chkKrankenV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKrankenV.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Fires for both mode buttons on a switch, so BruttoAusgabe runs twice and focus ends in the
    ''' target field either way.
    ''' </summary>
    Private Sub rbNettogratifikation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNettogratifikation.CheckedChanged

        ' The recalculation runs before focus moves, so the result follows the new mode even when
        ' the target amount is unchanged.
        BruttoAusgabe()
        ' Moving focus changes no text, so it raises no TextChanged and causes no third
        ' BruttoAusgabe call.
        itxtZielbetrag.Focus()
    End Sub

    Private Sub rbGratifikationsaufwand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGratifikationsaufwand.CheckedChanged

        BruttoAusgabe()
        itxtZielbetrag.Focus()
    End Sub

    ''' <summary>
    ''' Text set from code raises no KeyPress, so such changes leave starter as it is.
    ''' </summary>
    Private Sub itxtZielbetrag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles itxtZielbetrag.KeyPress
        ' For a typed character, KeyPress comes before TextChanged, so starter is already False
        ' when that keystroke's BruttoAusgabe runs; Enter raises KeyPress without changing the
        ' text, so it clears starter without a recalculation.
        starter = False
    End Sub

    Private Sub itxtZielbetrag_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtZielbetrag.TextChanged
        ' This handler leaves starter untouched, so a change written by code runs BruttoAusgabe
        ' with whatever starter already holds.
        BruttoAusgabe()
    End Sub

    Private Sub cmdBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBerechnen.Click
        ' Clearing starter before the call means BruttoAusgabe always sees False on a click; with
        ' the two lines swapped, it would run once with the previous value.
        starter = False
        BruttoAusgabe()
    End Sub

    ''' <summary>
    ''' Choosing a mode by keyboard raises no MouseDown and leaves starter unchanged.
    ''' </summary>
    Private Sub rbGratifikationsaufwand_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbGratifikationsaufwand.MouseDown
        ' MouseDown comes before the button becomes checked, so the BruttoAusgabe run from
        ' CheckedChanged already sees starter as False.
        starter = False
    End Sub

    Private Sub rbNettogratifikation_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbNettogratifikation.MouseDown
        starter = False
    End Sub
End Class
