' Works out, for two earners, the wage tax under each class pairing (III/V, V/III, IV/IV and IV
' with factor) and labels the pairing with the lowest total. WahlAusgabe reads each partner's
' entries into shared fields, runs LStWeiche once per tax class and converts each result through
' WertErmitteln1 or WertErmitteln2 into the module-level Wert. Between the two partners' runs it
' accumulates annual class IV wage tax and taxable income in LSTLZZGESAMT and ZVEFAKTORGESAMT, so
' partner 1 must be processed before partner 2. A splitting-tariff run on the combined income then
' gives the factor that scales the IV-with-factor amounts.
Imports System.Math
Imports System.Convert

Partial Class frmLStKlassenwahl
    Inherits KompaktRechner.Standartformular

    'Erste Ausgabe
    Private Sub WahlAusgabe()
        Try
            ' The year is set first because the health surcharge fields below are only enabled
            ' from 2015 on.
            JAHR = MaxJahr

            '1. Klassen
            '1. Klasse
            '1.1. Leere Eingabebox
            InputClear()
            '1.2. Angabe der Lohnzahlungszeiträume
            If rbMonat.Checked = True Then
                ' A pay period of 2 means monthly input; later each partner's amounts are
                ' multiplied by 12 for the annual factor calculation only when this value is 2.
                myLZZ = 2
                lblBruttolohn.Text = "Bruttolohn monatlich:"
            Else
                myLZZ = 1
                lblBruttolohn.Text = "Bruttolohn jährlich:"
            End If
            '1.3. Referenzberechnung setzen
            ChurchTaxFlag = 1
            'Anfang StKl I
            '1.4.1. Bundesland
            ParameterBundesland(Convert.ToString(cbBundesländer1.SelectedItem))
            ' Read straight after ParameterBundesland, because that call sets CareInsuranceState
            ' and Bundesland from the selected state.
            PVS1 = CareInsuranceState
            '1.4.2. Barlohn (Lohnsteuerfreibetrag)
            If itxtBrutto1.Text <> "" Then
                ' The text converts implicitly and is then stored in cents, e.g. "2500,50" becomes
                ' 250050. A non-numeric entry throws, the Catch clears the class labels, and the
                ' other outputs set before that step keep their values.
                GrossWage = itxtBrutto1.Text
                GrossWage = GrossWage * 100
            Else
                GrossWage = 0
            End If
            ' Copies ending in 1 keep partner 1's entries, because the shared fields are
            ' overwritten when partner 2 is read.
            RE41 = GrossWage
            '1.4.3. Freibetrag
            If itxtFreibetrag1.Text <> "" Then
                PeriodAllowance = itxtFreibetrag1.Text
                PeriodAllowance = PeriodAllowance * 100
            Else
                PeriodAllowance = 0
            End If
            LZZFREIB1 = PeriodAllowance
            '1.4.4 Freibetrag veranlagend
            If itxtHinzu1.Text <> "" Then
                PeriodAddition = itxtHinzu1.Text
                PeriodAddition = PeriodAddition * 100
            Else
                PeriodAddition = 0
            End If
            LZZHINZU1 = PeriodAddition
            '1.4.5 RV - Requisiten
            If rbRVGesetzlich1.Checked = True Then
                ' Statutory pension insurance gives status 0 or 1 depending on the Bundesland set
                ' by the state call above; non-statutory insurance always gives 2.
                If Bundesland = 0 Then
                    PensionInsuranceStatus = 0
                Else
                    PensionInsuranceStatus = 1
                End If
            Else
                PensionInsuranceStatus = 2
            End If
            KRV1 = PensionInsuranceStatus
            '1.4.6 PKV - Requisiten
            PrivateHealthFlag = cbKrankenversicherung1.SelectedIndex
            _privateHealthInsured1 = PrivateHealthFlag
            '1.4.6.1. KVZ
            If JAHR >= 2015 And cbKrankenversicherung1.SelectedIndex = 0 Then
                HealthSurchargeTextBox1.Enabled = True
                lblKVZProzent1.Enabled = True
            Else
                HealthSurchargeTextBox1.Enabled = False
                lblKVZProzent1.Enabled = False
            End If
            If HealthSurchargeTextBox1.Text <> String.Empty Then
                HealthSurcharge = Convert.ToDouble(HealthSurchargeTextBox1.Text)
            Else
                HealthSurcharge = 0D
            End If
            KVZ1 = HealthSurcharge
            ' Index 0 disables the premium entry and forces a zero premium; any other index takes
            ' the entered amount in cents.
            If cbKrankenversicherung1.SelectedIndex = 0 Then
                HealthInsuranceBox1.Enabled = False
                lblBeiträgeEuro1.Enabled = False
                PrivateHealthPremium = 0
            Else
                HealthInsuranceBox1.Enabled = True
                lblBeiträgeEuro1.Enabled = True
                If HealthInsuranceBox1.Text <> "" Then
                    PrivateHealthPremium = HealthInsuranceBox1.Text
                    PrivateHealthPremium = PrivateHealthPremium * 100
                Else
                    PrivateHealthPremium = 0
                End If
            End If
            PKPV1 = PrivateHealthPremium
            '1.4.7. Nicht Kinderlos ?
            If CareInsuranceNoRadio1.Checked = True Then
                CareInsuranceSurcharge = 0
            Else
                CareInsuranceSurcharge = 1
            End If
            PVZ1 = CareInsuranceSurcharge
            '1.4.8. Anzahl der Kinder
            ChildAllowanceCount = sbKinder1.Value
            ZKF1 = ChildAllowanceCount
            '1.4.9. Kirchensteuer
            KiStSatz = 0
            ' Index 1 gives 8 percent, index 2 gives 9 percent, and any other index leaves the
            ' rate at 0, which WertErmitteln1 and WertErmitteln2 apply to ChurchTaxBase.
            If ChurchTaxCombo1.SelectedIndex = 1 Then
                KiStSatz = 8
            End If
            If ChurchTaxCombo1.SelectedIndex = 2 Then
                KiStSatz = 9
            End If
            KiStSatz1 = KiStSatz
            'StKL1
            '2. Berechnungsarten
            '2.1. Klassenwahl III
            FactorMethodFlag = 0 'Großes PAP 2013
            ' Each class run sets TaxClass, PayPeriod and FactorMethodFlag again before LStWeiche,
            ' so that no earlier run carries over into the next one; only PeriodAllowance differs
            ' between the runs.
            TaxClass = 3
            PayPeriod = myLZZ
            LStWeiche()
            WertErmitteln1()
            ClassIIITextBox1.Text = Format(Wert, "0.00")
            '2.2. Klassenwahl IV
            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 4
            PayPeriod = myLZZ
            LStWeiche()
            WertErmitteln1()
            txtIV1.Text = Format(Wert, "0.00")
            '2.3. Klassenwahl IV (Faktor)
            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 4
            PayPeriod = myLZZ
            ' The factor base is class IV without the allowance; its value is kept in IVFAKTOR1
            ' and multiplied by the factor later.
            PeriodAllowance = 0
            LStWeiche()
            WertErmitteln1()
            Dim IVFAKTOR1 As Decimal = Wert
            '2.4. Klassenwahl V
            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 5
            PayPeriod = myLZZ
            ' The entered allowance is put back for class V after the allowance-free run above.
            PeriodAllowance = LZZFREIB1
            LStWeiche()
            WertErmitteln1()
            txtV1.Text = Format(Wert, "0.00")
            'Ausgabe Ende StKl I/Start II
            'StKL I
            ChildAllowanceCount = 0
            ZVEFAKTORGESAMT = 0
            LSTLZZGESAMT = 0

            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 4
            PayPeriod = 1
            PeriodAllowance = 0
            If myLZZ = 2 Then
                ' Monthly amounts become annual, e.g. 250000 cents a month becomes 3000000 cents a
                ' year; LZZFREIB1 is scaled too, because it is subtracted below.
                GrossWage = GrossWage * 12
                PeriodAddition = PeriodAddition * 12
                LZZFREIB1 = LZZFREIB1 * 12
            End If
            LStWeiche()
            LSTLZZGESAMT = Floor(WageTaxPeriod)
            ' ZVEFAKTOR is scaled by 100 to match the cent fields, and the annual allowance is
            ' then taken off partner 1's share of taxable income.
            ZVEFAKTORGESAMT = (ZVEFAKTOR * 100) - LZZFREIB1
            '1.1. Bundesland
            ParameterBundesland(Convert.ToString(cbBundesländer2.SelectedItem))
            '2.4. Barlohn (Lohnsteuerfreibetrag)
            If itxtBrutto2.Text <> "" Then
                GrossWage = itxtBrutto2.Text
                GrossWage = GrossWage * 100
            Else
                GrossWage = 0
            End If
            '2.5. Freibetrag
            If itxtFreibetrag2.Text <> "" Then
                PeriodAllowance = itxtFreibetrag2.Text
                PeriodAllowance = PeriodAllowance * 100
            Else
                PeriodAllowance = 0
            End If
            LZZFREIB2 = PeriodAllowance
            'Freibetrag veranlagend
            If itxtHinzu2.Text <> "" Then
                PeriodAddition = itxtHinzu2.Text
                PeriodAddition = PeriodAddition * 100
            Else
                PeriodAddition = 0
            End If
            'RV - Requisiten
            If rbRVGesetzlich2.Checked = True Then
                ' Bundesland now reflects partner 2's state, set by the ParameterBundesland call
                ' above.
                If Bundesland = 0 Then
                    PensionInsuranceStatus = 0
                Else
                    PensionInsuranceStatus = 1
                End If
            Else
                PensionInsuranceStatus = 2
            End If
            PrivateHealthFlag = cbKrankenversicherung2.SelectedIndex
            If JAHR >= 2015 And cbKrankenversicherung2.SelectedIndex = 0 Then
                HealthSurchargeLabel.Enabled = True
                HealthSurchargeTextBox2.Enabled = True
                lblKVZProzent2.Enabled = True
            Else
                HealthSurchargeLabel.Enabled = False
                HealthSurchargeTextBox2.Enabled = False
                lblKVZProzent2.Enabled = False
            End If
            If HealthSurchargeTextBox2.Text <> String.Empty Then
                HealthSurcharge = Convert.ToDouble(HealthSurchargeTextBox2.Text)
            Else
                HealthSurcharge = 0D
            End If
            ' Only the surcharge and the child count are copied for partner 2; the other entries
            ' stay in the shared fields for the runs below.
            KVZ2 = HealthSurcharge
            If cbKrankenversicherung2.SelectedIndex = 0 Then
                HealthInsuranceBox2.Enabled = False
                lblBeiträgeEuro2.Enabled = False
                PrivateHealthPremium = 0
            Else
                HealthInsuranceBox2.Enabled = True
                lblBeiträgeEuro2.Enabled = True
                If HealthInsuranceBox2.Text <> "" Then
                    PrivateHealthPremium = HealthInsuranceBox2.Text
                    PrivateHealthPremium = PrivateHealthPremium * 100
                Else
                    PrivateHealthPremium = 0
                End If
            End If
            'Nicht Kinderlos ?
            If CareInsuranceNoRadio2.Checked = True Then
                CareInsuranceSurcharge = 0
            Else
                CareInsuranceSurcharge = 1
            End If
            'Anzahl der Kinder
            ChildAllowanceCount = sbKinder2.Value
            ZKF2 = ChildAllowanceCount

            'Kirchensteuer
            KiStSatz = 0
            If ChurchTaxCombo2.SelectedIndex = 1 Then
                KiStSatz = 8
            End If
            If ChurchTaxCombo2.SelectedIndex = 2 Then
                KiStSatz = 9
            End If

            '3.2.2. Taxeneinordnung
            '3.2.2.1 Klassenwahl III/IV
            'StKl III
            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 3
            PayPeriod = myLZZ
            LStWeiche()
            WertErmitteln2()
            ClassIIITextBox2.Text = Format(Wert, "0.00")
            'StKl IV
            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 4
            PayPeriod = myLZZ
            LStWeiche()
            WertErmitteln2()
            txtIV2.Text = Format(Wert, "0.00")
            'StKl IV (Faktor)
            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 4
            PayPeriod = myLZZ
            PeriodAllowance = 0
            LStWeiche()
            WertErmitteln2()
            Dim IVFAKTOR2 As Decimal = Wert
            'StKl V
            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 5
            PayPeriod = myLZZ
            PeriodAllowance = LZZFREIB2
            LStWeiche()
            WertErmitteln2()
            txtV2.Text = Format(Wert, "0.00")

            'StKl II
            ChildAllowanceCount = 0
            FactorMethodFlag = 0 'Großes PAP 2013
            TaxClass = 4
            PayPeriod = 1
            PeriodAllowance = 0
            If myLZZ = 2 Then
                GrossWage = GrossWage * 12
                PeriodAddition = PeriodAddition * 12
                LZZFREIB2 = LZZFREIB2 * 12
            End If
            LStWeiche()
            ' Partner 2's annual class IV tax and taxable income are added to partner 1's totals.
            LSTLZZGESAMT += Floor(WageTaxPeriod)
            ZVEFAKTORGESAMT += (ZVEFAKTOR * 100) - LZZFREIB2
            '3.2.2.2 Verteilung des Faktors
            Dim ST As Double = 0D
            ' The combined taxable income in cents is divided by 200, i.e. turned into euros and
            ' halved for splitting, e.g. 6000000 cents gives 30000.
            TaxableIncomeSplit = Floor(ZVEFAKTORGESAMT / 200)
            Splitting = 1
            TarifWeiche()
            ' The tariff on half the income is doubled and scaled by 100, so ST is in cents like
            ' LSTLZZGESAMT.
            ST = Tax * 200
            If LSTLZZGESAMT > 0 Then
                ' The factor is cut, not rounded, to three decimals: ST 856780 against
                ' LSTLZZGESAMT 1000000 gives 856.78, floored to 856, so 0.856. Values above 1 are
                ' capped, and a total of zero gives 1, which avoids dividing by zero.
                myF = (Floor(ST * 1000 / LSTLZZGESAMT)) / 1000
                If myF > 1 Then myF = 1
            Else
                myF = 1
            End If
            ' The factor is shown in two parts: the label holds "0," or "1," and the box holds the
            ' thousandths, e.g. 0.856 shows "0," and "856".
            If myF = 1 Then
                lblFaktor.Text = "1,"
                txtFaktor.Text = "000"
            Else
                lblFaktor.Text = "0,"
                txtFaktor.Text = myF * 1000
            End If
            ' Each partner's allowance-free class IV amount is scaled by the shared factor.
            txtIVFaktor2.Text = Format(IVFAKTOR2 * myF, "0.00")
            txtIVFaktor1.Text = Format(IVFAKTOR1 * myF, "0.00")

            'Summe der Darstellung
            'IV/IV
            txtSummeIVIV.Text = Format((txtIV1.Text * 1) + (txtIV2.Text * 1), "0.00")
            'III/V
            txtSummeIIIV.Text = Format((ClassIIITextBox1.Text * 1) + (txtV2.Text * 1), "0.00")
            'V/III
            txtSummeVIII.Text = Format((txtV1.Text * 1) + (ClassIIITextBox2.Text * 1), "0.00")
            'IV mit Faktor /IV mit Faktor
            txtSummeIVIVFaktor.Text = Format((txtIVFaktor1.Text * 1) + (txtIVFaktor2.Text * 1), "0.00")
            'Summe der zusammengefassten Splittingverfahrensart
            'F < 1
            If myF < 1 Then
                If txtSummeIIIV.Text * 1 < txtSummeVIII.Text * 1 And txtSummeIIIV.Text * 1 < txtSummeIVIVFaktor.Text * 1 Then
                    TaxClassLabel1.Text = "StKl III"
                    TaxClassLabel2.Text = "StKl V"
                ElseIf txtSummeVIII.Text * 1 < txtSummeIIIV.Text * 1 And txtSummeVIII.Text * 1 < txtSummeIVIVFaktor.Text * 1 Then
                    TaxClassLabel1.Text = "StKl V"
                    TaxClassLabel2.Text = "StKl III"
                ElseIf txtSummeIVIVFaktor.Text * 1 < txtSummeIIIV.Text * 1 And txtSummeIVIVFaktor.Text * 1 < txtSummeVIII.Text * 1 Then
                    TaxClassLabel1.Text = "StKl IV - Faktor"
                    TaxClassLabel2.Text = "StKl IV - Faktor"
                ElseIf txtSummeVIII.Text * 1 = txtSummeIIIV.Text * 1 And txtSummeVIII.Text * 1 < txtSummeIVIVFaktor.Text * 1 Then
                    TaxClassLabel1.Text = ""
                    TaxClassLabel2.Text = ""
                Else
                    TaxClassLabel1.Text = ""
                    TaxClassLabel2.Text = ""
                End If
            Else
                ' With a factor of 1, the factor columns show dashes and only IV/IV, III/V and
                ' V/III are compared, with the same tie rule.
                txtIVFaktor1.Text = "-"
                txtIVFaktor2.Text = "-"
                txtSummeIVIVFaktor.Text = "-"
                If txtSummeIVIV.Text * 1 < txtSummeIIIV.Text * 1 And txtSummeIVIV.Text * 1 < txtSummeVIII.Text * 1 Then
                    TaxClassLabel1.Text = "StKl IV"
                    TaxClassLabel2.Text = "StKl IV"
                ElseIf txtSummeIIIV.Text * 1 < txtSummeIVIV.Text * 1 And txtSummeIIIV.Text * 1 < txtSummeVIII.Text * 1 Then
                    TaxClassLabel1.Text = "StKl III"
                    TaxClassLabel2.Text = "StKl V"
                ElseIf txtSummeVIII.Text * 1 < txtSummeIVIV.Text * 1 And txtSummeVIII.Text * 1 < txtSummeIIIV.Text * 1 Then
                    TaxClassLabel1.Text = "StKl V"
                    TaxClassLabel2.Text = "StKl III"
                ElseIf txtSummeVIII.Text * 1 = txtSummeIIIV.Text * 1 And txtSummeVIII.Text * 1 < txtSummeIVIV.Text * 1 Then
                    TaxClassLabel1.Text = ""
                    TaxClassLabel2.Text = ""
                Else
                    TaxClassLabel1.Text = ""
                    TaxClassLabel2.Text = ""
                End If
            End If
        Catch ex As Exception
            ' Any failure clears only the two class labels; amounts already written to the boxes
            ' stay as they are.
            TaxClassLabel1.Text = ""
            TaxClassLabel2.Text = ""
        End Try
    End Sub


    ''' <summary>
    ''' Converts the last LStWeiche result into euros in Wert: wage tax only if IncomeTaxRadio is
    ''' checked, otherwise wage tax plus solidarity tax plus KiStSatz percent of ChurchTaxBase,
    ''' floored in cents and then divided by 100. Example: 30000 + 1650 + 9% of 30000 (2700) = 34350
    ''' cents, giving 343.50.
    ''' </summary>
    Private Sub WertErmitteln1()
        'LSt
        If IncomeTaxRadio.Checked = True Then
            Wert = WageTaxPeriod / 100
        Else
            'LST/SOLZ/KiST
            Wert = WageTaxPeriod + SolidarityTaxPeriod + (KiStSatz / 100 * ChurchTaxBase)
            Wert = Floor(Wert) / 100
        End If

    End Sub
    ''' <summary>
    ''' Same conversion into Wert as WertErmitteln1, used for partner 2's runs; KiStSatz then holds
    ''' partner 2's rate.
    ''' </summary>
    Private Sub WertErmitteln2()
        'LSt
        If IncomeTaxRadio.Checked = True Then
            Wert = WageTaxPeriod / 100
        Else
            'LST/SOLZ/KiST
            Wert = WageTaxPeriod + SolidarityTaxPeriod + (KiStSatz / 100 * ChurchTaxBase)
            Wert = Floor(Wert) / 100
        End If
    End Sub

End Class
