' Computes the net value of a one-off bonus (Gratifikation) by filling the form's text boxes step
' by step, reading each intermediate result back out of them. Social insurance comes first: each
' branch's remaining contribution base is capped, then split into employee and employer shares.
' Wage tax, solidarity surcharge and church tax come next, all worked out by clMain. Last come the
' totals, the net bonus and the employer's total cost. clMain is shared state: it is cleared,
' filled with year, state, tax class and amounts in cents, and only then are its tax routines
' called.
Partial Public Class frmGratifikation
    Inherits Standartformular

    ''' <summary>
    ''' Steps must stay in this order, because later steps parse text boxes written by earlier ones.
    ''' Any exception reaching the empty Catch ends the run silently, leaving the outputs as far as
    ''' they were written.
    ''' </summary>
    Sub NettoAusgabe() 'Gratifikation: Main-Programm 
        Try
            'Eingabefelder in clMain löschen
            clMain.InputClear()

            ' The year comes from the two radio buttons; if neither is checked, clMain.JAHR keeps
            ' whatever value it already holds.
            If rbMaxjahr.Checked Then clMain.JAHR = MaxJahr
            If rbMaxjahrkleiner1.Checked Then clMain.JAHR = 2015

            ' Both care insurance rates are kept in form fields, since the employer share and the
            ' employee share below use them separately.
            BeitragssatzPVlok = clMain.BeitragssatzPV(clMain.JAHR)
            BeitragssatzPV2lok = clMain.BeitragssatzPV2(clMain.JAHR)
            rbPVSatz1.Text = Format(BeitragssatzPVlok, "0.00") & " %"
            rbPVSatz2.Text = Format(BeitragssatzPV2lok, "0.00") & " %:"
            chkSolZ.Text = "Solidaritätszuschlag " & CStr(clMain.SolidarityRateTable(clMain.JAHR)) & " %:"

            If clMain.JAHR <= 2012 Then chkMinijob800.Text = "400-800 €-Gleitzone:" Else chkMinijob800.Text = "450-850 €-Gleitzone:"

            ' The start-year spinner is enabled only with the age relief box, but its value is
            ' passed to clMain either way.
            If chkAltersEB.Checked Then sbAltersEB2006Jahr.Enabled = True Else sbAltersEB2006Jahr.Enabled = False
            clMain.AgeReliefStartYear = sbAltersEB2006Jahr.Value

            'Faktor-Box
            If Convert.ToString(cbStKl.SelectedItem) = "IV" Then
                ' The factor input only applies to tax class IV; the same condition is checked by
                ' index further down.
                txtFaktor.Enabled = True
                lblFaktor.Enabled = True
                ZeroIndexLabel.Enabled = True
            Else
                txtFaktor.Enabled = False
                lblFaktor.Enabled = False
                ZeroIndexLabel.Enabled = False
            End If

            'Bundesland
            clMain.ParameterBundesland(Convert.ToString(cbBundesländer.SelectedItem))
            ' The state code set by ParameterBundesland is converted with CInt for every ceiling
            ' lookup.
            Land = clMain.Bundesland

            'Krankenversicherungszusatzbeitrag 
            Dim KVZAktiv As Boolean
            ' The additional health contribution applies only from 2015, and only when the first
            ' insurance choice is selected.
            KVZAktiv = clMain.JAHR >= 2015 And cbKrankenversicherung.SelectedIndex = 0
            lblKVZ.Enabled = KVZAktiv
            itxtKVZ.Enabled = KVZAktiv
            lblKVZProzent.Enabled = KVZAktiv

            ' The rate is read even while the box is disabled; an empty box means 0.
            If itxtKVZ.Text <> String.Empty Then clMain.HealthSurcharge = Convert.ToDouble(itxtKVZ.Text) Else clMain.HealthSurcharge = 0

            Dim BBGRV, BBGAV, BBGKV, BBGPV As Object, MM As Integer

            BBGRV = clMain.PensionAssessmentCeiling(clMain.JAHR, CInt(Land))
            BBGAV = clMain.UnemploymentAssessmentCeiling(clMain.JAHR, CInt(Land))
            BBGKV = clMain.HealthAssessmentCeiling(clMain.JAHR, CInt(Land))
            BBGPV = clMain.CareAssessmentCeiling(clMain.JAHR, CInt(Land))
            ' MM is the number of months the annual ceilings are scaled to, e.g. 72000 × 6 / 12 =
            ' 36000.00.
            MM = Convert.ToInt32(sbMonate.Value)

            txtBBGRV.Text = Format((BBGRV * MM) / 12, "0.00")
            txtBBGAV.Text = Format((BBGAV * MM) / 12, "0.00")
            txtBBGKV.Text = Format((BBGKV * MM) / 12, "0.00")
            txtBBGPV.Text = Format((BBGPV * MM) / 12, "0.00")

            txtBSatzRV.Text = Format(clMain.BeitragssatzRV(clMain.JAHR), "0.00")
            txtBSatzAV.Text = Format(clMain.BeitragssatzAV(clMain.JAHR), "0.00")
            txtBSatzKV.Text = Format(clMain.BeitragssatzKV(clMain.JAHR), "0.00")
            txtBSatzPV.Text = Format(BeitragssatzPVlok, "0.00")

            If rbPVSatz2.Checked Then
                txtBSatzPV.Text = Format(BeitragssatzPV2lok, "0.00")
            End If

            ' aktuelle Label-Version
            chkRentenV.Text = "Rentenversicherung " & Format(clMain.BeitragssatzRV(clMain.JAHR), "0.00") & " %:"
            chkALU.Text = "Arbeitslosenversicherung " & Format(clMain.BeitragssatzAV(clMain.JAHR), "0.00") & " %:"
            chkKrankenV.Text = "Krankenversicherung " & Format(clMain.BeitragssatzKV(clMain.JAHR), "0.00") & " %:"

            ' BeitragsBemGrenze aRV
            Dim BBemG1, BBG2, ZZREST As Object
            ' The same capping pattern is repeated for all four branches: remaining = prorated
            ' ceiling − wages already contributed; base = min(bonus, remaining), or 0 if nothing
            ' remains.
            BBG2 = 0
            ZZREST = 0
            BBemG1 = 0
            ZZREST = clMain.BETRAG(itxtBrutto.Text)
            BBemG1 = ZZREST
            ' Example: ceiling 36000, already contributed 34000, bonus 5000 gives remaining 2000,
            ' so only 2000.00 is contribution-liable.
            BBG2 = clMain.BETRAG(txtBBGRV.Text) - clMain.BETRAG(itxtVerbeitragtesEntgelt.Text)

            ' With remaining ≤ 0 the ceiling is already used up, so the bonus bears no
            ' contribution in this branch.
            If BBG2 > 0 Then
                If ZZREST > BBG2 Then BBemG1 = BBG2
            Else
                BBemG1 = 0
            End If

            txtBemGRV.Text = Format(BBemG1, "0.00")
            'END BBGRV

            'BBG für Arbeitslosenvericherung
            ZZREST = clMain.BETRAG(itxtBrutto.Text)
            BBemG1 = ZZREST
            BBG2 = clMain.BETRAG(txtBBGAV.Text) - clMain.BETRAG(itxtVerbeitragtesEntgelt.Text)

            If BBG2 > 0 Then
                If ZZREST > BBG2 Then BBemG1 = BBG2
            Else
                BBemG1 = 0
            End If

            txtBemGAV.Text = Format(BBemG1, "0.00")

            'BBG für Krankenversicherung
            ZZREST = clMain.BETRAG(itxtBrutto.Text)
            BBemG1 = ZZREST
            BBG2 = clMain.BETRAG(txtBBGKV.Text) - clMain.BETRAG(itxtVerbeitragtesEntgelt.Text)

            If BBG2 > 0 Then
                If ZZREST > BBG2 Then BBemG1 = BBG2
            Else
                BBemG1 = 0
            End If

            txtBemGKV.Text = Format(BBemG1, "0.00")

            'BBG für Pflegeversicherung
            ZZREST = clMain.BETRAG(itxtBrutto.Text)
            BBemG1 = ZZREST
            BBG2 = clMain.BETRAG(txtBBGPV.Text) - clMain.BETRAG(itxtVerbeitragtesEntgelt.Text)

            If BBG2 > 0 Then
                If ZZREST > BBG2 Then BBemG1 = BBG2
            Else
                BBemG1 = 0
            End If

            txtBemGPV.Text = Format(BBemG1, "0.00")

            'Rentenversicherung
            txtRentenVAGA.Text = Format(txtBSatzRV.Text * 1 * txtBemGRV.Text * 1 / 200, "0.00")

            ' Berechnung ALU AGA
            txtALUAGA.Text = Format(txtBSatzAV.Text * txtBemGAV.Text / 200, "0.00")

            ' Berechnung KV AGA
            txtKrankenVAGA.Text = Format(txtBSatzKV.Text * txtBemGKV.Text / 200, "0.00")

            ' Berechnung PV AGA
            If clMain.CareInsuranceState = 1 Then txtPflegeVAGA.Text = Format((BeitragssatzPVlok - 1) * clMain.BETRAG(txtBemGPV.Text) / 200, "0.00") Else txtPflegeVAGA.Text = Format(BeitragssatzPVlok * clMain.BETRAG(txtBemGPV.Text) / 200, "0.00")

            ' Eintrag in die Text-Boxen
            txtRentenV.Text = txtRentenVAGA.Text
            ' The employer shares above are rate × base / 200, i.e. half the percentage rate; e.g.
            ' 18.60 on 2000 gives 186.00. The "* 1" forces late-bound numeric conversion of the
            ' text. For pension, unemployment and health insurance, the employee pays the same
            ' amount, so it is copied.
            txtALU.Text = txtALUAGA.Text
            txtKrankenV.Text = txtKrankenVAGA.Text

            Dim Beitragssatz_PV As Object
            Beitragssatz_PV = 0
            ' The second care rate exceeds the first only by an employee-paid supplement, so just
            ' the difference is added to the employee share.
            If rbPVSatz2.Checked Then Beitragssatz_PV = BeitragssatzPV2lok - BeitragssatzPVlok

            ' When CareInsuranceState is 1, the employer pays (rate − 1) / 2 and the employee pays
            ' the rest. Example at 3.05 %: employer 1.025 %, employee 2.025 %. Otherwise each side
            ' pays half.
            If clMain.CareInsuranceState = 1 Then
                txtPflegeV.Text = Format((BeitragssatzPVlok - (0.5 * (BeitragssatzPVlok - 1)) + Beitragssatz_PV) * txtBemGPV.Text / 100, "0.00")
            Else
                txtPflegeV.Text = Format((BeitragssatzPVlok / 2 + Beitragssatz_PV) * txtBemGPV.Text / 100, "0.00")
            End If

            ' Before 2015 a table-driven special health rate is used; from 2015 it is the rate
            ' entered by the user. Either way it is charged to the employee only, which is why the
            ' "Gesamt" field repeats the employee amount.
            If clMain.JAHR < 2015 Then
                txtKVSonderbeitragSatz.Text = Format(clMain.KVSonderbeitragSatz(clMain.JAHR), "0.00")
                txtKVSonderbeitrag.Text = Format((txtBemGKV.Text * 1 * txtKVSonderbeitragSatz.Text * 1) / 100, "0.00")
                txtKVSonderbeitragGesamt.Text = txtKVSonderbeitrag.Text
                lblSonderbeitrag.Text = "KV-Sonderbeitrag:"
            Else
                txtKVSonderbeitragSatz.Text = Format(clMain.HealthSurcharge, "0.00")
                txtKVSonderbeitrag.Text = Format((txtBemGKV.Text * 1 * clMain.HealthSurcharge) / 100, "0.00")
                txtKVSonderbeitragGesamt.Text = txtKVSonderbeitrag.Text
                lblSonderbeitrag.Text = "KV-Zusatzbeitrag:"
            End If

            ' Summen
            txtRentenVGesamt.Text = Format((txtRentenV.Text * 1) + (txtRentenVAGA.Text * 1), "0.00")
            ' Each branch total is the employee share plus the employer share.
            txtALUGesamt.Text = Format((txtALU.Text * 1) + (txtALUAGA.Text * 1), "0.00")
            txtKrankenVGesamt.Text = Format((txtKrankenV.Text * 1) + (txtKrankenVAGA.Text * 1), "0.00")
            txtPflegeVGesamt.Text = Format((txtPflegeV.Text * 1) + (txtPflegeVAGA.Text * 1), "0.00")
            ' *** START Berechnung Lohnsteuer ***

            'clMain löschen
            clMain.AnnualAddition = 0
            ' These clMain inputs are reset so that values from an earlier run cannot leak into
            ' the tax calculation.
            clMain.JFREIB = 0
            clMain.AnnualPension = 0
            clMain.SONSTB = 0
            clMain.PensionExempt = 0
            clMain.CompensationPayment = 0
            clMain.STERBE = 0
            clMain.VKAPA = 0

            'Eingabefelder für Steuermodul ausfüllen
            clMain.PayPeriod = 1   '1...Jahreslohnzahlung, 2...Monatslohnzahlung 3...Wochenlohnzahlung 4...Tageslohnzahlung

            ' Annual regular wages and the bonus go to the tax module in cents (× 100); results
            ' come back in cents and are divided by 100.
            clMain.AnnualGrossWage = clMain.BETRAG(itxtBruttoSonst.Text)
            clMain.AnnualGrossWage *= 100

            ' The bonus is passed either as an other payment or as a compensation payment,
            ' depending on the radio button; the matching result field is read back further down.
            If rbSonstBez.Checked = True Then clMain.SONSTB = clMain.BETRAG(itxtBrutto.Text) * 100
            If rbVergütung.Checked = True Then clMain.CompensationPayment = clMain.BETRAG(itxtBrutto.Text) * 100

            clMain.TaxClass = cbStKl.SelectedIndex + 1

            ' Status 2 means not statutorily pension insured; statutory insurance yields 1 for the
            ' listed states and 0 for all others.
            clMain.PensionInsuranceStatus = 2
            If rbRVGesetzlich.Checked Then
                Select Case Convert.ToString(cbBundesländer.SelectedItem)
                    Case "Brandenburg", "Mecklenburg-Vorpommern", "Sachsen-Anhalt", "Thüringen", "Sachsen", "Berlin Ost"
                        clMain.PensionInsuranceStatus = 1
                    Case Else
                        clMain.PensionInsuranceStatus = 0
                End Select
            End If

            'Krankenversicherung
            clMain.PrivateHealthFlag = cbKrankenversicherung.SelectedIndex
            ' A private premium is passed in cents only when a non-first insurance type is
            ' selected; an empty box or the first choice gives 0.
            If itxtKV.Text = "" Then
                clMain.PrivateHealthPremium = 0
            ElseIf clMain.PrivateHealthFlag > 0 Then
                clMain.PrivateHealthPremium = Convert.ToDouble(itxtKV.Text)
                clMain.PrivateHealthPremium *= 100
            Else
                clMain.PrivateHealthPremium = 0
            End If

            'Pflegeversicherung
            clMain.CareInsuranceSurcharge = 0
            If rbPVSatz2.Checked Then clMain.CareInsuranceSurcharge = 1

            'Altersentlastungsbetrag Eingabe aktivieren/deaktivieren
            If chkAltersEB.Checked Then
                clMain.ALTER1 = 1
            Else
                clMain.ALTER1 = 0
            End If

            'Faktor Berechnung für Lohnsteuer-Faktor
            Dim FAKTOR As String
            FAKTOR = txtFaktor.Text

            ' The factor is entered as digits without a decimal point and padded to three
            ' characters, e.g. "95" → "950" → 0.95 and "8" → "800" → 0.8. Without it, the factor
            ' is 1 and the factor method is off.
            If Not FAKTOR = "" And cbStKl.SelectedIndex = 3 Then
                If FAKTOR.Length = 1 Then FAKTOR += "00"
                If FAKTOR.Length = 2 Then FAKTOR += "0"

                clMain.ScalingFactor = Convert.ToDouble(FAKTOR) / 1000
                clMain.FactorMethodFlag = 1
            Else
                clMain.ScalingFactor = 1
                clMain.FactorMethodFlag = 0
            End If

            clMain.ChurchTaxFlag = 1

            ' LStWeiche must run first, because its church-tax bases are summed before
            ' LStKirchensteuer is called.
            clMain.LStWeiche()

            clMain.ChurchTaxBase = clMain.ChurchTaxBaseSpecial + clMain.ChurchTaxBaseLevy

            clMain.LStKirchensteuer()

            ' Only the result matching the chosen payment type is shown; the solidarity surcharge
            ' adds both variants, since the one not used is expected to be zero.
            If rbVergütung.Checked Then txtLSt.Text = Format(clMain.TaxVariable / 100, "0.00")
            If rbSonstBez.Checked Then txtLSt.Text = Format(clMain.TaxSupplement / 100, "0.00")

            txtSolZ.Text = Format((clMain.SolidarityTaxSpecial + clMain.SolidarityTaxVariable) / 100, "0.00")

            ' The 8 % or 9 % church tax is chosen by radio button.
            If rbKiSt8.Checked Then txtKiSt.Text = Format(clMain.ChurchTax8, "0.00") Else txtKiSt.Text = Format(clMain.ChurchTax9, "0.00")

            ' *** ENDE Berechnung Lohnsteuer ***
            ' Gleitzone Minijob
            If chkMinijob800.Checked Then
                rbMinijob800alle.Enabled = True
                rbMinijob800ohneRV.Enabled = True
            Else
                rbMinijob800alle.Enabled = False
                rbMinijob800ohneRV.Enabled = False
            End If

            ' The monthly average of earlier contributed wages plus the bonus decides the
            ' sliding-zone check, e.g. 2400 / 6 + 300 = 700, which is within the limit.
            MinijobEntgelt = clMain.BETRAG(itxtVerbeitragtesEntgelt.Text) / Convert.ToDouble(sbMonate.Value) + clMain.BETRAG(itxtBrutto.Text)
            ' The sliding-zone routines run after the regular contributions and tax fields have
            ' been filled; the upper limit depends on the year, 800 up to 2012 and 850 from 2013.
            If (chkMinijob800.Checked And MinijobEntgelt > 0) Then
                If (clMain.JAHR <= 2012 And MinijobEntgelt <= 800) Then upGleitzoneBis2012()
                If (clMain.JAHR >= 2013 And MinijobEntgelt <= 850) Then upGleitzone()
            End If

            ' Unchecked items are zeroed only after calculation, so the sums below leave them out.
            If Not chkLohnsteuer.Checked Then txtLSt.Text = Format(0, "0.00")
            If Not chkSolZ.Checked Then txtSolZ.Text = Format(0, "0.00")
            If Not chkKiSt.Checked Then txtKiSt.Text = Format(0, "0.00")

            ' The tax sum is built after the zeroing, so only the checked taxes count.
            txtSummeSteuer.Text = Format((txtLSt.Text * 1) + (txtSolZ.Text * 1) + (txtKiSt.Text * 1), "0.00")

            If Not chkRentenV.Checked Then
                txtRentenV.Text = Format(0, "0.00")
                txtRentenVAGA.Text = Format(0, "0.00")
                txtRentenVGesamt.Text = Format(0, "0.00")
            End If

            If Not chkKrankenV.Checked Then
                txtKrankenV.Text = Format(0, "0.00")
                txtKrankenVAGA.Text = Format(0, "0.00")
                txtKrankenVGesamt.Text = Format(0, "0.00")
                txtKVSonderbeitrag.Text = Format(0, "0.00")
                txtKVSonderbeitragGesamt.Text = Format(0, "0.00")
            End If

            If Not chkPflegeV.Checked Then
                txtPflegeV.Text = Format(0, "0.00")
                txtPflegeVAGA.Text = Format(0, "0.00")
                txtPflegeVGesamt.Text = Format(0, "0.00")
            End If

            If Not chkALU.Checked Then
                txtALU.Text = Format(0, "0.00")
                txtALUAGA.Text = Format(0, "0.00")
                txtALUGesamt.Text = Format(0, "0.00")
            End If

            ' The employee deduction includes the health surcharge, which is left out of the
            ' employer sum. The overall total adds it once alongside both shares.
            txtSummeSV.Text = Format((txtRentenV.Text * 1) + (txtKrankenV.Text * 1) + (txtPflegeV.Text * 1) + (txtALU.Text * 1) + (txtKVSonderbeitrag.Text * 1), "0.00")
            txtSummeAGA.Text = Format((txtRentenVAGA.Text * 1) + (txtALUAGA.Text * 1) + (txtKrankenVAGA.Text * 1) + (txtPflegeVAGA.Text * 1), "0.00")
            txtSummeAGAN.Text = Format((txtRentenVGesamt.Text * 1) + (txtALUGesamt.Text * 1) + (txtKrankenVGesamt.Text * 1) + (txtKVSonderbeitrag.Text * 1) + (txtPflegeVGesamt.Text * 1), "0.00")

            ' ***** Ergebnisse *****
            txtSummeAbzüge.Text = Format((txtSummeSteuer.Text * 1) + (txtSummeSV.Text * 1), "0.00")
            ' Net bonus = gross bonus − (taxes + employee contributions).
            txtNettogratifikation.Text = Format(clMain.BETRAG(itxtBrutto.Text) - clMain.BETRAG(txtSummeAbzüge.Text), "0.00")

            ' The percentage line appears only when both gross and net are non-zero, which also
            ' prevents division by zero.
            If clMain.BETRAG(itxtBrutto.Text) <> 0 Then
                If clMain.BETRAG(txtNettogratifikation.Text) <> 0 Then
                    Dim Bruttoanteil
                    ' Example: net 600 on a gross of 1000 displays 60.00 %.
                    Bruttoanteil = 100 * clMain.BETRAG(txtNettogratifikation.Text) / clMain.BETRAG(itxtBrutto.Text)
                    txtGesamtAnteil.Text = "(= " & Format(Bruttoanteil, "0.00") & " % der Bruttogratifikation)"
                Else
                    txtGesamtAnteil.Text = ""
                End If
            Else
                txtGesamtAnteil.Text = ""
            End If

            ' The employer's cost is the gross bonus plus all employer shares; the employee-only
            ' health surcharge is not included.
            txtGratifikationskosten.Text = Format(clMain.BETRAG(itxtBrutto.Text) + (txtSummeAGA.Text * 1), "0.00")

        Catch ex As Exception
        End Try
    End Sub

End Class
