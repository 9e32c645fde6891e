' Recomputes every result field of the net-pay form from its current inputs and switches input
' controls on or off to match the selected mode. It reads the year, region index, pay-period
' index, wage or pension amounts and option boxes. It scales the annual contribution ceilings to
' the chosen period, splits each contribution into employee and employer shares, and fills
' form-level fields before calling LStWeiche and LStKirchensteuer, whose tax results it then reads
' back. The cbZeitraum index drives all scaling: 0 keeps annual amounts, 1 divides by 12, 2 takes
' 7/360, 3 takes 1/360, and above 3 takes Tage/360 with Tage = index − 2. Many intermediate
' results are stored as formatted text and parsed back through "* 1" or BETRAG, so the order of
' assignments matters.
Partial Public Class frmNettolohn
    Inherits Standartformular

    Sub NettoAusgabe()
       
        Try

            InputClear()
            ' JAHR is the year key for every rate, ceiling and benefit lookup below, so it must be
            ' set before any of them.
            JAHR = sbJahr.Value
            cmdKasse.Visible = False


            ' The adjusted care rates are held in these variables, and every later step reads them
            ' rather than calling the lookups again.
            BeitragssatzPVlok = BeitragssatzPV(sbJahr.Value)
            BeitragssatzPV2lok = BeitragssatzPV2(sbJahr.Value)

            ' Only 2008 with the second half-year option raises both care rates by 0.25 points, so
            ' a rate of 1.00 would become 1.25; 2009 shows the panel but gets no adjustment.
            If JAHR = 2008 And rbHj2.Checked Then
                BeitragssatzPVlok = BeitragssatzPVlok + 0.25
                BeitragssatzPV2lok = BeitragssatzPV2lok + 0.25
            End If

            If (JAHR = 2008) Or (JAHR = 2009) Then
                pHj.Visible = True
            Else
                pHj.Visible = False
            End If


            rbPVSatz1.Text = Format(BeitragssatzPVlok, "0.00") + " %"
            rbPVSatz2.Text = Format(BeitragssatzPV2lok, "0.00") + " %:"

            If chkAltersEB.Checked = True Then
                sbAltersEB2006Jahr.Enabled = True
            Else : sbAltersEB2006Jahr.Enabled = False
            End If
            ' These values go into form-level fields rather than being passed as arguments, so
            ' they must be set before the tax routines run.
            AgeReliefStartYear = sbAltersEB2006Jahr.Value
            KVAktuell = sbKV.Value

            chkSolZ.Text = "Solidaritätszuschlag " & SolidarityRateTable(JAHR) & " %:"


            ' Indices 1 and 2 both map to Land 1, so they share the same ceilings; index 2 differs
            ' only in the care-insurance split further down.
            If cbBundesländer.SelectedIndex = 0 Then Land = 0
            If cbBundesländer.SelectedIndex = 1 Then Land = 1
            If cbBundesländer.SelectedIndex = 2 Then Land = 1

            ' Tage stays 0 for the first four period choices and becomes index − 2 above that, so
            ' index 5 gives a 3-day period.
            Tage = 0
            If cbZeitraum.SelectedIndex > 3 Then
                Tage = cbZeitraum.SelectedIndex - 2
            End If
            Tage = BETRAG(Tage)

            ' A non-empty deviating-pay entry replaces the gross amount for contribution bases
            ' only; the tax inputs below still read itxtBrutto or itxtVBEZ.
            If itxtAbweichEntgelt.Text = "" Then
                If rbArbeitslohn.Checked = True Then Entgelt = BETRAG(itxtBrutto.Text) Else Entgelt = BETRAG(itxtVBEZ.Text)
            Else
                Entgelt = itxtAbweichEntgelt.Text
                Entgelt = BETRAG(Entgelt)
            End If

            EntgeltAndDV = itxtAndDV.Text
            ' An empty entry for other employment counts as zero, so the ceiling split below is
            ' skipped.
            If EntgeltAndDV = "" Then EntgeltAndDV = 0
            EntgeltAndDV = BETRAG(EntgeltAndDV)

            Dim BBGRV_Dollar = PensionAssessmentCeiling(JAHR, Land)
            Dim BBGAV_Dollar = UnemploymentAssessmentCeiling(JAHR, Land)
            Dim BBGKV_Dollar = HealthAssessmentCeiling(JAHR, Land)
            Dim BBGPV_Dollar = CareAssessmentCeiling(JAHR, Land)


            ' Ceilings use a 360-day year: an annual 72000 becomes 6000 per month, 1400 per week,
            ' 200 per day and 600 for a 3-day period.
            If cbZeitraum.SelectedIndex = 1 Then
                BBGRV_Dollar = BBGRV_Dollar / 12
                BBGAV_Dollar = BBGAV_Dollar / 12
                BBGKV_Dollar = BBGKV_Dollar / 12
                BBGPV_Dollar = BBGPV_Dollar / 12
            End If

            If cbZeitraum.SelectedIndex = 2 Then

                BBGRV_Dollar = 7 * BBGRV_Dollar / 360
                BBGAV_Dollar = 7 * BBGAV_Dollar / 360
                BBGKV_Dollar = 7 * BBGKV_Dollar / 360
                BBGPV_Dollar = 7 * BBGPV_Dollar / 360

            End If

            If cbZeitraum.SelectedIndex = 3 Then

                BBGRV_Dollar = BBGRV_Dollar / 360
                BBGAV_Dollar = BBGAV_Dollar / 360
                BBGKV_Dollar = BBGKV_Dollar / 360
                BBGPV_Dollar = BBGPV_Dollar / 360


            End If

            If cbZeitraum.SelectedIndex > 3 Then
                BBGRV_Dollar = Tage * BBGRV_Dollar / 360
                BBGAV_Dollar = Tage * BBGAV_Dollar / 360
                BBGKV_Dollar = Tage * BBGKV_Dollar / 360
                BBGPV_Dollar = Tage * BBGPV_Dollar / 360
            End If


            ' With other employment pay, each ceiling the combined pay exceeds is cut to this
            ' job's share. For example, pay 3000 and other pay 3000 against a ceiling of 5000 give
            ' a quotient of 0.5 and a ceiling of 2500.
            If EntgeltAndDV > 0 Then

                Dim gesamt = Entgelt + EntgeltAndDV
                Dim quotient = Entgelt / gesamt
                If gesamt > BBGRV_Dollar Then BBGRV_Dollar = BBGRV_Dollar * quotient
                If gesamt > BBGAV_Dollar Then BBGAV_Dollar = BBGAV_Dollar * quotient
                If gesamt > BBGKV_Dollar Then BBGKV_Dollar = BBGKV_Dollar * quotient
                If gesamt > BBGPV_Dollar Then BBGPV_Dollar = BBGPV_Dollar * quotient

            End If


            ' The ceilings are written as text first because the base comparisons below parse them
            ' back from these boxes.
            txtBBGRV.Text = Format(BBGRV_Dollar, "0.00")
            txtBBGAV.Text = Format(BBGAV_Dollar, "0.00")
            txtBBGKV.Text = Format(BBGKV_Dollar, "0.00")
            txtBBGPV.Text = Format(BBGPV_Dollar, "0.00")

            txtBSatzRV.Text = Format(BeitragssatzRV(JAHR), "0.00")
            txtBSatzAV.Text = Format(BeitragssatzAV(JAHR), "0.00")
            txtBSatzKV.Text = Format(sbKV.Value, "0.00")
            txtBSatzPV.Text = Format(BeitragssatzPVlok, "0.00")

            ' From 2005 on, the second-rate option shows the higher rate in the care rate box.
            If sbJahr.Value >= 2005 AndAlso rbPVSatz2.Checked = True Then txtBSatzPV.Text = Format(BeitragssatzPV2lok, "0.00")

            chkRentenV.Text = "Rentenversicherung " & Format(BeitragssatzRV(JAHR), "0.00") & " %:"
            chkALU.Text = "Arbeitslosenversicherung " & Format(BeitragssatzAV(JAHR), "0.00") & " %:"
            chkKrankenV.Text = "Krankenversicherung " & Format(sbKV.Value, "0.00") & " %:"

            ' Each assessment base is the lower of Entgelt and its period ceiling, and it is
            ' forced to zero when Entgelt is negative.
            If Entgelt > (txtBBGRV.Text * 1) Then txtBemGRV.Text = Format(txtBBGRV.Text * 1, "0.00") Else txtBemGRV.Text = Format(Entgelt, "0.00")
            If Entgelt < 0 Then txtBemGRV.Text = "0.00"

            If Entgelt > (txtBBGAV.Text * 1) Then txtBemGAV.Text = Format(txtBBGAV.Text * 1, "0.00") Else txtBemGAV.Text = Format(Entgelt, "0.00")
            If Entgelt < 0 Then txtBemGAV.Text = "0.00"

            If Entgelt > (txtBBGKV.Text * 1) Then txtBemGKV.Text = Format(txtBBGKV.Text * 1, "0.00") Else txtBemGKV.Text = Format(Entgelt, "0.00")
            If Entgelt < 0 Then txtBemGKV.Text = "0.00"

            If Entgelt > (txtBBGPV.Text * 1) Then txtBemGPV.Text = Format(txtBBGPV.Text * 1, "0.00") Else txtBemGPV.Text = Format(Entgelt, "0.00")
            If Entgelt < 0 Then txtBemGPV.Text = "0.00"

            ' In pension mode, the pension and unemployment bases are zeroed, so those
            ' contributions come out as zero.
            If rbVBez.Checked Then
                txtBemGRV.Text = "0,00"
                txtBemGAV.Text = "0,00"

            End If


            ' The employer share is half of rate times base: a rate of 20.00 on a base of 3000
            ' gives 20.00 × 3000 / 200 = 300.00.
            txtRentenVAGA.Text = Format(txtBSatzRV.Text * 1 * txtBemGRV.Text * 1 / 200.0, "0.00")
            txtALUAGA.Text = Format(txtBSatzAV.Text * txtBemGAV.Text / 200, "0.00")
            txtKrankenVAGA.Text = Format(txtBSatzKV.Text * txtBemGKV.Text / 200.0, "0.00")
            ' For region index 2, the employer pays half of (rate − 1 point). A 2.00 rate on a
            ' base of 1000 gives 1.00 × 1000 / 200 = 5.00.
            If cbBundesländer.SelectedIndex = 2 Then
                txtPflegeVAGA.Text = Format((BeitragssatzPVlok - 1) * BETRAG(txtBemGPV.Text) / 200.0, "0.00")
            Else
                txtPflegeVAGA.Text = Format(BeitragssatzPVlok * BETRAG(txtBemGPV.Text) / 200.0, "0.00")
            End If
            ' The employee shares for pension, unemployment and health are copied from the
            ' employer figures, so both halves are equal.
            txtRentenV.Text = txtRentenVAGA.Text
            txtALU.Text = txtALUAGA.Text
            txtKrankenV.Text = txtKrankenVAGA.Text


            'Zuschlag Kinderlose
            Dim PVZUSCHL = 0.0
            ' The surcharge is the gap between the two care rates, and it is added only to the
            ' employee share.
            If rbPVSatz2.Checked = True Then
                PVZUSCHL = BeitragssatzPV2lok - BeitragssatzPVlok
            End If

            ' For index 2, the employee pays rate − ½(rate − 1) plus the surcharge. With a 2.00
            ' rate, that is 1.50 points, which together with the employer's 0.50 makes the full
            ' 2.00. Otherwise, each side pays half.
            If cbBundesländer.SelectedIndex = 2 Then
                txtPflegeV.Text = Format(((BeitragssatzPVlok - (0.5 * (BeitragssatzPVlok - 1)) + PVZUSCHL) * txtBemGPV.Text) / 100.0, "0.00")
            Else
                txtPflegeV.Text = Format(((BeitragssatzPVlok / 2.0 + PVZUSCHL) * txtBemGPV.Text) / 100.0, "0.00")
            End If
            ' The totals are rebuilt from the text boxes, so they reflect the rounded two-decimal
            ' shares.
            txtRentenVGesamt.Text = Format((txtRentenV.Text * 1) + (txtRentenVAGA.Text * 1), "0.00")
            txtALUGesamt.Text = Format((txtALU.Text * 1) + (txtALUAGA.Text * 1), "0.00")
            txtKrankenVGesamt.Text = Format((txtKrankenV.Text * 1) + (txtKrankenVAGA.Text * 1), "0.00")
            txtPflegeVGesamt.Text = Format((txtPflegeV.Text * 1) + (txtPflegeVAGA.Text * 1), "0.00")


            ' In pension mode, the employee carries the full health and care totals, including any
            ' surcharge, and the employer share shows zero.
            If rbVBez.Checked Then
                txtKrankenV.Text = txtKrankenVGesamt.Text
                txtKrankenVAGA.Text = "0,00"
                txtPflegeV.Text = txtPflegeVGesamt.Text
                txtPflegeVAGA.Text = "0,00"
            End If


            'Eingabevariablen löschen
            AnnualAddition = 0.0
            ' These shared inputs of the tax routines are reset on every run so values from an
            ' earlier calculation cannot carry over.
            JFREIB = 0.0
            AnnualGrossWage = 0.0
            AnnualPension = 0.0
            SONSTB = 0.0
            PensionExempt = 0.0
            CompensationPayment = 0.0
            STERBE = 0.0
            VKAPA = 0.0


            ' Every multi-day choice uses PayPeriod 4, the same as a single day, because the
            ' amounts are divided by Tage here and multiplied back after the tax calls.
            If cbZeitraum.SelectedIndex = 0 Then PayPeriod = 1
            If cbZeitraum.SelectedIndex = 1 Then PayPeriod = 2
            If cbZeitraum.SelectedIndex = 2 Then PayPeriod = 3
            If cbZeitraum.SelectedIndex >= 3 Then PayPeriod = 4


            ' The tax inputs are in hundredths of the currency unit. In pension mode, Pension
            ' equals GrossWage.
            If rbArbeitslohn.Checked Then
                GrossWage = BETRAG(itxtBrutto.Text) * 100
                Pension = 0
            Else
                GrossWage = BETRAG(itxtVBEZ.Text) * 100
                Pension = GrossWage
            End If


            ' For multi-day periods, the tax input becomes a per-day amount, for example 9000
            ' hundredths over 3 days gives 3000.
            If cbZeitraum.SelectedIndex > 3 Then GrossWage = GrossWage / Tage

            lblBezugsdauer.Text = "Bezugsdauer im Jahr " & JAHR & ":"

            ' Only the fields that belong to the active mode (wage or pension) stay editable.
            If rbVBez.Checked = False Then

                itxtBrutto.Enabled = True
                lblWährungArbeitslohn.Enabled = True

                itxtVBEZ.Enabled = False
                lblWährungVBez.Enabled = False
                lblBezugsdauer.Enabled = False
                sbZMVB.Enabled = False
                lblLaufzeitbeginn.Enabled = False
                sbVFBJahr.Enabled = False
                lblBetragErstmonat.Enabled = False
                itxtBetragErstmonat.Enabled = False
                lblWährungErstmonat.Enabled = False
                lblSonderzahlungenErstjahr.Enabled = False
                itxtVBEZS.Enabled = False
                lblWährungSonderzahlungen.Enabled = False
                lblBezugsdauerMonate.Enabled = False
               
            Else
                itxtBrutto.Enabled = False
                lblWährungArbeitslohn.Enabled = False

                itxtVBEZ.Enabled = True
                lblWährungVBez.Enabled = True
                ' The duration spinner is enabled only for PayPeriod 1, the index-0 period.
                If PayPeriod = 1 Then
                    lblBezugsdauer.Enabled = True
                    lblBezugsdauerMonate.Enabled = True
                    sbZMVB.Enabled = True
                Else
                    lblBezugsdauer.Enabled = False
                    lblBezugsdauerMonate.Enabled = False
                    sbZMVB.Enabled = False
                End If

                lblLaufzeitbeginn.Enabled = True
                sbVFBJahr.Enabled = True
                lblBetragErstmonat.Enabled = True
                itxtBetragErstmonat.Enabled = True
                lblWährungErstmonat.Enabled = True
                lblSonderzahlungenErstjahr.Enabled = True
                itxtVBEZS.Enabled = True
                lblWährungSonderzahlungen.Enabled = True

            End If

            ' Pension is reduced to a per-day amount in the same way as GrossWage.
            If cbZeitraum.SelectedIndex > 3 Then Pension = Pension / Tage
            ' Outside pension mode, all pension detail fields are zeroed so the tax routines see
            ' no pension data.
            If rbVBez.Checked = False Then
                PensionMonth = 0
                PensionSpecial = 0
                PensionMonthCount = 0
                PensionStartYear = 0
            Else
                PensionMonth = BETRAG(itxtBetragErstmonat.Text) * 100
                PensionSpecial = BETRAG(itxtVBEZS.Text) * 100
                PensionMonthCount = sbZMVB.Value
                PensionStartYear = sbVFBJahr.Value
            End If

            ' HINZUR and PeriodAddition receive the same value in hundredths, and both are
            ' converted to per-day amounts when Tage exceeds 1.
            HINZUR = BETRAG(itxtHinzu.Text)
            HINZUR = HINZUR * 100
            PeriodAddition = BETRAG(itxtHinzu.Text)
            PeriodAddition = PeriodAddition * 100

            If (Tage > 1) = True Then
                HINZUR = HINZUR / Tage
                PeriodAddition = PeriodAddition / Tage
            End If
                
            ' Bruttolohn stays in whole currency units and is used for the net pay, percentages
            ' and labour cost, not for the tax inputs.
            If rbVBez.Checked Then Bruttolohn = BETRAG(itxtVBEZ.Text) Else Bruttolohn = BETRAG(itxtBrutto.Text)

            ' The allowance is handled like the addition: it is converted to hundredths and
            ' reduced to a per-day amount for multi-day periods.
            WFUNDF = BETRAG(itxtFreibetrag.Text)
            WFUNDF = WFUNDF * 100
            PeriodAllowance = BETRAG(itxtFreibetrag.Text)
            PeriodAllowance = PeriodAllowance * 100

            If Tage > 1 Then
                WFUNDF = WFUNDF / Tage
                PeriodAllowance = PeriodAllowance / Tage
            End If
            ChildAllowanceCount = sbKinderFB.Value

            ' TaxClass is the combo index plus one, so the first entry is class 1.
            TaxClass = cbStKl.SelectedIndex + 1
            If rbAllgemeine.Checked Then PensionInsuranceStatus = 0 Else PensionInsuranceStatus = 1
            If chkAltersEB.Checked Then ALTER1 = 1 Else ALTER1 = 0
            ChurchTaxFlag = 1

       
            ' All shared inputs above must be set before these calls. WageTaxPeriod,
            ' SolidarityTaxPeriod, ChurchTax8, ChurchTax9, ChurchTaxBase and ALTE are read
            ' afterwards without being assigned here.
            LStWeiche()

            LStKirchensteuer()

            ' Per-day results are scaled back to the whole period: 1000 hundredths of tax per day
            ' over 3 days gives 3000.
            If Tage >= 2 Then
                WageTaxPeriod = WageTaxPeriod * Tage
                SolidarityTaxPeriod = SolidarityTaxPeriod * Tage
                ChurchTax8 = ChurchTax8 * Tage
                ChurchTax9 = ChurchTax9 * Tage
                ChurchTaxBase = ChurchTaxBase * Tage
                LZALOG = LZALOG * Tage
                LZALUG = LZALUG * Tage
            End If

            txtLSt.Text = Format(WageTaxPeriod / 100, "0.00")
            txtSolZ.Text = Format(SolidarityTaxPeriod / 100, "0.00")

            ' rbKiSt8 chooses which of the two church-tax results is shown.
            If rbKiSt8.Checked Then txtKiSt.Text = Format(ChurchTax8, "0.00") Else txtKiSt.Text = Format(ChurchTax9, "0.00")

            txtMaßstab.Text = Format(ChurchTaxBase / 100, "0.00")

            ' Child benefit is counted only for the annual period (12 months) and the monthly
            ' period (1). Every other period shows zero, and its controls are disabled.
            Dim KINDERGELD As Decimal = 0
            Dim KinderAnzahlMonate = 0
            If cbZeitraum.SelectedIndex = 0 Then KinderAnzahlMonate = 12
            If cbZeitraum.SelectedIndex = 1 Then KinderAnzahlMonate = 1

            If KinderAnzahlMonate = 0 Then
                chkKiGeld.Enabled = False
                txtKindergeld.Enabled = False
                lblKigeldWährung.Enabled = False

            Else
                chkKiGeld.Enabled = True
                txtKindergeld.Enabled = True
                lblKigeldWährung.Enabled = True

            End If


            ' The benefit is tiered per child: five children give the first, second and third
            ' amounts plus 2 × the fourth amount.
            If sbKiGeld.Value > 0 Then KINDERGELD = Kindergeld1(JAHR)
            If sbKiGeld.Value > 1 Then KINDERGELD = KINDERGELD + Kindergeld2(JAHR)
            If sbKiGeld.Value > 2 Then KINDERGELD = KINDERGELD + Kindergeld3(JAHR)
            If sbKiGeld.Value > 3 Then KINDERGELD = KINDERGELD + ((sbKiGeld.Value - 3) * Kindergeld4(JAHR))
            txtKindergeld.Text = Format(KinderAnzahlMonate * KINDERGELD, "0.00")


            itxtAndDV.Enabled = True

            If chkMinijob800.Checked = True Then
                rbMinijob800alle.Enabled = True
                rbMinijob800ohneRV.Enabled = True
                rbMinijob20061.Enabled = True
                rbMinijob20062.Enabled = True

            Else
                rbMinijob800alle.Enabled = False
                rbMinijob800ohneRV.Enabled = False
                rbMinijob20061.Enabled = False
                rbMinijob20062.Enabled = False
            End If

            If sbJahr.Value = 2006 Then
                pMinijob2006.Visible = True
            Else
                pMinijob2006.Visible = False
            End If

            ' The minijob test uses a monthly figure: 9000 per year, 175 per week, 25 per day and
            ' 75 over 3 days each give 750.
            If rbArbeitslohn.Checked Then
                If itxtAbweichEntgelt.Text = "" Then
                    MinijobEntgelt = BETRAG(itxtBrutto.Text)
                Else : MinijobEntgelt = BETRAG(itxtAbweichEntgelt.Text)
                End If
                If cbZeitraum.SelectedIndex = 0 Then MinijobEntgelt = MinijobEntgelt / 12
                If cbZeitraum.SelectedIndex = 2 Then MinijobEntgelt = (MinijobEntgelt / 7) * 30
                If cbZeitraum.SelectedIndex = 3 Then MinijobEntgelt = MinijobEntgelt * 30
                If Tage >= 2 Then MinijobEntgelt = (MinijobEntgelt * 30) / Tage

                ' upMinijob800 runs only for positive monthly pay up to 800 with the option
                ' ticked.
                If MinijobEntgelt > 0 And MinijobEntgelt <= 800 And chkMinijob800.Checked = True Then
                    upMinijob800()
                End If

            End If

            ' This runs before the checkbox zeroing below, so an unticked health insurance box
            ' also clears the special contribution it produced.
            upKVSonderbeitrag()

            ' Unticked taxes are zeroed after calculation, so the tax sum counts only ticked
            ' taxes.
            If Not chkLohnsteuer.Checked Then txtLSt.Text = Format(0, "0.00")
            If Not chkSolZ.Checked Then txtSolZ.Text = Format(0, "0.00")
            If Not chkKiSt.Checked Then txtKiSt.Text = Format(0, "0.00")

            txtSummeSteuer.Text = Format(txtLSt.Text * 1 + (txtSolZ.Text * 1) + (txtKiSt.Text * 1), "0.00")

            ' Each unticked insurance branch is zeroed after the minijob and special-contribution
            ' steps, so these zeros override anything those steps wrote.
            If Not chkRentenV.Checked Then
                txtRentenV.Text = Format(0.00, "0.00")
                txtRentenVAGA.Text = Format(0.00, "0.00")
                txtRentenVGesamt.Text = Format(0.00, "0.00")
            End If


            If Not chkKrankenV.Checked Then
                txtKrankenV.Text = Format(0.00, "0.00")
                txtKrankenVAGA.Text = Format(0.00, "0.00")
                txtKrankenVGesamt.Text = Format(0.00, "0.00")
                txtKVSonderbeitrag.Text = Format(0.00, "0.00")
                txtKVSonderbeitragGesamt.Text = Format(0.00, "0.00")
            End If

            If Not chkPflegeV.Checked Then
                txtPflegeV.Text = Format(0.00, "0.00")
                txtPflegeVAGA.Text = Format(0.00, "0.00")
                txtPflegeVGesamt.Text = Format(0.00, "0.00")
            End If

            If Not chkALU.Checked Then
                txtALU.Text = Format(0.00, "0.00")
                txtALUAGA.Text = Format(0.00, "0.00")
                txtALUGesamt.Text = Format(0.00, "0.00")
            End If

            If chkKiGeld.Checked = False Then txtKindergeld.Text = "0,00"

            ' The employee sum and the combined sum each include the special health contribution
            ' once, while the employer sum leaves it out.
            txtSummeSV.Text = Format((txtRentenV.Text * 1) + (txtKrankenV.Text * 1) + (txtPflegeV.Text * 1) + (txtALU.Text * 1) + (txtKVSonderbeitrag.Text * 1), "0.00")
            txtSummeAGA.Text = Format((txtRentenVAGA.Text * 1) + (txtALUAGA.Text * 1) + (txtKrankenVAGA.Text * 1) + (txtPflegeVAGA.Text * 1), "0.00")
            txtSummeAGAN.Text = Format((txtRentenVGesamt.Text * 1) + (txtALUGesamt.Text * 1) + (txtKrankenVGesamt.Text * 1) + (txtKVSonderbeitrag.Text * 1) + (txtPflegeVGesamt.Text * 1), "0.00")
            txtSummeAbzüge.Text = Format((txtSummeSteuer.Text * 1) + (txtSummeSV.Text * 1), "0.00")
            ' Net pay is gross plus child benefit minus taxes and employee contributions.
            txtNettolohn.Text = Format(((Bruttolohn * 1) + (txtKindergeld.Text * 1)) - (txtSummeAbzüge.Text * 1), "0.00")

            Dim NettoZu = BETRAG(itxtNettozuschlag.Text)
            ' The net adjustment is added by default and subtracted when the deduction option is
            ' chosen.
            If rbNettoAbzug.Checked Then NettoZu = -NettoZu
            txtAuszahlung.Text = Format((txtNettolohn.Text * 1) + NettoZu, "0.00")

            ' The percentage is shown only for non-zero gross and payout: a payout of 2000 on a
            ' gross of 3000 gives 66.67 %.
            If Bruttolohn <> 0 Then
                If BETRAG(txtAuszahlung.Text) <> 0 Then lblAnteilAuszahlung.Text = "(= " & Format((BETRAG(txtAuszahlung.Text) * 100) / Bruttolohn, "0.00") & " % der Bruttobezüge)" Else lblAnteilAuszahlung.Text = ""
            Else
                lblAnteilAuszahlung.Text = ""

            End If

            If Bruttolohn <> 0 Then
                If BETRAG(txtNettolohn.Text) <> 0 Then
                    Dim gesamtanteil = (100 * txtNettolohn.Text) / Bruttolohn
                    txtGesamtAnteil.Text = "(= " & Format(gesamtanteil, "0.00") & " % der Bruttobezüge)"
                Else
                    txtGesamtAnteil.Text = ""
                End If
            Else
                txtGesamtAnteil.Text = ""
            End If

            ' Labour cost adds only a positive net adjustment; a deduction does not lower it.
            If NettoZu < 0 Then NettoZu = 0
            txtLohnkosten.Text = Format((Bruttolohn * 1) + (txtSummeAGA.Text * 1) + NettoZu, "0.00")

            ' The annual lump sum is scaled like the ceilings. The Tage line overrides for
            ' multi-day periods, because the index checks cover only 0–3.
            If cbZeitraum.SelectedIndex = 0 Then txtVorsorgepauschale.Text = Format(InsuranceLumpSum, "0.00")
            If cbZeitraum.SelectedIndex = 1 Then txtVorsorgepauschale.Text = Format(InsuranceLumpSum / 12, "0.00")
            If cbZeitraum.SelectedIndex = 2 Then txtVorsorgepauschale.Text = Format(InsuranceLumpSum / 360 * 7, "0.00")
            If cbZeitraum.SelectedIndex = 3 Then txtVorsorgepauschale.Text = Format(InsuranceLumpSum / 360, "0.00")
            If Tage >= 2 Then txtVorsorgepauschale.Text = Format((InsuranceLumpSum / 360) * Tage, "0.00")

            ' With no gross wage entered, the lump sum shows zero.
            If BETRAG(itxtBrutto.Text) = 0 Or itxtBrutto.Text = "" Then txtVorsorgepauschale.Text = Format(0, "0.00")

            ' Up to 2007, ALTE is converted from hundredths and treated as a per-period amount,
            ' multiplied by Tage for multi-day periods.
            If JAHR <= 2007 Then

                ALTE = ALTE / 100
                txtAltersEB.Text = Format(ALTE, "0.00")
                If Tage >= 2 Then txtAltersEB.Text = Format(ALTE * Tage, "0.00")

            End If

            ' From 2008, ALTE is treated as annual, scaled to the period and rounded up to the
            ' next cent: 1000 / 12 = 83.333 becomes 83.34.
            If JAHR >= 2008 Then

                If cbZeitraum.SelectedIndex = 0 Then txtAltersEB.Text = Format((Math.Ceiling(ALTE * 100)) / 100, "0.00")
                If cbZeitraum.SelectedIndex = 1 Then txtAltersEB.Text = Format((Math.Ceiling((ALTE / 12) * 100)) / 100, "0.00")
                If cbZeitraum.SelectedIndex = 2 Then txtAltersEB.Text = Format((Math.Ceiling((ALTE / 360) * 7 * 100)) / 100, "0.00")
                If cbZeitraum.SelectedIndex = 3 Then txtAltersEB.Text = Format((Math.Ceiling((ALTE / 360) * 100)) / 100, "0.00")
                If Tage >= 2 Then txtAltersEB.Text = Format((Math.Ceiling(((ALTE / 360) * Tage) * 100)) / 100, "0.00")

            End If

            ' The pension relief follows the same split as ALTE: a hundredths conversion up to
            ' 2007, and from 2008 annual scaling with rounding up.
            If JAHR <= 2007 Then

                PensionRelief = PensionRelief / 100

                txtVersorgungsFB.Text = Format(PensionRelief, "0.00")
                If Tage >= 2 Then txtVersorgungsFB.Text = Format(PensionRelief * Tage, "0.00")

            End If

            If JAHR >= 2008 Then

                If cbZeitraum.SelectedIndex = 0 Then txtVersorgungsFB.Text = Format((Math.Ceiling(PensionRelief * 100)) / 100, "0.00")
                If cbZeitraum.SelectedIndex = 1 Then txtVersorgungsFB.Text = Format((Math.Ceiling((PensionRelief / 12) * 100)) / 100, "0.00")
                If cbZeitraum.SelectedIndex = 2 Then txtVersorgungsFB.Text = Format((Math.Ceiling((PensionRelief / 360) * 7 * 100)) / 100, "0.00")
                If cbZeitraum.SelectedIndex = 3 Then txtVersorgungsFB.Text = Format((Math.Ceiling((PensionRelief / 360) * 100)) / 100, "0.00")
                If Tage >= 2 Then txtVersorgungsFB.Text = Format((Math.Ceiling(((PensionRelief / 360) * Tage) * 100)) / 100, "0.00")

            End If
            ' The supplement is scaled per period without rounding up. The first assignment covers
            ' any index not matched below, and the Tage line overrides for multi-day periods.
            txtZuschlag.Text = Format(PensionReliefSupplement, "0.00")
            
            If cbZeitraum.SelectedIndex = 0 Then txtZuschlag.Text = Format(PensionReliefSupplement, "0.00")
            If cbZeitraum.SelectedIndex = 1 Then txtZuschlag.Text = Format(PensionReliefSupplement / 12, "0.00")
            If cbZeitraum.SelectedIndex = 2 Then txtZuschlag.Text = Format((PensionReliefSupplement / 360) * 7, "0.00")
            If cbZeitraum.SelectedIndex = 3 Then txtZuschlag.Text = Format(PensionReliefSupplement / 360, "0.00")
            If Tage >= 2 Then txtZuschlag.Text = Format((PensionReliefSupplement / 360) * Tage, "0.00")

            ' The relief total is parsed back from the two rounded boxes, so it matches the
            ' displayed figures.
            txtVFBGesamt.Text = Format(BETRAG(txtVersorgungsFB.Text) + (BETRAG(txtZuschlag.Text)), "0.00")

        Catch ex As Exception : End Try

    End Sub

End Class
