' Computes a net-pay breakdown for one pay period and writes every figure into the form's text
' boxes. NettoAusgabe reads year, period, federal state, tax class and wage inputs, then scales
' the yearly contribution ceilings down to the chosen period. It derives the employer and employee
' social-insurance shares, loads the tax inputs into the shared clMain object and calls its
' wage-tax and church-tax routines. It reads the period results back, multiplies them up for
' multi-day periods, and combines them with child benefit and the net adjustment into net pay,
' payout and labour cost. Many steps parse numbers back out of text boxes written earlier, so the
' order of assignments matters.
Partial Public Class frmNettolohnab2010
    Inherits Standartformular
    ''' <summary>
    ''' State code taken from clMain.Bundesland after ParameterBundesland has run; it selects the
    ''' region-specific contribution ceilings.
    ''' </summary>
    Private Land As Byte
    ''' <summary>
    ''' Declared As Object, so arithmetic on these is late-bound and mixes strings and numbers at
    ''' run time. Tage holds the day count for multi-day periods, Entgelt the contribution base,
    ''' EntgeltAndDV the pay from another employment, and Bruttolohn the gross used for net pay.
    ''' </summary>
    Private Tage, Bruttolohn, Entgelt, EntgeltAndDV, MinijobEntgelt As Object
    ''' <summary>
    ''' Care-insurance rates for the current year, without (PVlok) and with (PV2lok) the surcharge.
    ''' Later steps use their difference as the employee-only surcharge.
    ''' </summary>
    Private BeitragssatzPVlok, BeitragssatzPV2lok As Double
    Private Ziel, ZielPlus, ZielMinus As Object
    Private components As System.ComponentModel.IContainer

    Public Sub NettoAusgabe()
        Try
            ' Clears clMain's inputs before anything is set, so values left over from the previous
            ' run cannot leak into this one. The year must be assigned after the clear.
            clMain.InputClear()
            clMain.JAHR = CInt(sbJahr.Value)

            ' The transition-rule option is shown only for 2013 and 2014.
            chkÜbergangsregelung.Visible = clMain.JAHR = 2013 Or clMain.JAHR = 2014

            'Anpassung der Textfelder, um eindeutig zu vermitteln um welchen Höchstbetrag der Zuschlag für Verdienste von 450,01 gezahlt wird:
            If clMain.JAHR <= 2012 Then
                chkMinijob800.Text = "400-800 €-Gleitzone:"
            Else
                chkMinijob800.Text = "450-850 €-Gleitzone:"
            End If

            'Pflege-Vorsorgezuschlag einblenden ab 2012
            lblVKVLZZ.Visible = clMain.JAHR >= 2012
            txtVKVLZZ.Visible = clMain.JAHR >= 2012
            lblEuroVKVLZZ.Visible = clMain.JAHR >= 2012
            'Dezember-Regelung bei 2011 und 2015 einblenden und deren Wert festlegen
            If clMain.JAHR = 2011 Or clMain.JAHR = 2015 Then
                chkDezember.Visible = True
            Else
                chkDezember.Visible = False
            End If
            ' The December option is enabled only for non-yearly periods (index 0 is the yearly
            ' period). Its state is copied into clMain only for the matching year.
            chkDezember.Enabled = cbZeitraum.SelectedIndex > 0
            If clMain.JAHR = 2011 Then
                clMain.ZuflussImDezember2011 = chkDezember.Checked
            End If
            If clMain.JAHR = 2015 Then
                clMain.Dezember2015 = chkDezember.Checked
            End If

            'Belegung der Form-Variablen mit dem Beitragssatz, der mit unter dem aktuellen Jahr in der Datenbank zu finden ist
            BeitragssatzPVlok = CDbl(clMain.BeitragssatzPV(clMain.JAHR))
            ' Both care rates are looked up by year and converted to Double once. The radio-button
            ' labels and the later share calculations reuse these cached values.
            BeitragssatzPV2lok = CDbl(clMain.BeitragssatzPV2(clMain.JAHR))
            rbPVSatz1.Text = Format(BeitragssatzPVlok, "0.00") & " %"
            rbPVSatz2.Text = Format(BeitragssatzPV2lok, "0.00") & " %:"

            If chkAltersEB.Checked Then
                sbAltersEB2006Jahr.Enabled = True
            Else
                sbAltersEB2006Jahr.Enabled = False
            End If

            'Faktorverfahren in PAP 2013 berücksichtigen
            If Convert.ToString(cbStKl.SelectedItem) = "IV" Then
                txtFaktor.Enabled = True
                lblFaktor.Enabled = True
                lbl0.Enabled = True
            Else
                txtFaktor.Enabled = False
                lblFaktor.Enabled = False
                lbl0.Enabled = False
            End If

            'Zuweisung der Jahreswerte----------------------------------------
            clMain.AgeReliefStartYear = CInt(sbAltersEB2006Jahr.Value)
            SolidarityTaxCheckBox.Text = "Solidaritätszuschlag " & clMain.SolidarityRateTable(clMain.JAHR) & " %:"
            'Finanzamt an Hand des gewählten Bundeslandes ermitteln--------------------
            clMain.ParameterBundesland(Convert.ToString(cbBundesländer.SelectedItem))
            Land = CByte(clMain.Bundesland)

            'Maximale Anzahl der Tage im abgelaufenen Monat feststellen
            'Arbeitstage
            Tage = 0
            ' Period indices 0–3 are year, month, week and day. Higher indices are multi-day
            ' periods with Tage = index − 2, so index 4 gives 2 days and index 6 gives 4. For
            ' indices 0–3 Tage stays 0, which keeps every later "Tage >= 2" branch off.
            If cbZeitraum.SelectedIndex > 3 Then
                Tage = cbZeitraum.SelectedIndex - 2 '20-29
            End If

            Tage = clMain.BETRAG(Tage)

            'Hier die Variable modifizieren
            'Entgelt ist der Betrag, von dem Lohnsteuer, Krankenversicherung und Rentenversicherung berechnet werden
            'Das ist der Abweichende Pauschales Entgelt (ohne Sonderzahlungen)

            'Wenn (im speziellen Fall der Lohnsteuer bei "Sonstigen Bezügen") die nachfolgende Textbox ausgefüllt ist
            If itxtAbweichEntgelt.Text = "" Then
                If rbArbeitslohn.Checked = True Then
                    Entgelt = clMain.BETRAG(itxtBrutto.Text)
                Else
                    Entgelt = clMain.BETRAG(itxtVBEZ.Text)
                End If
            Else
                Entgelt = itxtAbweichEntgelt.Text
                Entgelt = clMain.BETRAG(Entgelt)
            End If

            EntgeltAndDV = itxtAndDV.Text
            ' An empty field is replaced by 0 before BETRAG, so the "EntgeltAndDV > 0" test below
            ' sees a number.
            If EntgeltAndDV = "" Then
                EntgeltAndDV = 0
            End If
            EntgeltAndDV = clMain.BETRAG(EntgeltAndDV)

            'Beitragsbemessungsgrenzen
            'Entsprechende Beitragsbemessungsgrenze wählen===========================================================
            Dim BBGRV = clMain.PensionAssessmentCeiling(clMain.JAHR, Land)
            Dim BBGAV = clMain.UnemploymentAssessmentCeiling(clMain.JAHR, Land)
            Dim BBGKV = clMain.HealthAssessmentCeiling(clMain.JAHR, Land)
            Dim BBGPV = clMain.CareAssessmentCeiling(clMain.JAHR, Land)

            ' Index 0 (year) keeps the yearly ceilings unchanged. Month divides by 12, and week
            ' and day use a 360-day year.
            If cbZeitraum.SelectedIndex = 1 Then
                'Umrechnung der Bezugsgrößen auf Zeitabschnitte
                'Monatsverarbeitung
                BBGRV = BBGRV / 12
                BBGAV = BBGAV / 12
                BBGKV = BBGKV / 12
                BBGPV = BBGPV / 12
            End If

            If cbZeitraum.SelectedIndex = 2 Then
                'Wochenverarbeitung
                BBGRV = 7 * BBGRV / 360
                BBGAV = 7 * BBGAV / 360
                BBGKV = 7 * BBGKV / 360
                BBGPV = 7 * BBGPV / 360
            End If

            If cbZeitraum.SelectedIndex = 3 Then
                'Tagesverarbeitung
                BBGRV = BBGRV / 360
                BBGAV = BBGAV / 360
                BBGKV = BBGKV / 360
                BBGPV = BBGPV / 360
            End If

            If cbZeitraum.SelectedIndex > 3 Then
                ' A multi-day period gets Tage/360 of the yearly ceiling. For example, with index
                ' 5 (Tage 3) a yearly ceiling of 72000 becomes 3 × 72000 / 360 = 600.
                BBGRV = Tage * BBGRV / 360
                BBGAV = Tage * BBGAV / 360
                BBGKV = Tage * BBGKV / 360
                BBGPV = Tage * BBGPV / 360
            End If

            'Beachte: EntgeltAndDV wird immer als Jahresbetrag geführt, daher muss ggfs auf Monatsbetrag umgerechnet werden!!!!!

            'einmalige Normierung auf an Dezvers gekoppelten Monatsbetrag

            If EntgeltAndDV > 0 Then
                'abweichende Bemessungsgrundlagen bei Rentenversicherung, Arbeitslosenversicherung, Krankenversicherung und Pflegeversicherung
                'Bezugsgröße für die Beitragssätze für die RV ist die Beitragsbewessungsgrenze des Rentenversichrung; für die KV die des Krankenversicherung ( BBGRV>BBGKV>BBGAV)
                'Hier ändert sich die BBGAV, BBGRV, BBGKV und die BBGPV

                Dim lgsgrenze, lgsverh
                ' With a second employment, each ceiling is cut to this job's share of the
                ' combined pay, but only where the combined pay exceeds that ceiling. For example,
                ' Entgelt 3000 and other pay 2000 give 5000 and a ratio of 0.6, so a ceiling of
                ' 4000 becomes 2400 while a ceiling of 6000 stays.
                lgsgrenze = Entgelt + EntgeltAndDV
                lgsverh = Entgelt / lgsgrenze

                'Bemessungsgrundlagen abweichender Entgelte
                If lgsgrenze > BBGRV Then
                    BBGRV = BBGRV * lgsverh
                End If

                If lgsgrenze > BBGAV Then
                    BBGAV = BBGAV * lgsverh
                End If

                If lgsgrenze > BBGKV Then
                    BBGKV = BBGKV * lgsverh
                End If

                If lgsgrenze > BBGPV Then
                    BBGPV = BBGPV * lgsverh
                End If
            End If

            ' The ceilings are stored as two-decimal text. The caps below read them back from
            ' these boxes with "* 1", so the rounded, displayed value is what limits the base.
            PensionCeilingTextBox.Text = Format(BBGRV, "0.00")
            UnemploymentCeilingTextBox.Text = Format(BBGAV, "0.00")
            txtBBGKV.Text = Format(BBGKV, "0.00")
            CareCeilingTextBox.Text = Format(BBGPV, "0.00")

            txtBSatzRV.Text = Format(clMain.BeitragssatzRV(clMain.JAHR), "0.00")
            txtBSatzAV.Text = Format(clMain.BeitragssatzAV(clMain.JAHR), "0.00")
            txtBSatzKV.Text = Format(clMain.BeitragssatzKV(clMain.JAHR), "0.00")
            txtBSatzPV.Text = Format(BeitragssatzPVlok, "0.00")
            ' The with-surcharge care rate replaces the standard one in the rate box when the
            ' second radio button is checked.
            If rbPVSatz2.Checked Then
                txtBSatzPV.Text = Format(BeitragssatzPV2lok, "0.00")
            End If


            ' Kommentar --------------------------------------------------------
            ' 2015 --> krankenversicherung.selectedindex = 0 (gesetzlich krankenversichert)
            Dim Interimsprüfwert = clMain.JAHR >= 2015 And cbKrankenversicherung.SelectedIndex = 0
            ' The health-insurance surcharge field is enabled only from 2015 and only for
            ' statutory insurance (index 0). A value typed earlier is still passed to clMain even
            ' when the field is disabled.
            lblKVZ.Enabled = Interimsprüfwert
            itxtKVZ.Enabled = Interimsprüfwert
            lblKVZProzent.Enabled = Interimsprüfwert
            If itxtKVZ.Text <> String.Empty Then
                clMain.HealthSurcharge = Convert.ToDouble(itxtKVZ.Text)
            Else
                clMain.HealthSurcharge = 0
            End If

            ' The checkbox labels are rebuilt on each run so they show the current year's rates.
            chkRentenV.Text = "Rentenversicherung " & Format(clMain.BeitragssatzRV(clMain.JAHR), "0.00") & " %:"
            UnemploymentCheckBox.Text = "Arbeitslosenversicherung " & Format(clMain.BeitragssatzAV(clMain.JAHR), "0.00") & " %:"
            chkKrankenV.Text = "Krankenversicherung " & Format(clMain.BeitragssatzKV(clMain.JAHR), "0.00") & " %:"

            'Die nachfolgenden Abteilungen dienen der formalen Berechnung/Darstellung. Also Höchstbeitragsregelung!!!
            'BEMESSUNGSGRUNDLAGEN definieren und eingeben
            'Bemessungsgrundlage RV-Beträge: Begrenzung der Beträge auf Limit BBGRV:
            If Entgelt > PensionCeilingTextBox.Text * 1 Then
                ' Each contribution base is the pay capped at its ceiling. For example, pay 5000
                ' with a pension ceiling of 4000 gives a base of 4000.
                txtBemGRV.Text = Format(PensionCeilingTextBox.Text * 1, "0.00")
            Else
                txtBemGRV.Text = Format(Entgelt, "0.00")
            End If

            ' Negative pay yields a zero base. This check runs after the cap, so it overrides
            ' either branch.
            If Entgelt < 0 Then
                txtBemGRV.Text = "0.00"
            End If

            'Bemessungsgrundlage AV-Beträge: Begrenzung der Beträge auf Limit BBGAV:
            If Entgelt > UnemploymentCeilingTextBox.Text * 1 Then
                txtBemGAV.Text = Format(UnemploymentCeilingTextBox.Text * 1, "0.00")
            Else
                txtBemGAV.Text = Format(Entgelt, "0.00")
            End If
            If Entgelt < 0 Then
                txtBemGAV.Text = "0.00"
            End If

            ' Bemessungsgrundlage KV-Beträge: Begrenzung der Beträge auf Limit BBGKV:
            If Entgelt > txtBBGKV.Text * 1 Then
                txtBemGKV.Text = Format(txtBBGKV.Text * 1, "0.00")
            Else
                txtBemGKV.Text = Format(Entgelt, "0.00")
            End If
            If Entgelt < 0 Then
                txtBemGKV.Text = "0.00"
            End If


            ' Bemessungsgrundlage Pflege-Beträge: Begrenzung der Beträge auf Limit BBGPV:
            If Entgelt > CareCeilingTextBox.Text * 1 Then
                txtBemGPV.Text = Format(CareCeilingTextBox.Text * 1, "0.00")
            Else
                txtBemGPV.Text = Format(Entgelt, "0.00")
            End If
            If Entgelt < 0 Then
                txtBemGPV.Text = "0.00"
            End If

            'Bemmessungsgrundlagen bei Anspruchsberechtiung = 0-2005 Vergangenheitswerte.
            If rbVBez.Checked Then
                ' Pension income carries no pension or unemployment contribution base.
                txtBemGRV.Text = "0,00"
                txtBemGAV.Text = "0,00"
            End If
            '===========================================================================================================
            'Versicherungssumme Arbeitgeberanteil und Gesamt
            txtRentenVAGA.Text = Format(txtBSatzRV.Text * 1 * txtBemGRV.Text * 1 / 200, "0.00")
            ' Dividing rate times base by 200 gives half the contribution. For example, rate 18.70
            ' on base 3000 gives 18.7 × 3000 / 200 = 280.50 for the employer.
            txtALUAGA.Text = Format(txtBSatzAV.Text * txtBemGAV.Text / 200, "0.00")
            txtKrankenVAGA.Text = Format(txtBSatzKV.Text * txtBemGKV.Text / 200, "0.00")

            'Die richtigen PSV-Sätze wählen
            If clMain.CareInsuranceState = 1 Then
                'Pflegebeitrag Arbeitgeber berechnen, Kinderlose über 23 J. erhöhter Beitrag
                txtPflegeVAGA.Text = Format((BeitragssatzPVlok - 1) * clMain.BETRAG(txtBemGPV.Text) / 200, "0.00")
            Else
                ' When CareInsuranceState is 1, the employer carries (rate − 1)/2 instead of
                ' rate/2. For example, rate 2.35 on base 1000 gives 1.35 × 1000 / 200 = 6.75
                ' instead of 11.75.
                txtPflegeVAGA.Text = Format(BeitragssatzPVlok * clMain.BETRAG(txtBemGPV.Text) / 200, "0.00")
            End If
            'Gleichsetzung des Arbeitnehmeranteils der Fixkosten mit dem Arbeitnehmeranteil an den Versicherungssummen (wir gehen von kostendeckender Abführung der Arbeitgeberanteile aus!)
            txtRentenV.Text = txtRentenVAGA.Text
            ' The employee shares for pension, unemployment and health insurance equal the
            ' employer shares just computed.
            txtALU.Text = txtALUAGA.Text
            txtKrankenV.Text = txtKrankenVAGA.Text

            'Die Pflegebeitragsätze mit Zuschlag
            Dim PV2Restzuschlag As Object = 0
            ' The surcharge part of the care rate (PV2 minus the standard rate) falls wholly on
            ' the employee.
            If rbPVSatz2.Checked = True Then
                PV2Restzuschlag = BeitragssatzPV2lok - BeitragssatzPVlok
            End If

            If clMain.CareInsuranceState = 1 Then
                ' The employee's care share is the rate minus the employer's share, plus any
                ' surcharge. For rate 2.35 that is 2.35 − 0.675 = 1.675 %, so both sides together
                ' still pay the full rate.
                txtPflegeV.Text = Format(((BeitragssatzPVlok - (0.5 * (BeitragssatzPVlok - 1))) + PV2Restzuschlag) * txtBemGPV.Text / 100, "0.00")
            Else
                txtPflegeV.Text = Format(((BeitragssatzPVlok / 2) + PV2Restzuschlag) * txtBemGPV.Text / 100, "0.00")
            End If

            'Summierung Arbeitnehmer/Arbeitgeberanteile
            txtRentenVGesamt.Text = Format(txtRentenV.Text * 1 + txtRentenVAGA.Text * 1, "0.00")
            ' Each total is employee plus employer share, parsed back from the boxes filled above.
            txtALUGesamt.Text = Format(txtALU.Text * 1 + txtALUAGA.Text * 1, "0.00")
            txtKrankenVGesamt.Text = Format(txtKrankenV.Text * 1 + txtKrankenVAGA.Text * 1, "0.00")
            txtPflegeVGesamt.Text = Format(txtPflegeV.Text * 1 + txtPflegeVAGA.Text * 1, "0.00")

            'Bei Anspruchberechtigung 0-2005: alles auf die Arbeitnehmerseite werfen
            If rbVBez.Checked Then
                ' For pension income, the whole health and care contribution is shown on the
                ' employee side and the employer side is cleared. The totals above are already
                ' final.
                txtKrankenV.Text = txtKrankenVGesamt.Text
                txtKrankenVAGA.Text = "0,00"
                txtPflegeV.Text = txtPflegeVGesamt.Text
                txtPflegeVAGA.Text = "0,00"
            End If


            'Deklaration der Jahreswerte vervollständigen
            clMain.AnnualAddition = 0
            ' These yearly tax inputs are reset to zero before the period values are loaded into
            ' clMain.
            clMain.JFREIB = 0
            clMain.AnnualGrossWage = 0
            clMain.AnnualPension = 0
            clMain.SONSTB = 0
            clMain.PensionExempt = 0
            clMain.CompensationPayment = 0
            clMain.STERBE = 0
            clMain.VKAPA = 0

            ' Maps the period choice to clMain.PayPeriod: year 1, month 2, week 3, and both day
            ' and multi-day periods 4.
            If cbZeitraum.SelectedIndex = 0 Then
                clMain.PayPeriod = 1
            End If

            If cbZeitraum.SelectedIndex = 1 Then
                clMain.PayPeriod = 2
            End If

            If cbZeitraum.SelectedIndex = 2 Then
                clMain.PayPeriod = 3
            End If

            If cbZeitraum.SelectedIndex >= 3 Then
                clMain.PayPeriod = 4
            End If

            If rbArbeitslohn.Checked Then
                ' Amounts go to clMain in cents (euros × 100). For pension income the same value
                ' is also set as Pension.
                clMain.GrossWage = clMain.BETRAG(itxtBrutto.Text) * 100
                clMain.Pension = 0
            Else
                clMain.GrossWage = clMain.BETRAG(itxtVBEZ.Text) * 100
                clMain.Pension = clMain.GrossWage
            End If

            If cbZeitraum.SelectedIndex > 3 Then
                ' For multi-day periods the tax is computed on one day's pay. The results are
                ' multiplied back by Tage after LStWeiche.
                clMain.GrossWage = clMain.GrossWage / Tage
            End If
            lblBezugsdauer.Text = "Bezugsdauer im Jahr " & clMain.JAHR & ":"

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
                ' The months-of-receipt control applies only to the yearly period.
                If clMain.PayPeriod = 1 Then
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

            If cbZeitraum.SelectedIndex > 3 Then
                ' The pension amount is divided by Tage like the wage, so both stay per day.
                clMain.Pension = clMain.Pension / Tage
            End If

            If rbVBez.Checked = False Then
                clMain.PensionMonth = 0
                clMain.PensionSpecial = 0
                clMain.PensionMonthCount = 0
                clMain.PensionStartYear = 0
            Else
                ' The pension inputs are loaded only for pension income and in cents. For wage
                ' income they are zeroed.
                clMain.PensionMonth = clMain.BETRAG(itxtBetragErstmonat.Text) * 100
                clMain.PensionSpecial = clMain.BETRAG(itxtVBEZS.Text) * 100
                clMain.PensionMonthCount = CInt(sbZMVB.Value)
                clMain.PensionStartYear = CInt(sbVFBJahr.Value)
            End If

            clMain.PeriodAddition = clMain.BETRAG(itxtHinzu.Text)
            clMain.PeriodAddition = clMain.PeriodAddition * 100
            ' Additions and allowances are also spread to a per-day amount for multi-day periods.
            If Tage > 1 = True Then
                clMain.PeriodAddition = clMain.PeriodAddition / Tage
            End If

            If rbVBez.Checked Then
                ' Bruttolohn is the euro gross used for net pay and the percentage figures. Unlike
                ' GrossWage, it is not in cents and not divided by Tage.
                Bruttolohn = clMain.BETRAG(itxtVBEZ.Text)
            Else
                Bruttolohn = clMain.BETRAG(itxtBrutto.Text)
            End If

            clMain.PeriodAllowance = clMain.BETRAG(itxtFreibetrag.Text)
            clMain.PeriodAllowance = clMain.PeriodAllowance * 100

            If Tage > 1 Then
                clMain.PeriodAllowance = clMain.PeriodAllowance / Tage
            End If

            clMain.ChildAllowanceCount = CSng(sbKinderFB.Value)
            ' Tax class is the list index plus one, so index 3 is class IV.
            clMain.TaxClass = CByte(cbStKl.SelectedIndex + 1)
            clMain.PensionInsuranceStatus = 2
            ' Pension-insurance status stays 2 unless statutory pension insurance is checked. It
            ' is then 1 for the listed eastern states and 0 for all others.
            If rbRVGesetzlich.Checked = True Then
                Select Case Convert.ToString(cbBundesländer.SelectedItem)
                    Case "Brandenburg",
                         "Mecklenburg-Vorpommern",
                         "Sachsen-Anhalt",
                         "Thüringen",
                         "Sachsen",
                         "Berlin Ost"
                        clMain.PensionInsuranceStatus = 1
                    Case Else
                        clMain.PensionInsuranceStatus = 0
                End Select
            End If

            'Definition Klassenmodul: clMain.CareInsuranceSurcharge...
            clMain.PrivateHealthFlag = CByte(cbKrankenversicherung.SelectedIndex)
            'Die Makrovariable: clMain.PrivateHealthPremium ist vom Typ INTEGER mithin wird der Wert, der eingegeben wird in der BOX extra auf 100 € multipliziert,
            'um das "Runden" zu vermeiden.

            If itxtKV.Text = "" Then
                clMain.PrivateHealthPremium = 0
            ElseIf clMain.PrivateHealthFlag > 0 Then
                ' The private premium applies only when the health-insurance index is above 0.
                ' CInt rounds the entered euros to a whole number before the × 100, so 123.45
                ' becomes 12300.
                clMain.PrivateHealthPremium = CInt(Convert.ToDouble(itxtKV.Text))
                clMain.PrivateHealthPremium = clMain.PrivateHealthPremium * 100
            Else
                clMain.PrivateHealthPremium = 0
            End If
            clMain.CareInsuranceSurcharge = 0
            'Welche Pflegeversicherungsklasse unseres Klassenmoduls haben wir zu bedienen?  1 oder 0??
            If rbPVSatz2.Checked = True Then clMain.CareInsuranceSurcharge = 1
            ' Age relief is requested from clMain through ALTER1 = 1 when its checkbox is set.
            If chkAltersEB.Checked Then
                clMain.ALTER1 = 1
            Else
                clMain.ALTER1 = 0
            End If
            clMain.ChurchTaxFlag = 1
            Dim temp As String
            temp = txtFaktor.Text
            If temp <> "" And cbStKl.SelectedIndex = 3 Then
                ' The factor field holds thousandths: short entries are padded to three digits and
                ' divided by 1000. "7" becomes "700" → 0.7, "85" becomes "850" → 0.85, and "912"
                ' gives 0.912. The factor method also clears the period allowance.
                If temp.Length = 1 Then temp += "00"
                If temp.Length = 2 Then temp += "0"
                clMain.ScalingFactor = Convert.ToDouble(temp) / 1000
                clMain.FactorMethodFlag = 1
                clMain.PeriodAllowance = 0
            Else
                clMain.ScalingFactor = 1
                clMain.FactorMethodFlag = 0
            End If
            clMain.HealthInsurancePeriod = 0
            ' All clMain inputs must be set before LStWeiche runs. The church-tax routine is
            ' called after it.
            clMain.LStWeiche()

            'Berechnung der Kirchensteuer
            clMain.LStKirchensteuer()


            'Ermittlung der Anzahl der Tage im letzten Monat, um Eingabe-Brutto richtig zu messen

            If Tage >= 2 Then
                ' For multi-day periods the per-day tax results are scaled back up by Tage. The
                ' yearly, monthly, weekly and daily periods use clMain's results as they are.
                clMain.WageTaxPeriod = clMain.WageTaxPeriod * Tage
                clMain.SolidarityTaxPeriod = clMain.SolidarityTaxPeriod * Tage
                clMain.ChurchTax8 = clMain.ChurchTax8 * Tage
                clMain.ChurchTax9 = clMain.ChurchTax9 * Tage
                clMain.ChurchTaxBase = clMain.ChurchTaxBase * Tage
                clMain.LZALOG = clMain.LZALOG * Tage
                clMain.LZALUG = clMain.LZALUG * Tage
            End If

            ' Wage tax, solidarity surcharge and church-tax base come back in cents and are
            ' divided by 100 for display.
            txtLSt.Text = Format(clMain.WageTaxPeriod / 100, "0.00")
            txtSolZ.Text = Format(clMain.SolidarityTaxPeriod / 100, "0.00")
            If ChurchTaxRadio8.Checked Then
                txtKiSt.Text = Format(clMain.ChurchTax8, "0.00")
            Else
                txtKiSt.Text = Format(clMain.ChurchTax9, "0.00")
            End If
            txtMaßstab.Text = Format(clMain.ChurchTaxBase / 100, "0.00")
            txtVKVLZZ.Text = Format(clMain.HealthInsurancePeriod / 100, "0.00")


            'Hier die Kindergeldberechnung
            'Kindergeld berechnen (Nach Dezvers.aendg. gültig ab 2011)
            Dim Kindergeld As Object = 0
            Dim Multiplikator As Object = 0
            'Kindergeldmodifikator
            'Monatskindergeld
            If cbZeitraum.SelectedIndex = 0 Then
                ' Child benefit is shown only for year (× 12) and month (× 1). For other periods
                ' the multiplier stays 0, which also disables the child-benefit controls.
                Multiplikator = 12
            End If

            If cbZeitraum.SelectedIndex = 1 Then
                Multiplikator = 1
            End If

            If Multiplikator = 0 Then
                chkKiGeld.Enabled = False
                txtKindergeld.Enabled = False
                lblKigeldWährung.Enabled = False
            Else
                chkKiGeld.Enabled = True
                txtKindergeld.Enabled = True
                lblKigeldWährung.Enabled = True
            End If

            ' The first three children each get their own yearly rate, and every child from the
            ' fourth on gets the fourth rate. Five children give Kindergeld1 + Kindergeld2 +
            ' Kindergeld3 + 2 × Kindergeld4.
            If sbKiGeld.Value > 0 Then
                Kindergeld = clMain.Kindergeld1(clMain.JAHR)
            End If

            If sbKiGeld.Value > 1 Then
                Kindergeld = Kindergeld + clMain.Kindergeld2(clMain.JAHR)
            End If

            If sbKiGeld.Value > 2 Then
                Kindergeld = Kindergeld + clMain.Kindergeld3(clMain.JAHR)
            End If

            If sbKiGeld.Value > 3 Then
                Kindergeld = Kindergeld + (sbKiGeld.Value - 3) * clMain.Kindergeld4(clMain.JAHR)
            End If

            txtKindergeld.Text = Format(Multiplikator * Kindergeld, "0.00")

            itxtAndDV.Enabled = True
            'minijob2013 Soll-Regelung zur Ausmessung eines Aufstockungsbedarfs bis zum gesetzlichen Limit //////////////////////////////////////////
            'Auswahlfeld der Arbeitgeber sowie der Arbeitnehmerpflichtversicherung
            If chkMinijob800.Checked = True Then
                ' The mini-job options are enabled only while the transition-zone checkbox is set.
                rbMinijob800alle.Enabled = True
                rbMinijob800ohneRV.Enabled = True
                chkÜbergangsregelung.Enabled = True
            Else
                rbMinijob800alle.Enabled = False
                rbMinijob800ohneRV.Enabled = False
                chkÜbergangsregelung.Enabled = False
            End If

            If rbArbeitslohn.Checked Then
                If itxtAbweichEntgelt.Text = "" Then
                    ' Only wage income is tested. The amount is first turned into a monthly
                    ' equivalent so it can be compared with the zone limits.
                    MinijobEntgelt = clMain.BETRAG(itxtBrutto.Text)
                Else
                    MinijobEntgelt = clMain.BETRAG(itxtAbweichEntgelt.Text)
                End If

                If cbZeitraum.SelectedIndex = 0 Then 'jahr
                    MinijobEntgelt = MinijobEntgelt / 12
                End If

                If cbZeitraum.SelectedIndex = 2 Then 'woche
                    ' A week becomes 30/7 of the amount, so 100 per week gives about 428.57. A day
                    ' is × 30 and a multi-day period is × 30 / Tage.
                    MinijobEntgelt = MinijobEntgelt / 7 * 30
                End If

                If cbZeitraum.SelectedIndex = 3 Then 'tag
                    MinijobEntgelt = MinijobEntgelt * 30
                End If

                If Tage >= 2 Then
                    MinijobEntgelt = MinijobEntgelt * 30 / Tage
                End If

                If chkMinijob800.Checked = True And MinijobEntgelt > 0 Then

                    'Aufruf neue UP-Subroutine inklusive der Deklaration der relevanten Klassenmodulkomponenten: upminijob bis 800 €:
                    ' In den nachfolgenden Jahren wird aber wieder aufgestockt....
                    '2006 bis 2012
                    If clMain.JAHR <= 2012 And MinijobEntgelt <= 800 Then
                        ' The zone routine is chosen by year and limit: up to 2012 the limit is
                        ' 800, from 2013 it is 850. Above the limit neither routine runs.
                        upMinijob800()
                    End If

                    '2013ff bis 850 €
                    If clMain.JAHR >= 2013 And MinijobEntgelt <= 850 Then
                        upMinijob850()
                    End If

                End If

            End If
            'minijob2013 endet /////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////

            upKVSonderbeitrag()

            'Verfeinerung der Aktionsvariablen wenn:
            If chkLohnsteuer.Checked = False Then
                ' The tax and contribution switches are applied after upKVSonderbeitrag, so an
                ' unchecked item zeroes its boxes whatever the earlier steps wrote.
                txtLSt.Text = Format(0, "0.00")
            End If

            If SolidarityTaxCheckBox.Checked = False Then
                txtSolZ.Text = Format(0, "0.00")
            End If

            If ChurchTaxCheckBox.Checked = False Then
                txtKiSt.Text = Format(0, "0.00")
            End If

            txtSummeSteuer.Text = Format(txtLSt.Text * 1 + txtSolZ.Text * 1 + txtKiSt.Text * 1, "0.00")

            'Die Aktionsvariablen setzen wir an dieser Stelle auf 0.00 wenn....
            If chkRentenV.Checked = False Then
                txtRentenV.Text = Format(0, "0.00")
                txtRentenVAGA.Text = Format(0, "0.00")
                txtRentenVGesamt.Text = Format(0, "0.00")
            End If

            If chkKrankenV.Checked = False Then
                txtKrankenV.Text = Format(0, "0.00")
                txtKrankenVAGA.Text = Format(0, "0.00")
                txtKrankenVGesamt.Text = Format(0, "0.00")
                ' Unchecking health insurance also clears the special-contribution boxes filled by
                ' upKVSonderbeitrag.
                txtKVSonderbeitrag.Text = Format(0, "0.00")
                txtKVSonderbeitragGesamt.Text = Format(0, "0.00")
            End If

            If chkPflegeV.Checked = False Then
                txtPflegeV.Text = Format(0, "0.00")
                txtPflegeVAGA.Text = Format(0, "0.00")
                txtPflegeVGesamt.Text = Format(0, "0.00")
            End If

            If UnemploymentCheckBox.Checked = False Then
                txtALU.Text = Format(0, "0.00")
                txtALUAGA.Text = Format(0, "0.00")
                txtALUGesamt.Text = Format(0, "0.00")
            End If

            If chkKiGeld.Checked = False Then
                ' With child benefit unchecked, the benefit is excluded from net pay.
                txtKindergeld.Text = "0,00"
            End If

            ' The employee deductions include the health special contribution.
            txtSummeSV.Text = Format(
                txtRentenV.Text * 1 +
                txtKrankenV.Text * 1 +
                txtPflegeV.Text * 1 +
                txtALU.Text * 1 +
                txtKVSonderbeitrag.Text * 1,
                                         "0.00")

            'Ausgabe der Arbeitgeberanteile
            txtSummeAGA.Text = Format(
                txtRentenVAGA.Text * 1 +
                txtALUAGA.Text * 1 +
                txtKrankenVAGA.Text * 1 +
                txtPflegeVAGA.Text * 1,
                                          "0.00")

            ' The overall total adds the special contribution once on top of the
            ' employer-plus-employee totals. The employer sum above excludes it.
            txtSummeAGAN.Text = Format(
                txtRentenVGesamt.Text * 1 +
                txtALUGesamt.Text * 1 +
                txtKrankenVGesamt.Text * 1 +
                txtKVSonderbeitrag.Text * 1 +
                txtPflegeVGesamt.Text * 1,
                                           "0.00")

            txtSummeAbzüge.Text = Format(txtSummeSteuer.Text * 1 + txtSummeSV.Text * 1, "0.00")

            ' Net pay is gross plus child benefit minus taxes and employee contributions.
            txtNettolohn.Text = Format(Bruttolohn * 1 + txtKindergeld.Text * 1 - txtSummeAbzüge.Text * 1, "0.00")

            Dim gettxtnettozuschlagab2010 As Object = clMain.BETRAG(itxtNettozuschlag.Text)

            ' The adjustment is added or, when the deduction option is checked, subtracted to give
            ' the payout.
            If rbNettoAbzug.Checked Then gettxtnettozuschlagab2010 = -gettxtnettozuschlagab2010

            txtAuszahlung.Text = Format(txtNettolohn.Text * 1 + gettxtnettozuschlagab2010, "0.00")

            If Bruttolohn <> 0 Then
                ' The percentage is shown only when gross and payout are both non-zero. This also
                ' avoids dividing by a zero gross.
                If clMain.BETRAG(txtAuszahlung.Text) <> 0 Then
                    lblAnteilAuszahlung.Text = "(= " &
                        Format(clMain.BETRAG(txtAuszahlung.Text) * 100 / Bruttolohn,
                               "0.00") &
                               " % der Bruttobezüge)"
                Else
                    lblAnteilAuszahlung.Text = ""
                End If
            Else
                lblAnteilAuszahlung.Text = ""
            End If

            If Bruttolohn <> 0 Then
                If clMain.BETRAG(txtNettolohn.Text) <> 0 Then
                    Dim NettoAnteil As Object
                    ' Net pay as a percent of gross. For example, net 2000 on gross 3000 gives
                    ' 66.67.
                    NettoAnteil = 100 * txtNettolohn.Text / Bruttolohn
                    txtGesamtAnteil.Text = "(= " & Format(NettoAnteil, "0.00") & " % der Bruttobezüge)"
                Else
                    txtGesamtAnteil.Text = ""
                End If
            Else
                txtGesamtAnteil.Text = ""
            End If

            ' A negative adjustment is clamped to 0 here, so a deduction from the employee never
            ' lowers the employer's labour cost.
            If gettxtnettozuschlagab2010 < 0 Then gettxtnettozuschlagab2010 = 0
            txtLohnkosten.Text = Format(Bruttolohn * 1 + txtSummeAGA.Text * 1 + gettxtnettozuschlagab2010, "0.00")

            'Vorsorgepauschale je Zeitraum
            If cbZeitraum.SelectedIndex = 0 Then
                ' The lump sum is scaled from the yearly value like the ceilings: month / 12, week
                ' × 7 / 360, day / 360, and multi-day × Tage / 360.
                txtVorsorgepauschale.Text = Format(clMain.InsuranceLumpSum, "0.00")
            End If

            If cbZeitraum.SelectedIndex = 1 Then
                txtVorsorgepauschale.Text = Format(clMain.InsuranceLumpSum / 12, "0.00")
            End If

            If cbZeitraum.SelectedIndex = 2 Then
                txtVorsorgepauschale.Text = Format(clMain.InsuranceLumpSum / 360 * 7, "0.00")
            End If

            If cbZeitraum.SelectedIndex = 3 Then
                txtVorsorgepauschale.Text = Format(clMain.InsuranceLumpSum / 360, "0.00")
            End If

            If Tage >= 2 Then
                txtVorsorgepauschale.Text = Format(clMain.InsuranceLumpSum / 360 * Tage, "0.00")
            End If

            ' An empty or zero wage field forces the lump sum to 0, even for pension income, where
            ' that field is disabled.
            If clMain.BETRAG(itxtBrutto.Text) = 0 Or itxtBrutto.Text = "" Then
                txtVorsorgepauschale.Text = Format(0, "0.00")
            End If

            'Altersentlastungsbetrag
            If clMain.JAHR <= 2007 Then
                ' Up to 2007, clMain.ALTE is divided by 100 in place, which changes clMain's
                ' stored value. It is then shown as is, or × Tage for multi-day periods.
                clMain.ALTE /= 100
                txtAltersEB.Text = Format(clMain.ALTE, "0.00")
                If Tage >= 2 Then
                    txtAltersEB.Text = Format(clMain.ALTE * Tage, "0.00")
                End If
            End If

            If clMain.JAHR >= 2008 Then
                If cbZeitraum.SelectedIndex = 0 Then
                    ' From 2008 the age relief is scaled from its yearly value and rounded up to
                    ' the cent. For example, 1900 per year gives 158.333… per month, shown as
                    ' 158.34.
                    txtAltersEB.Text = Format(Math.Ceiling(clMain.ALTE * 100) / 100, "0.00")
                End If
                If cbZeitraum.SelectedIndex = 1 Then
                    txtAltersEB.Text = Format(Math.Ceiling(clMain.ALTE / 12 * 100) / 100, "0.00")
                End If
                If cbZeitraum.SelectedIndex = 2 Then
                    txtAltersEB.Text = Format(Math.Ceiling(clMain.ALTE / 360 * 7 * 100) / 100, "0.00")
                End If
                If cbZeitraum.SelectedIndex = 3 Then
                    txtAltersEB.Text = Format(Math.Ceiling(clMain.ALTE / 360 * 100) / 100, "0.00")
                End If
                If Tage >= 2 Then
                    txtAltersEB.Text = Format(Math.Ceiling(clMain.ALTE / 360 * Tage * 100) / 100, "0.00")
                End If
            End If

            'Versorgungsfreibetrag
            If clMain.JAHR <= 2007 Then
                ' The pension relief follows the same two year paths as the age relief, including
                ' the in-place division by 100 up to 2007.
                clMain.PensionRelief /= 100
                txtVersorgungsFB.Text = Format(clMain.PensionRelief, "0.00")
                If Tage >= 2 Then
                    txtVersorgungsFB.Text = Format(clMain.PensionRelief * Tage, "0.00")
                End If
            End If

            If clMain.JAHR >= 2008 Then
                If cbZeitraum.SelectedIndex = 0 Then
                    txtVersorgungsFB.Text = Format(Math.Ceiling(clMain.PensionRelief * 100) / 100, "0.00")
                End If
                If cbZeitraum.SelectedIndex = 1 Then
                    txtVersorgungsFB.Text = Format(Math.Ceiling(clMain.PensionRelief / 12 * 100) / 100, "0.00")
                End If
                If cbZeitraum.SelectedIndex = 2 Then
                    txtVersorgungsFB.Text = Format(Math.Ceiling(clMain.PensionRelief / 360 * 7 * 100) / 100, "0.00")
                End If
                If cbZeitraum.SelectedIndex = 3 Then
                    txtVersorgungsFB.Text = Format(Math.Ceiling(clMain.PensionRelief / 360 * 100) / 100, "0.00")
                End If
                If Tage >= 2 Then
                    txtVersorgungsFB.Text = Format(Math.Ceiling(clMain.PensionRelief / 360 * Tage * 100) / 100, "0.00")
                End If
            End If

            'Zuschlag zum Versorgungsfreibetrag
            txtZuschlag.Text = Format(clMain.PensionReliefSupplement, "0.00")
            ' The supplement is first shown as the yearly value and then overwritten by the
            ' period-scaled value. For multi-day periods the final figure is × Tage / 360.
            If cbZeitraum.SelectedIndex = 0 Then
                txtZuschlag.Text = Format(clMain.PensionReliefSupplement, "0.00")
            End If
            If cbZeitraum.SelectedIndex = 1 Then
                txtZuschlag.Text = Format(clMain.PensionReliefSupplement / 12, "0.00")
            End If
            If cbZeitraum.SelectedIndex = 2 Then
                txtZuschlag.Text = Format(clMain.PensionReliefSupplement / 360 * 7, "0.00")
            End If
            If cbZeitraum.SelectedIndex = 3 Then
                txtZuschlag.Text = Format(clMain.PensionReliefSupplement / 360, "0.00")
            End If
            If Tage >= 2 Then
                txtZuschlag.Text = Format(clMain.PensionReliefSupplement / 360 * Tage, "0.00")
            End If

            ' The combined pension relief is the sum of the two displayed, already rounded values.
            txtVFBGesamt.Text = Format(clMain.BETRAG(txtVersorgungsFB.Text) + clMain.BETRAG(txtZuschlag.Text), "0.00")
        Catch Exp As Exception
        End Try

    End Sub

End Class
