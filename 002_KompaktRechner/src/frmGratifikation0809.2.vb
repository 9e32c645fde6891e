' Turns a gross one-off payment into a net figure, plus the employer cost, and writes every step
' into the form's fields. It takes the year, region and options from the controls. Next it caps
' each contribution base at a ceiling, pro-rated by months, minus pay that has already borne
' contributions. It splits each contribution into employer and employee shares and sets the inputs
' for the tax routines (LStWeiche, then LStKirchensteuer). Finally it zeroes deselected items and
' totals the results from the text fields, so each later total depends on the fields written
' before it.
Imports System.Windows.Forms

Partial Public Class frmGratifikation0809
    Inherits Standartformular


    Public Sub NettoAusgabe()
        Try
            ' The fields are cleared first. If neither year radio button is checked, JAHR keeps
            ' whatever value it already had.
            InputClear()

            If rbMaxjahr.Checked Then
                JAHR = 2009
            End If
            If rbMaxjahrkleiner1.Checked Then
                JAHR = 2008
            End If

            cmdKasse.Visible = False

            BeitragssatzPVlok = BeitragssatzPV(JAHR)
            BeitragssatzPV2lok = BeitragssatzPV2(JAHR)

            If JAHR = 2008 Or 2009 Then
                pHj.Visible = True
            Else
                pHj.Visible = False
            End If

            ' Both care rates get the same 0.25 added, so the gap between them used later as the
            ' surcharge stays the same.
            If JAHR = 2008 And rbHj2.Checked Then
                BeitragssatzPVlok += 0.25
                BeitragssatzPV2lok += 0.25
            End If

            rbPVSatz1.Text = Format(Me.BeitragssatzPVlok, "0.00") & " %"
            rbPVSatz2.Text = Format(Me.BeitragssatzPV2lok, "0.00") & " %:"

            chkSolZ.Text = "Solidaritätszuschlag " & SolidarityRateTable(JAHR) & " %:"

            ' The start-year scroll bar is only enabled or disabled here; its value is still read
            ' below either way.
            If chkAltersEB.Checked Then
                sbAltersEB2006Jahr.Enabled = True
            Else
                sbAltersEB2006Jahr.Enabled = False
            End If

            AgeReliefStartYear = Me.sbAltersEB2006Jahr.Value
            KVAktuell = Me.sbKV.Value

            ' Index 0 maps to Land 0, and indices 1 and 2 both map to 1. Index 2 also switches to
            ' a different care split further down. Any other index leaves Land unchanged.
            If cbBundesländer.SelectedIndex = 0 Then
                Land = 0
            End If
            If cbBundesländer.SelectedIndex = 1 Then
                Land = 1
            End If
            If cbBundesländer.SelectedIndex = 2 Then
                Land = 1
            End If

            Dim BBRV, BBAV, BBKV, BBPV As Object
            BBRV = PensionAssessmentCeiling(JAHR, Land)
            BBAV = UnemploymentAssessmentCeiling(JAHR, Land)
            BBKV = HealthAssessmentCeiling(JAHR, Land)
            BBPV = CareAssessmentCeiling(JAHR, Land)


            Dim MON As Integer
            MON = Me.sbMonate.Value

            ' Ceilings are pro-rated by months; a ceiling of 60000 over 6 months gives 30000.00.
            txtBBGRV.Text = Format(BBRV * MON / 12, "0.00")
            txtBBGAV.Text = Format(BBAV * MON / 12, "0.00")
            txtBBGKV.Text = Format(BBKV * MON / 12, "0.00")
            txtBBGPV.Text = Format(BBPV * MON / 12, "0.00")

            txtBSatzRV.Text = Format(BeitragssatzRV(JAHR), "0.00")
            txtBSatzAV.Text = Format(BeitragssatzAV(JAHR), "0.00")

            ' The health rate comes straight from the scroll bar, not from a year table.
            Me.txtBSatzKV.Text = Format(Me.sbKV.Value, "0.00")
            Me.txtBSatzPV.Text = Format(Me.BeitragssatzPVlok, "0.00")
            If rbPVSatz2.Checked Then
                Me.txtBSatzPV.Text = Format(Me.BeitragssatzPV2lok, "0.00")
            End If

            chkRentenV.Text = "Rentenversicherung " & Format(BeitragssatzRV(JAHR), "0.00") & " %:"
            chkALU.Text = "Arbeitslosenversicherung " & Format(BeitragssatzAV(JAHR), "0.00") & " %:"
            chkKrankenV.Text = "Krankenversicherung " & Format(sbKV.Value, "0.00") & " %:"


            Dim VE As Object = 0
            Dim BEM As Object = 0
            Dim BB As Object = 0

            VE = BETRAG(itxtBrutto.Text)
            BEM = VE

            ' The remaining room is the pro-rated ceiling minus pay that already bore
            ' contributions. Example: ceiling 30000, already 28000, gross 5000 gives BB 2000, so
            ' BEM is 2000. If there is no room left, BEM is 0. The same pattern repeats for each
            ' of the four bases.
            BB = BETRAG(txtBBGRV.Text) - BETRAG(Me.itxtVerbeitragtesEntgelt.Text)
            If BB > 0 Then
                If VE > BB Then
                    BEM = BB
                End If

            Else
                BEM = 0

            End If
            txtBemGRV.Text = Format(BEM, "0.00")

            VE = BETRAG(itxtBrutto.Text)
            BEM = VE

            BB = BETRAG(txtBBGAV.Text) - BETRAG(Me.itxtVerbeitragtesEntgelt.Text)
            If BB > 0 Then
                If VE > BB Then
                    BEM = BB
                End If
            Else
                BEM = 0
            End If
            txtBemGAV.Text = Format(BEM, "0.00")

            VE = BETRAG(itxtBrutto.Text)
            BEM = VE
            BB = BETRAG(txtBBGKV.Text) - BETRAG(Me.itxtVerbeitragtesEntgelt.Text)
            If BB > 0 Then
                If VE > BB Then
                    BEM = BB
                End If
            Else
                BEM = 0
            End If
            txtBemGKV.Text = Format(BEM, "0.00")

            VE = BETRAG(itxtBrutto.Text)
            BEM = VE
            BB = BETRAG(txtBBGPV.Text) - BETRAG(Me.itxtVerbeitragtesEntgelt.Text)
            If BB > 0 Then
                If VE > BB Then
                    BEM = BB
                End If
            Else
                BEM = 0
            End If
            txtBemGPV.Text = Format(BEM, "0.00")

            ' Multiplying by 1 converts the field text to a number. Dividing by 200 gives half the
            ' rate: 19.90 on a base of 2000 gives 199.00.
            txtRentenVAGA.Text = Format((txtBSatzRV.Text * 1 * txtBemGRV.Text * 1 / 200), "0.00")
            txtALUAGA.Text = Format((txtBSatzAV.Text * txtBemGAV.Text / 200), "0.00")
            txtKrankenVAGA.Text = Format((txtBSatzKV.Text * txtBemGKV.Text / 200), "0.00")
            ' For index 2 the employer's care share is (rate − 1)/2. At a rate of 1.95 that is
            ' 0.475%.
            If cbBundesländer.SelectedIndex = 2 Then
                txtPflegeVAGA.Text = Format(((BeitragssatzPVlok - 1) * BETRAG(txtBemGPV.Text) / 200), "0.00")
            Else
                txtPflegeVAGA.Text = Format((BeitragssatzPVlok * BETRAG(txtBemGPV.Text) / 200), "0.00")
            End If

            ' For these three contributions the employee's share equals the employer's share.
            txtRentenV.Text = txtRentenVAGA.Text
            txtALU.Text = txtALUAGA.Text
            txtKrankenV.Text = txtKrankenVAGA.Text

            Dim PVZuschlag As Object = 0

            ' The surcharge is the gap between the two care rates. It is added only to the
            ' employee's share, and only when the second rate is chosen.
            If rbPVSatz2.Checked Then
                PVZuschlag = BeitragssatzPV2lok - BeitragssatzPVlok
            End If
            ' For index 2 the employee pays the rest of the care rate: 1.95 − 0.475 = 1.475%.
            ' Together with the employer's 0.475% this gives the full 1.95%, plus any surcharge.
            If cbBundesländer.SelectedIndex = 2 Then
                txtPflegeV.Text = Format((((BeitragssatzPVlok - 0.5 * (BeitragssatzPVlok - 1)) + PVZuschlag) * txtBemGPV.Text) / 100, "0.00")
            Else
                txtPflegeV.Text = Format(((BeitragssatzPVlok / 2 + PVZuschlag) * txtBemGPV.Text) / 100, "0.00")
            End If


            ' The employee bears this health contribution alone, so its total equals the employee
            ' amount and it has no employer part.
            txtKVSonderbeitragSatz.Text = Format(KVSonderbeitragSatz(JAHR), "0.00")
            txtKVSonderbeitrag.Text = Format((txtBemGKV.Text * 1 * txtKVSonderbeitragSatz.Text * 1 / 100), "0.00")
            txtKVSonderbeitragGesamt.Text = txtKVSonderbeitrag.Text

            txtRentenVGesamt.Text = Format((txtRentenV.Text * 1 + txtRentenVAGA.Text * 1), "0.00")
            txtALUGesamt.Text = Format((txtALU.Text * 1 + txtALUAGA.Text * 1), "0.00")
            txtKrankenVGesamt.Text = Format((txtKrankenV.Text * 1 + txtKrankenVAGA.Text * 1), "0.00")
            txtPflegeVGesamt.Text = Format((txtPflegeV.Text * 1 + txtPflegeVAGA.Text * 1), "0.00")

            ' These tax inputs are reset on every run so that values from an earlier calculation
            ' don't carry over.
            AnnualAddition = 0
            JFREIB = 0
            AnnualPension = 0
            SONSTB = 0
            PensionExempt = 0
            CompensationPayment = 0
            STERBE = 0
            VKAPA = 0

            PayPeriod = 1

            ' Amounts are passed to the tax routine times 100, and the tax results are divided by
            ' 100 again when they are shown.
            AnnualGrossWage = BETRAG(itxtBruttoSonst.Text)
            AnnualGrossWage *= 100

            ' The payment-type radio button decides which input receives the gross amount and
            ' which tax result is shown.
            If Me.rbSonstBez.Checked Then SONSTB = BETRAG(itxtBrutto.Text) * 100
            If Me.rbVergütung.Checked Then CompensationPayment = BETRAG(itxtBrutto.Text) * 100

            ' Dropdown index 0 becomes TaxClass 1.
            TaxClass = cbStKl.SelectedIndex + 1

            If Me.rbAllgemeine.Checked Then
                PensionInsuranceStatus = 0
            Else
                PensionInsuranceStatus = 1
            End If

            If chkAltersEB.Checked Then
                ALTER1 = 1
            Else
                ALTER1 = 0
            End If

            ' LStWeiche has to run before the church tax base is built, because that base is
            ' summed from two of its results.
            ChurchTaxFlag = 1
            LStWeiche()

            ChurchTaxBase = ChurchTaxBaseSpecial + ChurchTaxBaseLevy
            LStKirchensteuer()


            If Me.rbVergütung.Checked Then txtLSt.Text = Format(TaxVariable / 100, "0.00")
            If Me.rbSonstBez.Checked Then txtLSt.Text = Format(TaxSupplement / 100, "0.00")

            txtSolZ.Text = Format((SolidarityTaxSpecial + SolidarityTaxVariable) / 100, "0.00")

            If rbKiSt8.Checked Then
                txtKiSt.Text = Format(ChurchTax8, "0.00")
            Else
                txtKiSt.Text = Format(ChurchTax9, "0.00")
            End If

            If chkMinijob800.Checked Then
                rbMinijob800alle.Enabled = True
                rbMinijob800ohneRV.Enabled = True
            Else: rbMinijob800alle.Enabled = False
                rbMinijob800ohneRV.Enabled = False
            End If

            ' Prior contributed pay is averaged per month and added to the gross amount. For
            ' example, 2400 over 6 months plus 300 gives 700, which is below 800. upGleitzone runs
            ' after the standard contributions are written, so the totals below use whatever it
            ' leaves in the fields.
            MinijobEntgelt = BETRAG(itxtVerbeitragtesEntgelt.Text) / sbMonate.Value + BETRAG(itxtBrutto.Text)
            If MinijobEntgelt < 800 And chkMinijob800.Checked = True Then
                upGleitzone()
            End If

            ' Deselected items are calculated in full and then shown as zero here, before the
            ' totals, so the totals leave them out.
            If Not chkLohnsteuer.Checked Then txtLSt.Text = Format(0, "0.00")
            If Not chkSolZ.Checked Then txtSolZ.Text = Format(0, "0.00")
            If Not chkKiSt.Checked Then txtKiSt.Text = Format(0, "0.00")

            txtSummeSteuer.Text = Format((txtLSt.Text * 1 + txtSolZ.Text * 1 + txtKiSt.Text * 1), "0.00")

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

            ' The employee total and the combined total include the separate health contribution.
            ' The employer total does not.
            txtSummeSV.Text = Format((txtRentenV.Text * 1 + txtKrankenV.Text * 1 + txtPflegeV.Text * 1 + txtALU.Text * 1 + txtKVSonderbeitrag.Text * 1), "0.00")
            txtSummeAGA.Text = Format((txtRentenVAGA.Text * 1 + txtALUAGA.Text * 1 + txtKrankenVAGA.Text * 1 + txtPflegeVAGA.Text * 1), "0.00")
            txtSummeAGAN.Text = Format((txtRentenVGesamt.Text * 1 + txtALUGesamt.Text * 1 + txtKrankenVGesamt.Text * 1 + txtKVSonderbeitrag.Text * 1 + txtPflegeVGesamt.Text * 1), "0.00")

            txtSummeAbzüge.Text = Format((txtSummeSteuer.Text * 1 + txtSummeSV.Text * 1), "0.00")

            ' Net is the gross amount minus taxes and employee contributions.
            txtNettogratifikation.Text = Format((BETRAG(itxtBrutto.Text) - BETRAG(txtSummeAbzüge.Text)), "0.00")


            ' The share is shown only when both gross and net are nonzero. Net 600 on gross 1000
            ' gives "60.00 %".
            If BETRAG(itxtBrutto.Text) <> 0 Then
                If BETRAG(txtNettogratifikation.Text) <> 0 Then
                    txtGesamtAnteil.Text = "(= " & Format(100 * BETRAG(txtNettogratifikation.Text) / BETRAG(itxtBrutto.Text), "0.00") & " % der Bruttogratifikation)"
                Else
                    txtGesamtAnteil.Text = ""
                End If
            Else
                txtGesamtAnteil.Text = ""
            End If

            ' The employer's cost is the gross amount plus the employer shares.
            txtGratifikationskosten.Text = Format((BETRAG(itxtBrutto.Text) + txtSummeAGA.Text * 1), "0.00")

        Catch ex As Exception

        End Try
    End Sub

End Class
