' Extends the net-wage form with the Minijob/Gleitzone base calculation, the health-insurance
' additional contribution, a reverse search that finds the gross wage for a target net wage,
' payout or employer cost, a reset routine, and the event handlers that keep the results current.
' Most input handlers simply call NettoAusgabe. The reverse searches write itxtBrutto, let
' NettoAusgabe recompute, and read the matching result box back. The shared flag starter keeps
' BruttoAusgabe idle until the user clicks the target list or types a target. Option Strict Off is
' relied on for late-bound Object arithmetic and implicit conversions, such as assigning a number
' to a Text property.
Option Strict Off
Imports System.Math
Partial Public Class frmNettolohn
    Inherits KompaktRechner.Standartformular

    ''' <summary>
    ''' Builds the reduced insurance base for a Minijob/Gleitzone wage, writes it into the four base
    ''' boxes, and derives total and employee contributions. The employee share is the total minus
    ''' the employer share already present in the AGA boxes.
    ''' </summary>
    Private Sub upMinijob800()
        ' Late-bound factor. For any year not matched below (after 2009) it stays 0.
        Dim prozent As Object = 0
        ' Faktor für Minijob und Gleitzone
        If sbJahr.Value <= 2006 Then
            ' Up to 2006 the factor is 25 divided by the year's total contribution rate, rounded
            ' to four decimals. For a total rate of 41, 25/41 = 0.60975… and Int(6097.56 + 0.5) /
            ' 10000 gives 0.6098.
            prozent = 25 / GesamtSVBeitrSatz(CInt(sbJahr.Value))
            prozent = Int(prozent * 10000 + 0.5) / 10000
            ' The second 2006 option overrides the computed factor with a fixed 0.716.
            If sbJahr.Value = 2006 And rbMinijob20062.Checked = True Then
                prozent = 0.716
            End If
        End If
        If sbJahr.Value = 2007 Or sbJahr.Value = 2008 Then
            prozent = 30 / GesamtSVBeitrSatz(CInt(sbJahr.Value))
            prozent = Int(prozent * 10000 + 0.5) / 10000
        End If
        ' The 2009 factor is a fixed constant rather than a quotient.
        If sbJahr.Value = 2009 Then prozent = 0.7472
        ' Up to 400 the base is the entgelt times the factor. Above 400 it rises with slope 2 −
        ' factor, so at 800 it equals 800 for any factor. With 0.7472 and 600: 298.88 + 1.2528 ×
        ' 200 = 549.44.
        Dim Brutto
        ' Minijobberentgelt oder 400 Euro
        If MinijobEntgelt <= 400 Then Brutto = MinijobEntgelt * prozent Else Brutto = prozent * 400 + (2 - prozent) * (MinijobEntgelt - 400)
        ' Jahres-, Wochen- und Tageslöhne
        If cbZeitraum.SelectedIndex = 0 Then Brutto = Brutto * 12
        If cbZeitraum.SelectedIndex = 2 Then Brutto = Brutto * 7 / 30
        If cbZeitraum.SelectedIndex = 3 Then Brutto = Brutto / 30
        ' Besonderheit: Fehlzeiten ab 2 Tagen
        If Tage >= 2 Then Brutto = (Brutto * Tage) / 30
        ' Rentenversicherung
        If rbMinijob800alle.Checked = True Then txtBemGRV.Text = Format$(Brutto, "0.00")
        ' Arbeitslosenversicherung, Krankenversicherung und Pflegeversicherung
        txtBemGAV.Text = Format$(Brutto, "0.00")
        txtBemGKV.Text = Format$(Brutto, "0.00")
        txtBemGPV.Text = Format$(Brutto, "0.00")
        ' Minijob
        txtRentenVGesamt.Text = Format$(CDbl(txtBemGRV.Text) * CDbl(txtBSatzRV.Text) / 200, "0.00")
        txtALUGesamt.Text = Format$(CDbl(txtBemGAV.Text) * CDbl(txtBSatzAV.Text) / 200, "0.00")
        txtKrankenVGesamt.Text = Format$(CDbl(txtBemGKV.Text) * CDbl(txtBSatzKV.Text) / 200, "0.00")
        txtPflegeVGesamt.Text = Format$(CDbl(txtBemGPV.Text) * CDbl(txtBSatzPV.Text) / 200, "0.00")
        ' Gesamtbeitrag
        txtRentenVGesamt.Text = Format$(CDbl(txtRentenVGesamt.Text) * 2, "0.00")
        txtALUGesamt.Text = Format$(CDbl(txtALUGesamt.Text) * 2, "0.00")
        txtKrankenVGesamt.Text = Format$(CDbl(txtKrankenVGesamt.Text) * 2, "0.00")
        txtPflegeVGesamt.Text = Format$(CDbl(txtPflegeVGesamt.Text) * 2, "0.00")
        ' Employee share = total − employer share. The AGA boxes must already hold current values
        ' when this runs.
        txtRentenV.Text = Format$(CDbl(txtRentenVGesamt.Text) - CDbl(txtRentenVAGA.Text), "0.00")
        txtALU.Text = Format$(CDbl(txtALUGesamt.Text) - CDbl(txtALUAGA.Text), "0.00")
        txtKrankenV.Text = Format$(CDbl(txtKrankenVGesamt.Text) - CDbl(txtKrankenVAGA.Text), "0.00")
        txtPflegeV.Text = Format$(CDbl(txtPflegeVGesamt.Text) - CDbl(txtPflegeVAGA.Text), "0.00")
        ' The box for other employments is locked while this Minijob path is active.
        itxtAndDV.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the additional health-insurance rate for the selected year and applies it to the
    ''' health-insurance base. The whole amount counts as the employee's, so total and share are
    ''' identical.
    ''' </summary>
    Private Sub upKVSonderbeitrag()
        ' Zusatzbeitrag
        txtKVSonderbeitragSatz.Text = Format$(clMain.KVSonderbeitragSatz(CInt(sbJahr.Value)), "0.00")
        ' For 2005 with the yearly period, the rate is forced to 0.45. Assigning the number to
        ' Text relies on Option Strict Off.
        If sbJahr.Value = 2005 And cbZeitraum.SelectedIndex = 0 Then txtKVSonderbeitragSatz.Text = 0.45
        ' Depends on txtBemGKV being filled first. Base 2000 at 0.90 % gives 18.00.
        txtKVSonderbeitrag.Text = Format$(CDbl(txtBemGKV.Text) * CDbl(txtKVSonderbeitragSatz.Text) / 100, "0.00")
        txtKVSonderbeitragGesamt.Text = txtKVSonderbeitrag.Text
    End Sub
    ''' <summary>
    ''' Entry point of the reverse calculation. It dispatches on the target type selected in
    ''' cbZielbetrag (0 net wage, 1 payout, 2 employer cost).
    ''' </summary>
    Private Sub BruttoAusgabe()
        ' While starter is True, programmatic changes to the target controls do nothing. The
        ' mouse-down and key-press handlers below clear it.
        If starter = True Then Exit Sub
        ' Wenn Zielbetrag leer ist, dann auch Brutto leeren
        If itxtZielbetrag.Text = "" Then
            itxtBrutto.Text = ""
            Exit Sub
        End If
        ' Brutto-Lohn wird aus Nettolohn bestimmt
        If cbZielbetrag.SelectedIndex = 0 Then upVonNetto()
        ' Brutto-Lohn wird aus der Auszahlung bestimmt
        If cbZielbetrag.SelectedIndex = 1 Then upVonAuszahlung()
        ' Brutto-Lohn wird aus dem Arbeitgeberaufwand bestimmt
        If cbZielbetrag.SelectedIndex = 2 Then upVonLohnkosten()
    End Sub

    ''' <summary>
    ''' Searches the gross wage whose computed net wage equals the target. It starts with gross =
    ''' target and repeatedly corrects the gross by the remaining gap.
    ''' </summary>
    Private Sub upVonNetto()
        ' Setze Ziel- bzw. Nettolohnbetrag
        Ziel = clMain.BETRAG(itxtZielbetrag.Text)
        ' The one-cent neighbours of the target are the stop values at which the coarse loop hands
        ' over to the single-cent correction.
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01

        ' Start der Berechnung
        itxtBrutto.Text = Format$(BETRAG(Ziel), "0.00")
        ' Writing itxtBrutto above already raises its TextChanged handler, which calls
        ' NettoAusgabe. The explicit call also covers the case where the text did not change.
        Call NettoAusgabe()
        ' At most 200 steps. Each one adds the whole net-wage gap to the gross. Example: target
        ' 1000, net 800 at gross 1000, so the next gross is 1200.
        For i = 1 To 200
            Dim Differenz = Ziel - BETRAG(txtNettolohn.Text)
            itxtBrutto.Text = Format$(BETRAG(itxtBrutto.Text) + Differenz, "0.00")
            Call NettoAusgabe()
            ' An exact hit ends the search. A result one cent off leaves the loop for fine
            ' adjustment. After 200 steps without either, the code falls through with the last
            ' gross.
            If BETRAG(txtNettolohn.Text) = Ziel Then Exit Sub
            If BETRAG(txtNettolohn.Text) = ZielPlus Or BETRAG(txtNettolohn.Text) = ZielMinus Then Exit For
        Next
        ' One cent too low: raise the gross in 0.01 steps, at most seven times, until the net is
        ' no longer below the target.
        If BETRAG(txtNettolohn.Text) = ZielMinus Then
            For i = 1 To 7
                If BETRAG(txtNettolohn.Text) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next i
        End If
        ' One cent too high: lower the gross in 0.01 steps, at most seven times, until the net is
        ' no longer above the target. This can end one cent below the target.
        If BETRAG(txtNettolohn.Text) = ZielPlus Then
            For i = 1 To 7
                If BETRAG(txtNettolohn.Text) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) - 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit For
                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same search as upVonNetto, but it matches the employer cost shown in txtLohnkosten.
    ''' </summary>
    Private Sub upVonLohnkosten()
        ' Setze Ziel- bzw. Lohnkostenbetrag
        Ziel = clMain.BETRAG(itxtZielbetrag.Text)
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01

        ' Start der Berechnung
        itxtBrutto.Text = Format$(BETRAG(Ziel), "0.00")
        Call NettoAusgabe()
        ' Each step moves the gross by the full cost gap, with the same 200-step limit and
        ' one-cent stop values.
        For i = 1 To 200
            Dim Differenz = Ziel - BETRAG(txtLohnkosten.Text)
            itxtBrutto.Text = Format$(BETRAG(itxtBrutto.Text) + Differenz, "0.00")
            Call NettoAusgabe()
            If BETRAG(txtLohnkosten.Text) = Ziel Then Exit Sub
            If BETRAG(txtLohnkosten.Text) = ZielPlus Or BETRAG(txtLohnkosten.Text) = ZielMinus Then Exit For
        Next
        ' One-cent correction upward, as in upVonNetto.
        If BETRAG(txtLohnkosten.Text) = ZielMinus Then
            For i = 1 To 7
                If BETRAG(txtLohnkosten.Text) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next i
        End If
        ' One-cent correction downward, as in upVonNetto.
        If BETRAG(txtLohnkosten.Text) = ZielPlus Then
            For i = 1 To 7
                If BETRAG(txtLohnkosten.Text) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) - 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit For
                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same search as upVonNetto, but it matches the payout shown in txtAuszahlung.
    ''' </summary>
    Private Sub upVonAuszahlung()
        ' Setze Ziel- bzw. Auszahlungsbetrag
        Ziel = clMain.BETRAG(itxtZielbetrag.Text)
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01
        ' Start der Berechnung
        itxtBrutto.Text = Format$(BETRAG(Ziel), "0.00")
        Call NettoAusgabe()
        ' Coarse loop on the payout gap, limited to 200 steps.
        For i = 1 To 200
            Dim Differenz = Ziel - BETRAG(txtAuszahlung.Text)
            itxtBrutto.Text = Format$(BETRAG(itxtBrutto.Text) + Differenz, "0.00")
            Call NettoAusgabe()
            If BETRAG(txtAuszahlung.Text) = Ziel Then Exit Sub
            If BETRAG(txtAuszahlung.Text) = ZielPlus Or BETRAG(txtAuszahlung.Text) = ZielMinus Then Exit For
        Next
        ' One-cent correction upward, as in upVonNetto.
        If BETRAG(txtAuszahlung.Text) = ZielMinus Then
            For i = 1 To 7
                If BETRAG(txtAuszahlung.Text) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next i
        End If
        ' One-cent correction downward, as in upVonNetto.
        If BETRAG(txtAuszahlung.Text) = ZielPlus Then
            For i = 1 To 7
                If BETRAG(txtAuszahlung.Text) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) - 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit For
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Resets the form after a Yes/No confirmation. Most assignments fire their change handlers, so
    ''' NettoAusgabe runs many times before the final explicit call.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim x As Object = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, clMain.Programmname)
        ' Answering No leaves every field unchanged.
        If x = vbNo Then Exit Sub
        itxtBrutto.Text = ""
        itxtFreibetrag.Text = ""
        itxtVBEZ.Text = ""
        itxtBetragErstmonat.Text = ""
        itxtVBEZS.Text = ""
        itxtHinzu.Text = ""
        sbZMVB.Value = 12
        ' Year fields are reset to the fixed value 2009, not the current year.
        sbVFBJahr.Value = 2009
        sbJahr.Value = 2009
        sbAltersEB2006Jahr.Value = 2009
        ' The KV rate comes from clMain for clMain.JAHR, independent of the 2009 just set in
        ' sbJahr.
        sbKV.Value = clMain.BeitragssatzKV(clMain.JAHR)
        itxtAndDV.Text = ""
        itxtAbweichEntgelt.Text = ""
        itxtNettozuschlag.Text = ""
        ' Clearing the target raises BruttoAusgabe, which also empties the gross box unless
        ' starter is still True.
        itxtZielbetrag.Text = ""
        sbKinderFB.Value = 0
        sbKiGeld.Value = 0
        cbStKl.SelectedItem = "I"
        rbAllgemeine.Checked = True
        ' Selecting "Nettolohn" raises cbZielbetrag_SelectedIndexChanged and thus another
        ' BruttoAusgabe.
        cbZielbetrag.SelectedItem = "Nettolohn"
        chkAltersEB.Checked = False
        chkLohnsteuer.Checked = True
        chkKiSt.Checked = True
        chkSolZ.Checked = True
        chkRentenV.Checked = True
        chkALU.Checked = True
        chkPflegeV.Checked = True
        rbPVSatz1.Checked = True
        chkKrankenV.Checked = True
        chkMinijob800.Checked = True
        rbMinijob800alle.Checked = True
        rbMinijob20061.Checked = True
        chkKiGeld.Checked = True
        rbNettoZuschlag.Checked = True
        rbArbeitslohn.Checked = True
        ' Index 1 is the monthly period, which upMinijob800 leaves unscaled.
        cbZeitraum.SelectedIndex = 1
        rbHj1.Checked = True
        lblStatus.Text = ""
        itxtBrutto.Focus()
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Applies the fund's rate to the KV slider. Its ValueChanged handler then recalculates.
    ''' </summary>
    Public Sub upKasse()
        sbKV.Value = KVSatzKasse
    End Sub

    ''' <summary>
    ''' For 2009 the first half-year sets KV 14.6 and the second half-year 14. CheckedChanged also
    ''' fires when a button is unchecked, so switching runs both handlers.
    ''' </summary>
    Private Sub rbHj1_CheckedChanged(sender As Object, e As EventArgs) Handles rbHj1.CheckedChanged
        If sbJahr.Value = 2009 Then sbKV.Value = 14.6
        Call NettoAusgabe()
    End Sub
    Private Sub rbHj2_CheckedChanged(sender As Object, e As EventArgs) Handles rbHj2.CheckedChanged
        If sbJahr.Value = 2009 Then sbKV.Value = 14
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Recomputes whenever the form regains focus, so values changed in other windows are picked
    ''' up.
    ''' </summary>
    Private Sub frmNettolohn_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Call NettoAusgabe()
    End Sub
    ''' <summary>
    ''' This and the following handlers recalculate on every input change, so results always match
    ''' the visible options.
    ''' </summary>
    Private Sub cbStKl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbStKl.SelectedIndexChanged
        Call NettoAusgabe()
    End Sub
    Private Sub cbZeitraum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbZeitraum.SelectedIndexChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbBesondere_CheckedChanged(sender As Object, e As EventArgs) Handles rbBesondere.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbAllgemeine_CheckedChanged(sender As Object, e As EventArgs) Handles rbAllgemeine.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkMinijob800_CheckedChanged(sender As Object, e As EventArgs) Handles chkMinijob800.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkAltersEB_CheckedChanged(sender As Object, e As EventArgs) Handles chkAltersEB.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub sbJahr_ValueChanged(sender As Object, e As EventArgs) Handles sbJahr.ValueChanged
        Call NettoAusgabe()
    End Sub
    Private Sub sbAltersEB2006Jahr_ValueChanged(sender As Object, e As EventArgs) Handles sbAltersEB2006Jahr.ValueChanged
        Call NettoAusgabe()
    End Sub
    Private Sub itxtFreibetrag_TextChanged(sender As Object, e As EventArgs) Handles itxtFreibetrag.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub itxtHinzu_TextChanged(sender As Object, e As EventArgs) Handles itxtHinzu.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub sbKinderFB_ValueChanged(sender As Object, e As EventArgs) Handles sbKinderFB.ValueChanged
        Call NettoAusgabe()
    End Sub
    Private Sub sbKiGeld_ValueChanged(sender As Object, e As EventArgs) Handles sbKiGeld.ValueChanged
        Call NettoAusgabe()
    End Sub
    Private Sub itxtAbweichEntgelt_TextChanged(sender As Object, e As EventArgs) Handles itxtAbweichEntgelt.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub itxtAndDV_TextChanged(sender As Object, e As EventArgs) Handles itxtAndDV.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub sbKV_ValueChanged(sender As Object, e As EventArgs) Handles sbKV.ValueChanged
        Call NettoAusgabe()
    End Sub
    Private Sub cbBundesländer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBundesländer.SelectedIndexChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbMinijob800alle_CheckedChanged(sender As Object, e As EventArgs) Handles rbMinijob800alle.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbMinijob800ohneRV_CheckedChanged(sender As Object, e As EventArgs) Handles rbMinijob800ohneRV.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbMinijob20061_CheckedChanged(sender As Object, e As EventArgs) Handles rbMinijob20061.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbMinijob20062_CheckedChanged(sender As Object, e As EventArgs) Handles rbMinijob20062.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkLohnsteuer_CheckedChanged(sender As Object, e As EventArgs) Handles chkLohnsteuer.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkSolZ_CheckedChanged(sender As Object, e As EventArgs) Handles chkSolZ.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkKiSt_CheckedChanged(sender As Object, e As EventArgs) Handles chkKiSt.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbKiSt8_CheckedChanged(sender As Object, e As EventArgs) Handles rbKiSt8.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbKiSt9_CheckedChanged(sender As Object, e As EventArgs) Handles rbKiSt9.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkRentenV_CheckedChanged(sender As Object, e As EventArgs) Handles chkRentenV.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkALU_CheckedChanged(sender As Object, e As EventArgs) Handles chkALU.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkPflegeV_CheckedChanged(sender As Object, e As EventArgs) Handles chkPflegeV.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbPVSatz1_CheckedChanged_1(sender As Object, e As EventArgs) Handles rbPVSatz1.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbPVSatz2_CheckedChanged_1(sender As Object, e As EventArgs) Handles rbPVSatz2.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkKrankenV_CheckedChanged(sender As Object, e As EventArgs) Handles chkKrankenV.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub chkKiGeld_CheckedChanged(sender As Object, e As EventArgs) Handles chkKiGeld.CheckedChanged
        Call NettoAusgabe()
    End Sub
    ''' <summary>
    ''' Both add/subtract options move the cursor into the amount box before recalculating.
    ''' </summary>
    Private Sub rbNettoZuschlag_CheckedChanged(sender As Object, e As EventArgs) Handles rbNettoZuschlag.CheckedChanged
        itxtNettozuschlag.Focus()
        Call NettoAusgabe()
    End Sub
    Private Sub rbNettoAbzug_CheckedChanged(sender As Object, e As EventArgs) Handles rbNettoAbzug.CheckedChanged
        itxtNettozuschlag.Focus()
        Call NettoAusgabe()
    End Sub
    Private Sub itxtNettozuschlag_TextChanged(sender As Object, e As EventArgs) Handles itxtNettozuschlag.TextChanged
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' The calculate button runs the reverse search directly.
    ''' </summary>
    Private Sub cmdBerechnen_Click(sender As Object, e As EventArgs) Handles cmdBerechnen.Click
        Call BruttoAusgabe()
    End Sub
    ''' <summary>
    ''' A click into the target-type list marks the change as user-driven and enables BruttoAusgabe.
    ''' </summary>
    Private Sub cbZielbetrag_MouseDown(sender As Object, e As MouseEventArgs) Handles cbZielbetrag.MouseDown
        starter = False
    End Sub

    ''' <summary>
    ''' Changing the target type restarts the search for the current target amount.
    ''' </summary>
    Private Sub cbZielbetrag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbZielbetrag.SelectedIndexChanged
        itxtZielbetrag.Focus()
        Call BruttoAusgabe()
    End Sub

    ''' <summary>
    ''' Typing into the target box likewise clears starter before the TextChanged event arrives.
    ''' </summary>
    Private Sub itxtZielbetrag_KeyPress(sender As Object, e As KeyPressEventArgs) Handles itxtZielbetrag.KeyPress
        starter = False
    End Sub

    ''' <summary>
    ''' Every edit of the target amount reruns the full reverse search.
    ''' </summary>
    Private Sub itxtZielbetrag_TextChanged(sender As Object, e As EventArgs) Handles itxtZielbetrag.TextChanged
        Call BruttoAusgabe()
    End Sub

    ''' <summary>
    ''' Alt+Space opens the confirmed full reset.
    ''' </summary>
    Private Sub frmNettolohn_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt And e.KeyCode = Keys.Space Then Call upZurücksetzen()
    End Sub

    ''' <summary>
    ''' Every gross change recomputes. The reverse searches depend on this when they write
    ''' itxtBrutto.
    ''' </summary>
    Private Sub itxtBrutto_TextChanged(sender As Object, e As EventArgs) Handles itxtBrutto.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub itxtVBEZ_TextChanged(sender As Object, e As EventArgs) Handles itxtVBEZ.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub sbZMVB_ValueChanged(sender As Object, e As EventArgs) Handles sbZMVB.ValueChanged
        Call NettoAusgabe()
    End Sub
    Private Sub sbVFBJahr_ValueChanged(sender As Object, e As EventArgs) Handles sbVFBJahr.ValueChanged
        Call NettoAusgabe()
    End Sub
    Private Sub itxtBetragErstmonat_TextChanged(sender As Object, e As EventArgs) Handles itxtBetragErstmonat.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub itxtVBEZS_TextChanged(sender As Object, e As EventArgs) Handles itxtVBEZS.TextChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbArbeitslohn_CheckedChanged(sender As Object, e As EventArgs) Handles rbArbeitslohn.CheckedChanged
        Call NettoAusgabe()
    End Sub
    Private Sub rbVBez_CheckedChanged(sender As Object, e As EventArgs) Handles rbVBez.CheckedChanged
        Call NettoAusgabe()
    End Sub

    ''' <summary>
    ''' A space key clears the amounts and restores the default options without asking. Unlike
    ''' upZurücksetzen, it leaves year, tax class, period, KV rate and target type as they are.
    ''' </summary>
    Private Sub frmNettolohn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Leerzeichen setzt alle Felder und Optionen auf Standard
        If e.KeyChar = " " Then
            itxtZielbetrag.Text = ""
            itxtBrutto.Text = ""
            itxtVBEZ.Text = ""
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
            chkMinijob800.Checked = True
            rbMinijob800alle.Checked = True
            chkLohnsteuer.Checked = True
            chkSolZ.Checked = True
            chkKiSt.Checked = True
            chkRentenV.Checked = True
            chkALU.Checked = True
            chkPflegeV.Checked = True
            rbPVSatz1.Checked = True
            chkKiGeld.Checked = True
            itxtNettozuschlag.Text = ""
            itxtBrutto.Focus()
        End If
    End Sub
End Class
