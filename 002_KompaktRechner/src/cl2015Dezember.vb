''' <summary>
''' Computes German wage tax (Lohnsteuer), solidarity surcharge and the church-tax base for one pay
''' period, plus the extra tax on other payments and on compensation for multi-year work. The
''' routines share their inputs and results through fields that each one reads and overwrites in
''' turn. CalculateWithholdingTax is the entry point and fixes the call order: parameters,
''' annualising the period inputs, reliefs, then two passes of MBERECH. The first pass uses the
''' LoopCount 1 allowance and tariff routines and the second pass the LoopCount 2 ones, and MLST1215
''' then merges the two passes for non-yearly periods. MSONST and MVMT then run on yearly figures,
''' because MSONST sets PayPeriod to 1. Amounts move between cents and euros by factors of 100, and
''' most intermediate results are truncated or rounded up at cent or euro level.
''' </summary>
Public Class cl2015Dezember

    ''' <summary>
    ''' Income-tax tariff for the first pass (LoopCount 1). Amount is taxable income in whole euros,
    ''' already divided by TariffCode, and Tax comes out in whole euros, multiplied back by
    ''' TariffCode. Example: Amount 10000 gives AuxiliaryValue 0.1646, and
    ''' (0.1646*974.58+1400)*0.1646 = 256.84, so Tax is 256.
    ''' </summary>
    Private Shared Sub UPTAB14()
        '************Unterprogramm UPTAB14 *****

        '*************Lohnsteuer 2015
        Spitzensteuersatz = 42
        ' The five zones use separate Ifs whose ranges do not overlap and together cover every
        ' Amount, negatives included, so exactly one of them sets Tax and EStGrenz.
        If Amount < 8355 Then
            Tax = 0
            EStGrenz = 0
        End If
        If Amount >= 8355 And Amount < 13470 Then
            ' Each zone measures income above its lower bound in units of 10000 euros; the next
            ' two lines truncate this to six decimal places before it enters the polynomial.
            AuxiliaryValue = (Amount - 8354) / 10000
            AuxiliaryValue *= 1000000
            AuxiliaryValue = Int(AuxiliaryValue) / 1000000
            ComputedValue = AuxiliaryValue * 974.58#
            ComputedValue += 1400
            Tax = ComputedValue * AuxiliaryValue
            Tax = Int(Tax)
            ' EStGrenz is the slope of the zone formula per euro, in percent: 14 at the start of
            ' the zone, rising by 19.49 for each further 10000 euros.
            EStGrenz = (1949.16 * AuxiliaryValue + 1400) / 100
        End If
        If Amount >= 13470 And Amount < 52882 Then
            AuxiliaryValue = (Amount - 13469) / 10000
            AuxiliaryValue *= 1000000
            AuxiliaryValue = Int(AuxiliaryValue)
            AuxiliaryValue /= 1000000
            ComputedValue = AuxiliaryValue * 228.74
            ComputedValue += 2397
            ComputedValue = ComputedValue * AuxiliaryValue
            Tax = ComputedValue + 971
            Tax = Int(Tax)
            EStGrenz = (457.48 * AuxiliaryValue + 2397) / 100
        End If
        If Amount >= 52882 And Amount < 250731 Then
            ' Linear zone: 42 percent minus a fixed deduction, e.g. Amount 60000 gives 25200 -
            ' 8239 = 16961.
            Tax = Amount * 0.42 - 8239
            Tax = Int(Tax)
            EStGrenz = 42
        End If
        If Amount >= 250731 Then
            Tax = Amount * 0.45 - 15761
            Tax = Int(Tax)
            EStGrenz = 45
            Spitzensteuersatz = 45
        End If
        ' Splitting: for TariffCode 2 the tax on half the income is doubled; the result of every
        ' zone passes through this line.
        Tax *= TariffCode

    End Sub

    ''' <summary>
    ''' Has the same five-zone structure as UPTAB14 but with the second pass's lower bound and
    ''' coefficients. MBERECH, UPMLST and UP56 pick it when LoopCount is 2, and LoopCount stays 2
    ''' for MSONST and MVMT.
    ''' </summary>
    Shared Sub UPTAB15()

        '**********Unterprogramm UPTAB15 *********
        '*************Lohnsteuer 2015
        Spitzensteuersatz = 42
        If Amount < 8473 Then
            Tax = 0
            EStGrenz = 0
        End If
        If Amount >= 8473 And Amount < 13470 Then
            AuxiliaryValue = (Amount - 8472) / 10000
            AuxiliaryValue *= 1000000
            AuxiliaryValue = Int(AuxiliaryValue) / 1000000
            ComputedValue = AuxiliaryValue * 997.6#
            ComputedValue += 1400
            Tax = ComputedValue * AuxiliaryValue
            Tax = Int(Tax)
            EStGrenz = (1995.2 * AuxiliaryValue + 1400) / 100
        End If
        If Amount >= 13470 And Amount < 52882 Then
            ' Example: Amount 20000 gives AuxiliaryValue 0.6531 and (0.6531*228.74+2397)*0.6531 =
            ' 1663.05. Adding 948.68 gives 2611.73, so Tax is 2611 before TariffCode.
            AuxiliaryValue = (Amount - 13469) / 10000
            AuxiliaryValue *= 1000000
            AuxiliaryValue = Int(AuxiliaryValue)
            AuxiliaryValue /= 1000000
            ComputedValue = AuxiliaryValue * 228.74
            ComputedValue += 2397
            ComputedValue = ComputedValue * AuxiliaryValue
            Tax = ComputedValue + 948.68
            Tax = Int(Tax)
            EStGrenz = (457.48 * AuxiliaryValue + 2397) / 100
        End If
        If Amount >= 52882 And Amount < 250731 Then
            Tax = Amount * 0.42 - 8261.29
            Tax = Int(Tax)
            EStGrenz = 42
        End If
        If Amount >= 250731 Then
            Tax = Amount * 0.45 - 15783.19
            Tax = Int(Tax)
            EStGrenz = 45
            Spitzensteuersatz = 45
        End If
        Tax *= TariffCode

    End Sub

    ''' <summary>
    ''' Extra tax on compensation for multi-year work (CompensationPayment plus VKAPA, in cents).
    ''' WageTaxPart1 is the yearly tax without these payments and WageTaxPart3 the tax with them
    ''' added in full. WageTaxPart2 spreads them by the one-fifth rule in MLSTJAHR, and the smaller
    ''' of the two increments over WageTaxPart1 is kept.
    ''' </summary>
    Private Shared Sub MVMT()

        ' A negative VKAPA is treated as zero, so it can neither trigger the calculation nor
        ' reduce CompensationPayment.
        If VKAPA < 0 Then VKAPA = 0
        If CompensationPayment + VKAPA > 0 Then
            ' LSTSO is still zero when MSONST found no other payments, so the base tax is computed
            ' here; otherwise the tax including other payments serves as the base.
            If LSTSO = 0 Then
                MOSONST()
                WageTaxPart1 = LSTOSO
            Else
                WageTaxPart1 = LSTSO
            End If
            ' STERBE plus VKAPA feed the special pension relief that MRE4 computes through
            ' MRE4SONST.
            PensionBaseSpecial = STERBE + VKAPA
            ' Cent amounts are floored and turned into euros, with the payments included in the
            ' gross for the full-taxation variant.
            AnnualTaxableGross = Math.Floor(AnnualGrossWage + SONSTB + CompensationPayment + VKAPA) / 100
            AnnualTaxablePension = Math.Floor(AnnualPension + PensionExempt + VKAPA) / 100
            ' VmtIndicator 2 makes MRE4ABZ subtract ENTSCH and lets MLSTJAHR tax the income
            ' normally.
            VmtIndicator = 2
            MRE4SONST()
            MLSTJAHR()
            WageTaxPart3 = Tax * 100
            ' MRE4ABZ is rerun to restore TaxableGrossWagePension, which the insurance routines
            ' inside MLSTJAHR cap in place, before the fifth-rule pass.
            MRE4ABZ()
            TaxableGrossWagePension = TaxableGrossWagePension - GrossWageEntry / 100 - SONSTENT / 100
            ' VmtIndicator 1 selects the one-fifth computation in MLSTJAHR.
            VmtIndicator = 1
            MLSTJAHR()
            WageTaxPart2 = Tax * 100
            TaxVariable = WageTaxPart2 - WageTaxPart1
            WageTaxPart3 -= WageTaxPart1
            ' The lower of the two increments wins; e.g. increments of 900 and 750 cents keep 750.
            If WageTaxPart3 < TaxVariable Then TaxVariable = WageTaxPart3
            If TaxVariable < 0 Then
                TaxVariable = 0
            Else
                ' The increment is scaled by ScalingFactor and rounded down to whole euros, kept
                ' in cents: 12345 becomes 12300.
                TaxVariable *= ScalingFactor
                TaxVariable = Math.Floor(TaxVariable / 100) * 100
            End If
            ' 5.5 percent, floored: 12300 gives floor(676.5) = 676.
            SolidarityTaxVariable = Math.Floor(TaxVariable * 5.5 / 100)
            If ChurchTaxFlag > 0 Then
                ChurchTaxBaseLevy = TaxVariable
            Else
                ChurchTaxBaseLevy = 0
            End If
        Else
            ' Without multi-year payments all three results are zero.
            TaxVariable = 0
            SolidarityTaxVariable = 0
            ChurchTaxBaseLevy = 0
        End If

    End Sub

    '****Unterprogramm MOSONST ***

    Private Shared Sub MOSONST()

        ' Yearly tax on the regular wage alone, the base that the other-payment and multi-year
        ' surcharges are measured against. Cents become euros, reliefs and allowances are
        ' recomputed with the MZTABFBN values, and the result is stored in LSTOSO in cents.
        AnnualTaxableGross = AnnualGrossWage / 100
        AnnualTaxablePension = AnnualPension / 100
        AnnualWageTaxAllowance = JFREIB / 100
        AnnualWageTaxAddition = AnnualAddition / 100
        MRE4()
        MRE4ABZ()
        ' GrossWageEntry is removed only from the base for the insurance lump sums, not from
        ' TaxableGrossWage.
        TaxableGrossWagePension -= GrossWageEntry / 100
        MZTABFBN()
        MLSTJAHR()
        LSTOSO = Tax * 100

    End Sub

    ''' <summary>
    ''' Relief setup for yearly income that includes other payments. MRE4 computes both the normal
    ''' and the special pension reliefs, and the special ones replace PensionRelief before MRE4ABZ
    ''' reads it and PensionReliefSupplement before MZTABFBN reads it. Swapping them later would
    ''' leave the normal values in the result.
    ''' </summary>
    Private Shared Sub MRE4SONST()
        '****Unterprogramm MRE4SONST ***

        MRE4()
        PensionRelief = PensionReliefSpecial
        MRE4ABZ()
        ' SONSTENT, like GrossWageEntry, lowers only the base for the insurance lump sums.
        TaxableGrossWagePension = TaxableGrossWagePension - GrossWageEntry / 100 - SONSTENT / 100
        PensionReliefSupplement = PensionReliefSupplementSpecial
        MZTABFBN()

    End Sub

    '*Unterprogramm **********************
    Public Shared Sub CalculateWithholdingTax()
        ' MPARA sets the rates and ceilings read by the insurance routines, and MRE4JL fills the
        ' annual euro values that every later step uses, so both must run first.
        MPARA()
        MRE4JL()
        ' A zero special pension base and VmtIndicator 0 give the plain calculation without
        ' special pension amounts or multi-year payments.
        PensionBaseSpecial = 0
        VmtIndicator = 0
        MRE4()
        MRE4ABZ()
        ' TaxableGrossWagePension is saved because the first pass caps it in place; it is restored
        ' before the second pass.
        TaxableGrossPensionMonth = TaxableGrossWagePension
        LoopCount = 1
        ' The first pass uses the LoopCount 1 allowances and tariff; its annual results go into
        ' JWLSTA, AnnualSolidarityA and AnnualChurchTaxA.
        MBERECH()
        LoopCount = 2
        ' The second pass uses the LoopCount 2 values and a different first class-5 limit. Its
        ' annual results go into the N fields, and its period amounts stand unless MLST1215
        ' replaces them.
        TaxClass5Limit1 = 9873
        TaxableGrossWagePension = TaxableGrossPensionMonth
        MBERECH()
        ' MLST1215 needs the annual values of both passes. MSONST then switches to yearly figures,
        ' and MVMT relies on the LSTSO that MSONST leaves.
        MLST1215()
        MSONST()
        MVMT()
    End Sub

    Private Shared Sub MPARA()

        ' Statuses 0 and 1 get different pension ceilings. For status 2 or above no pension values
        ' are set here, and UPEVP skips the pension share.
        If PensionInsuranceStatus < 2 Then
            If PensionInsuranceStatus = 0 Then
                AssessmentCeilingPensionPap = 72600
            Else
                AssessmentCeilingPensionPap = 62400
            End If
            RVSATZAN = 0.0935
            TaxBenefitPreInsurance = 0.6
        End If
        AssessmentCeilingHealthCare = 49500
        ' HealthSurcharge is a percentage: 0.9 gives 0.009 + 0.07 = 0.079.
        HealthRateEmployee = HealthSurcharge / 100 + 0.07
        HealthRateEmployer = 0.07


        '            PVS muss er eingeben wenn er kinderlos, während der Kindererziehung kriegt er
        '            ja schon einen Zuschlag, wegen einer aktuellen Entscheidung vom Verfassungsgericht

        If CareInsuranceState = 1 Then ' Kinderlos
            ' In the childless case the employee rate is one percentage point above the employer
            ' rate; otherwise the two are equal. MVSP uses the employee rates for statutory
            ' insurance and the employer rates for the subsidised private case.
            CareRateEmployee = 0.01675
            CareRateEmployer = 0.00675
        Else
            CareRateEmployee = 0.01175
            CareRateEmployer = 0.01175
        End If
        '            PVZ muss er selber eingeben ob er Kinder unter 25 hat
        If CareInsuranceSurcharge = 1 Then
            ' The surcharge adds 0.25 points to the employee rate only.
            CareRateEmployee += 0.0025
        End If
        '*********************************************
        '    W1STKL5,W2STKL5,W3STKL5
        '    Werte der StKl. 5 des vorvorigen Jahres
        TaxClass5Limit1 = 9763
        ' These limits are in euros of already-split income and are compared with Amount in MST56;
        ' the first limit is overwritten before the second pass.
        TaxClass5Limit2 = 26441
        TaxClass5Limit3 = 200584

    End Sub

    ''' <summary>
    ''' One pass computes the annual wage tax, the health-insurance share, and the solidarity and
    ''' church bases. LoopCount selects the allowance table here and the tariff inside UPMLST and
    ''' UP56, and also decides which annual fields are written.
    ''' </summary>
    Private Shared Sub MBERECH()
        If LoopCount = 1 Then
            MZTABFBA()
        Else
            MZTABFBN()
        End If
        '*************************
        '*******Prog 710 *********
        MLSTJAHR()
        WageTaxAnnual = Tax * ScalingFactor
        UPLSTLZZ()
        '*************************
        '******Prog 720**********
        UPVKVLZZ()
        '*************************
        '******Prog 750**********
        If ChildAllowanceCount > 0 Then
            ' Child allowances lower only the base for the solidarity surcharge and church tax;
            ' WageTaxAnnual was already stored above without them.
            TariffAllowance += ChildAllowanceTotal
            ' MRE4ABZ restores TaxableGrossWagePension, capped by the previous MLSTJAHR, before
            ' the tax is recomputed with the child allowances.
            MRE4ABZ()
            MLSTJAHR()
            AnnualAssessmentBase = Tax * ScalingFactor
        Else
            AnnualAssessmentBase = WageTaxAnnual
        End If
        '*************************
        '******Prog 760**********
        MSOLZ()

    End Sub

    ''' <summary>
    ''' Turns the period inputs (in cents) into annual euro amounts. Yearly divides by 100, monthly
    ''' multiplies by 12, weekly by 360/7 with truncation to whole cents, and daily by 360. Example:
    ''' a weekly 70000 cents gives 3600000 cents, which is 36000 euros. A PayPeriod outside 1 to 4
    ''' leaves the annual fields unchanged.
    ''' </summary>
    Private Shared Sub MRE4JL()

        '****UnterprogrammMRE4JL**********

        '****Lohnzahlungszeitraum Jahr ***
        If PayPeriod = 1 Then
            AnnualTaxableGross = GrossWage / 100
            AnnualTaxablePension = Pension / 100
            AnnualWageTaxAllowance = PeriodAllowance / 100
            AnnualWageTaxAddition = PeriodAddition / 100
        End If
        '****Lohnzahlungszeitraum Monat ***
        If PayPeriod = 2 Then
            AnnualTaxableGross = (GrossWage * 12) / 100
            AnnualTaxablePension = (Pension * 12) / 100
            AnnualWageTaxAllowance = (PeriodAllowance * 12) / 100
            AnnualWageTaxAddition = (PeriodAddition * 12) / 100
        End If
        '****Lohnzahlungszeitraum Woche ***
        If PayPeriod = 3 Then
            AnnualTaxableGross = (GrossWage * 360) / 7
            AnnualTaxableGross = Int(AnnualTaxableGross)
            AnnualTaxableGross /= 100
            AnnualTaxablePension = (Pension * 360) / 7
            AnnualTaxablePension = Int(AnnualTaxablePension)
            AnnualTaxablePension /= 100
            AnnualWageTaxAllowance = (PeriodAllowance * 360) / 7
            AnnualWageTaxAllowance = Int(AnnualWageTaxAllowance)
            AnnualWageTaxAllowance /= 100
            AnnualWageTaxAddition = (PeriodAddition * 360) / 7
            AnnualWageTaxAddition = Int(AnnualWageTaxAddition)
            AnnualWageTaxAddition /= 100
        End If
        '****Lohnzahlungszeitraum Tag ***
        If PayPeriod = 4 Then
            AnnualTaxableGross = (GrossWage * 360) / 100
            AnnualTaxablePension = (Pension * 360) / 100
            AnnualWageTaxAllowance = (PeriodAllowance * 360) / 100
            AnnualWageTaxAddition = (PeriodAddition * 360) / 100
        End If
        ' ScalingFactor is forced to 1 only when FactorMethodFlag is 0. Otherwise it keeps its
        ' current value.
        If FactorMethodFlag = 0 Then ScalingFactor = 1

    End Sub

    ''' <summary>
    ''' Computes the pension relief and supplement for the year, in a normal and a special variant;
    ''' the special one adds PensionBaseSpecial and is used by MRE4SONST. Results are in euros,
    ''' while PensionBase and PensionBaseSpecial are in cents.
    ''' </summary>
    Private Shared Sub MRE4()

        '*********Unterprogramm MRE4 **************************

        ' ************* Versorgungsfreibetrag ****************
        If AnnualTaxablePension = 0 Then
            PensionReliefSupplement = 0
            PensionRelief = 0
            PensionReliefSupplementSpecial = 0
            PensionReliefSpecial = 0
        Else
            ' ************* Vomhundertsatz und Hoechstbetrag beim Versorgungsfreibetrag nach Jahren *************
            If PensionStartYear < 2006 Then
                LoopIndexJ = 1
            ElseIf PensionStartYear < 2040 Then
                LoopIndexJ = PensionStartYear - 2004
            Else
                LoopIndexJ = 36
            End If
            If PayPeriod = 1 Then
                ' For yearly pay, the maximum amounts are prorated by PensionMonthCount months
                ' out of 12. Other periods use full-year values.
                PensionBase = PensionMonth * PensionMonthCount + PensionSpecial
                ' Example: a PensionMonthCount of 6 gives half the table maximum, and the
                ' supplement is rounded up to whole euros.
                PensionReliefMax = TAB2(LoopIndexJ) / 12 * PensionMonthCount
                PensionReliefSupplement = (TAB3(LoopIndexJ) / 12) * PensionMonthCount
                PensionReliefSupplement = Math.Ceiling(PensionReliefSupplement)
            Else
                PensionBase = PensionMonth * 12 + PensionSpecial
                PensionReliefMax = TAB2(LoopIndexJ)
                PensionReliefSupplement = TAB3(LoopIndexJ)
            End If
            ' ************* Jahreswerte nach § 39b Abs. 2 Satz 5 Nr. 3 und Abs. 2 EStG und Nr. 4 und Abs. 2 EStG zu Nr. 3 *************
            PensionRelief = PensionBase * TAB1(LoopIndexJ)
            ' PensionBase in cents times the table rate is rounded up to whole cents, turned into
            ' euros and capped at the maximum, which may be prorated.
            PensionRelief = Math.Ceiling(PensionRelief)
            PensionRelief /= 100
            If PensionRelief > PensionReliefMax Then PensionRelief = PensionReliefMax
            '************* Sterbequartal ******************************
            PensionReliefSpecial = PensionRelief + PensionBaseSpecial * TAB1(LoopIndexJ) / 100
            ' The special relief adds the rate applied to PensionBaseSpecial, rounds up to whole
            ' cents and is capped at the unprorated table maximum.
            PensionReliefSpecial *= 100
            PensionReliefSpecial = Math.Ceiling(PensionReliefSpecial)
            PensionReliefSpecial /= 100
            If PensionReliefSpecial > TAB2(LoopIndexJ) Then PensionReliefSpecial = TAB2(LoopIndexJ)
            ' *******ENDE SOZTERBE **********************
            PensionReliefSupplementMaxSpecial = (PensionBase + PensionBaseSpecial) / 100 - PensionReliefSpecial
            PensionReliefSupplementSpecial = PensionReliefSupplement + PensionBaseSpecial / 100
            PensionReliefSupplementSpecial = Math.Ceiling(PensionReliefSupplementSpecial)
            If PensionReliefSupplementSpecial > PensionReliefSupplementMaxSpecial Then PensionReliefSupplementSpecial = PensionReliefSupplementMaxSpecial
            If PensionReliefSupplementSpecial > TAB3(LoopIndexJ) Then PensionReliefSupplementSpecial = TAB3(LoopIndexJ)

            ' The normal supplement is capped at the pension left after relief and rounded up to
            ' whole euros.
            PensionReliefSupplementMax = (PensionBase / 100) - PensionRelief
            If PensionReliefSupplement > PensionReliefSupplementMax Then
                PensionReliefSupplement = PensionReliefSupplementMax
                PensionReliefSupplement = Math.Ceiling(PensionReliefSupplement)
            End If
        End If

        ' Age relief is computed on every call, with or without a pension.
        MRE4ALTE()

    End Sub

    '****Unterprogramm MRE4ALTE ************
    Private Shared Sub MRE4ALTE()

        ' ALTER1 zero means no age relief. Otherwise the start year picks the table index as in
        ' MRE4, and the non-pension part of the annual gross is multiplied by the rate, rounded up
        ' to whole cents and capped at the table maximum.
        If ALTER1 = 0 Then
            ALTE = 0
        Else
            ' ************* Altersentlastungsbetrag ****************
            ' ************* Vomhundertsatz und Hoechstbetrag des Altersentlastungsbetrags nach Jahren *************
            If AgeReliefStartYear < 2006 Then
                LoopIndexK = 1
            ElseIf AgeReliefStartYear < 2040 Then
                LoopIndexK = AgeReliefStartYear - 2004
            Else
                LoopIndexK = 36
            End If
            ' Example: a gross of 30000 and a pension of 10000 euros give a base of 20000.
            AssessmentBase = AnnualTaxableGross - AnnualTaxablePension
            ALTE = AssessmentBase * TAB4(LoopIndexK)
            ALTE *= 100
            ALTE = Math.Ceiling(ALTE)
            ALTE /= 100
            HBALTE = TAB5(LoopIndexK)
            If ALTE > HBALTE Then ALTE = HBALTE
        End If

    End Sub

    '****Unterprogramm MRE4ABZ ************
    Private Shared Sub MRE4ABZ()

        ' Annual taxable wage after pension and age relief and the employee's own allowance and
        ' addition, floored at zero. TaxableGrossWagePension starts from the full gross and is the
        ' base that UPEVP and MVSP later cap.
        TaxableGrossWage = AnnualTaxableGross - PensionRelief - ALTE - AnnualWageTaxAllowance + AnnualWageTaxAddition
        If TaxableGrossWage < 0 Then TaxableGrossWage = 0
        TaxableGrossWagePension = AnnualTaxableGross
        If VmtIndicator = 2 Then
            TaxableGrossWagePension = TaxableGrossWagePension - ENTSCH / 100
        End If
        ' Pension left after relief, floored at zero; the allowance routines use it for the
        ' pension lump sum.
        TaxablePension = AnnualTaxablePension - PensionRelief
        If TaxablePension < 0 Then TaxablePension = 0

    End Sub

    '****Unterprogramm MZTABFBA ************
    Private Shared Sub MZTABFBA()

        ' Allowances for the first pass: a pension lump sum up to 102, an employee lump sum up to
        ' 1000 on the non-pension part, the special-expense lump sum, and single-parent and child
        ' allowances by tax class. Their sum goes to TariffAllowance, and child allowances are
        ' kept apart for MBERECH.
        EmployeeLumpSum = 0
        ' The supplement cannot exceed the remaining pension.
        If TaxablePension >= 0 AndAlso TaxablePension < PensionReliefSupplement Then
            PensionReliefSupplement = TaxablePension
        End If
        If TaxClass < 6 Then
            If TaxablePension > 0 Then
                ' Example: a remaining pension of 80 after the supplement gives a lump sum of 80;
                ' 500 gives 102.
                If TaxablePension - PensionReliefSupplement < 102 Then
                    EmployeeLumpSum = Math.Ceiling(TaxablePension - PensionReliefSupplement)
                Else
                    EmployeeLumpSum = 102
                End If
            End If
        Else
            PensionReliefSupplement = 0
            PensionReliefSupplementSpecial = 0
        End If
        If TaxClass < 6 Then
            If TaxableGrossWage > TaxablePension Then
                ' Example: 800 euros of non-pension wage adds 800; 5000 adds 1000.
                If TaxableGrossWage - TaxablePension < 1000 Then
                    EmployeeLumpSum = EmployeeLumpSum + TaxableGrossWage - TaxablePension
                    EmployeeLumpSum = Math.Ceiling(EmployeeLumpSum)
                Else
                    EmployeeLumpSum = EmployeeLumpSum + 1000
                End If
            End If
        End If

        TariffCode = 1
        ' Classes 1 to 3 get the full child amount per child, class 4 half, and classes 5 and 6
        ' none; only class 3 sets TariffCode 2.
        If TaxClass = 1 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7008
        ElseIf TaxClass = 2 Then
            SingleParentAllowance = 1308
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7008
        ElseIf TaxClass = 3 Then
            TariffCode = 2
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7008
        ElseIf TaxClass = 4 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 3504
        ElseIf TaxClass = 5 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = 0
        Else
            ChildAllowanceTotal = 0
        End If
        TariffAllowance = SingleParentAllowance + EmployeeLumpSum + SpecialExpensesLumpSum + PensionReliefSupplement

    End Sub

    '****Unterprogramm MZTABFBN ************

    Private Shared Sub MZTABFBN()

        ' Works like MZTABFBA but with the second pass's per-child amount and single-parent
        ' allowance; used by the second pass and by MOSONST and MRE4SONST.
        EmployeeLumpSum = 0
        If TaxablePension >= 0 AndAlso TaxablePension < PensionReliefSupplement Then
            PensionReliefSupplement = TaxablePension
        End If
        If TaxClass < 6 Then
            If TaxablePension > 0 Then
                If TaxablePension - PensionReliefSupplement < 102 Then
                    EmployeeLumpSum = Math.Ceiling(TaxablePension - PensionReliefSupplement)
                Else
                    EmployeeLumpSum = 102
                End If
            End If
        Else
            PensionReliefSupplement = 0
            PensionReliefSupplementSpecial = 0
        End If
        If TaxClass < 6 Then
            If TaxableGrossWage > TaxablePension Then
                If TaxableGrossWage - TaxablePension < 1000 Then
                    EmployeeLumpSum = EmployeeLumpSum + TaxableGrossWage - TaxablePension
                    EmployeeLumpSum = Math.Ceiling(EmployeeLumpSum)
                Else
                    EmployeeLumpSum = EmployeeLumpSum + 1000
                End If
            End If
        End If

        TariffCode = 1
        If TaxClass = 1 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7152
        ElseIf TaxClass = 2 Then
            SingleParentAllowance = 1908
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7152
        ElseIf TaxClass = 3 Then
            TariffCode = 2
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7152
        ElseIf TaxClass = 4 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 3576
        ElseIf TaxClass = 5 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = 0
        Else
            ChildAllowanceTotal = 0
        End If
        TariffAllowance = SingleParentAllowance + EmployeeLumpSum + SpecialExpensesLumpSum + PensionReliefSupplement

    End Sub

    '****Unterprogramm MLSTJAHR ************
    Private Shared Sub MLSTJAHR()

        ' Annual tax on TaxableIncome. UPEVP first sets InsuranceLumpSum, then income is the wage
        ' minus allowances and the insurance lump sum. For VmtIndicator 1 the multi-year payments
        ' are taxed with the one-fifth rule.
        UPEVP()
        If VmtIndicator <> 1 Then
            TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum
            UPMLST()
        Else 'nur bei Vergütung mehrjähriger Tätigkeit
            ' The payments are in cents, so dividing by 100 gives euros.
            TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum - CompensationPayment / 100 - VKAPA / 100
            ' If the rest of the income is negative, one fifth of the total is taxed and the tax
            ' is multiplied by five.
            If TaxableIncome < 0 Then         'ZVE mit Fünftel
                TaxableIncome = (TaxableIncome + (CompensationPayment / 100) + (VKAPA / 100)) / 5
                TaxableIncome *= 100
                TaxableIncome = Math.Floor(TaxableIncome) / 100
                UPMLST()
                Tax *= 5
            Else     'ZVE mit Fuenftel
                ' Otherwise the base is taxed, then the base plus a fifth of the payments (cents /
                ' 500), and Tax = 5 * (difference) + base tax. Example: a base of 30000 and
                ' payments of 10000 euros give tax(32000) - tax(30000), times five, plus
                ' tax(30000).
                UPMLST()
                STOVMT = Tax
                TaxableIncome += ((CompensationPayment + VKAPA) / 500)
                TaxableIncome *= 100
                TaxableIncome = Math.Floor(TaxableIncome) / 100
                UPMLST()
                Tax = ((Tax - STOVMT) * 5) + STOVMT
            End If
        End If

    End Sub

    '****Unterprogramm UPVKVLZZ ************
    Private Shared Sub UPVKVLZZ()
        '*************************
        '******UPVKV*************
        UPVKV()
        '*************************
        AnnualTaxable = HealthInsuranceAmount
        ' UPANTEIL turns the annual cent amount into the pay-period share.
        UPANTEIL()
        HealthInsurancePeriod = ANTEIL1
    End Sub

    '****Unterprogramm UPVKV************

    Private Shared Sub UPVKV()

        ' For private insurance this takes the larger of the capped 12 percent lump sum and the
        ' private premium lump sum, in cents; statutory insurance gives zero.
        If PrivateHealthFlag > 0 Then
            If InsuranceLumpSum2 > InsuranceLumpSum3 Then
                HealthInsuranceAmount = InsuranceLumpSum2 * 100
            Else
                HealthInsuranceAmount = InsuranceLumpSum3 * 100
            End If
        Else
            HealthInsuranceAmount = 0
        End If
        ' Ende VKV Prog. 730
    End Sub

    '****Unterprogramm UPLSTLZZ ************
    Private Shared Sub UPLSTLZZ()

        ' WageTaxAnnual in euros becomes cents and is stored per pass for MLST1215, then reduced
        ' to the period share.
        AnnualTaxable = WageTaxAnnual * 100
        If LoopCount = 1 Then
            JWLSTA = AnnualTaxable
        Else
            AnnualWageTaxN = AnnualTaxable
        End If
        UPANTEIL()
        WageTaxPeriod = ANTEIL1

    End Sub

    '****Unterprogramm UPMLST ************
    Private Shared Sub UPMLST()
        '****Berechnung von ZX ***
        ZVEFAKTOR = TaxableIncome
        ' ZVEFAKTOR keeps the unsplit income. Income below 1 euro counts as zero; otherwise it is
        ' divided by TariffCode and floored to whole euros, e.g. 40001 with TariffCode 2 gives
        ' 20000.
        If TaxableIncome < 1 Then
            TaxableIncome = 0
            Amount = 0
        Else
            Amount = TaxableIncome / TariffCode
            Amount = Math.Floor(Amount)
        End If
        ' Classes 1 to 4 use the pass's tariff directly; classes 5 and 6 go through MST56.
        If TaxClass < 5 Then
            If LoopCount = 1 Then
                UPTAB14()
            Else
                UPTAB15()
            End If
        Else
            MST56()
        End If

    End Sub

    '****Unterprogramm UPEVP ************

    Private Shared Sub UPEVP()

        '*************************

        If PensionInsuranceStatus > 1 Then
            InsuranceLumpSum1 = 0
        Else
            ' The wage is capped at the pension ceiling in place, 60 percent of it is taken and
            ' truncated to cents, then multiplied by RVSATZAN and truncated again: 40000 gives
            ' 24000, then 2244.
            If TaxableGrossWagePension > AssessmentCeilingPensionPap Then TaxableGrossWagePension = AssessmentCeilingPensionPap
            InsuranceLumpSum1 = TaxBenefitPreInsurance * TaxableGrossWagePension
            InsuranceLumpSum1 *= 100
            InsuranceLumpSum1 = Int(InsuranceLumpSum1) : InsuranceLumpSum1 /= 100
            InsuranceLumpSum1 *= RVSATZAN
            InsuranceLumpSum1 *= 100
            InsuranceLumpSum1 = Int(InsuranceLumpSum1) : InsuranceLumpSum1 /= 100
        End If
        ' The 12 percent lump sum is truncated to cents and capped at 1900, or at 3000 in class 3.
        InsuranceLumpSum2 = 0.12 * TaxableGrossWagePension
        InsuranceLumpSum2 *= 100
        InsuranceLumpSum2 = Int(InsuranceLumpSum2)
        InsuranceLumpSum2 /= 100
        If TaxClass = 3 Then MaxInsuranceDeduction = 3000 Else MaxInsuranceDeduction = 1900
        If InsuranceLumpSum2 > MaxInsuranceDeduction Then InsuranceLumpSum2 = MaxInsuranceDeduction
        ' InsuranceLumpSumN is the rounded-up sum. MVSP then sets InsuranceLumpSum from the actual
        ' health and care rates, and the larger of the two is kept.
        InsuranceLumpSumN = (InsuranceLumpSum1 + InsuranceLumpSum2)
        InsuranceLumpSumN = Math.Ceiling(InsuranceLumpSumN)
        MVSP()
        If InsuranceLumpSumN > InsuranceLumpSum Then InsuranceLumpSum = InsuranceLumpSumN

    End Sub

    '****Unterprogramm MVSP ************
    Private Shared Sub MVSP()

        ' Caps the wage at the health ceiling in place, so later readers see the lower of both
        ' ceilings until MRE4ABZ resets it.
        If TaxableGrossWagePension > AssessmentCeilingHealthCare Then TaxableGrossWagePension = AssessmentCeilingHealthCare
        If PrivateHealthFlag > 0 Then              'PKV>0  Prog.830 
            If TaxClass = 6 Then
                InsuranceLumpSum3 = 0
            Else
                ' The monthly premium in cents times 12 gives euros per year, truncated to cents.
                ' For PrivateHealthFlag 2 the employer's health and care rates on the capped wage
                ' are subtracted.
                InsuranceLumpSum3 = (PrivateHealthPremium * 12) / 100
                InsuranceLumpSum3 = Math.Floor(InsuranceLumpSum3 * 100) / 100
                If PrivateHealthFlag = 2 Then
                    InsuranceLumpSum3 -= TaxableGrossWagePension * (HealthRateEmployer + CareRateEmployer)
                    InsuranceLumpSum3 = Math.Floor(InsuranceLumpSum3 * 100) / 100
                End If
            End If
        Else
            ' Statutory: the capped wage times the employee health and care rates, e.g. 40000 at
            ' 0.079 + 0.01175 gives 3630.
            InsuranceLumpSum3 = TaxableGrossWagePension * (HealthRateEmployee + CareRateEmployee)
            InsuranceLumpSum3 = Math.Floor(InsuranceLumpSum3 * 100) / 100
        End If
        ' Rounded-up sum with the pension share from UPEVP.
        InsuranceLumpSum = Math.Ceiling(InsuranceLumpSum3 + InsuranceLumpSum1)

    End Sub

    '****Unterprogramm MST56 ******** ************
    Private Shared Sub MST56()

        ' Tax for classes 5 and 6 is built from three limits. Above TaxClass5Limit2 it is the UP56
        ' value at that limit plus 42 percent up to TaxClass5Limit3 and 45 percent beyond.
        ' Example: Amount 30000 with a limit of 26441 adds (30000 - 26441) * 0.42 = 1494.78 before
        ' truncation.
        TaxRoundedX = Amount
        If TaxRoundedX > TaxClass5Limit2 Then
            TaxRounded = TaxClass5Limit2
            UP56()
            If TaxRoundedX > TaxClass5Limit3 Then
                Tax += (TaxClass5Limit3 - TaxClass5Limit2) * 0.42
                Tax += (TaxRoundedX - TaxClass5Limit3) * 0.45
                Tax = Int(Tax)
            Else
                Tax += (TaxRoundedX - TaxClass5Limit2) * 0.42
                Tax = Int(Tax)
            End If
        Else
            TaxRounded = TaxRoundedX
            UP56()
            ' Between the first and second limit, the UP56 value for the full amount is compared
            ' with the value at TaxClass5Limit1 plus 42 percent of the excess, and the lower one
            ' is kept.
            If TaxRoundedX > TaxClass5Limit1 Then
                VERGL = Tax
                TaxRounded = TaxClass5Limit1
                UP56()
                HOCH = Tax + ((TaxRoundedX - TaxClass5Limit1) * 0.42)
                HOCH = Int(HOCH)
                If HOCH < VERGL Then
                    Tax = HOCH
                Else
                    Tax = VERGL
                End If
            End If
        End If

    End Sub

    '****Unterprogramm UP56 ******** ************
    Private Shared Sub UP56()
        ' Twice the difference between the tariff at 1.25 and at 0.75 times the amount, each
        ' amount truncated to cents, but at least 14 percent. Example in the second pass: 10000
        ' gives tariffs 725 and 0, so DIFF 1450 against MIST 1400, and Tax is 1450.
        Amount = TaxRounded * 1.25
        Amount *= 100
        Amount = Int(Amount)
        Amount /= 100
        If LoopCount = 1 Then
            UPTAB14()
        Else
            UPTAB15()
        End If
        Tax1 = Tax

        Amount = TaxRounded * 0.75
        Amount *= 100
        Amount = Int(Amount)
        Amount /= 100
        If LoopCount = 1 Then
            UPTAB14()
        Else
            UPTAB15()
        End If

        Tax2 = Tax
        DIFF = ((Tax1 - Tax2) * 2)
        MIST = TaxRounded * 0.14
        MIST = Int(MIST)
        If MIST > DIFF Then
            Tax = MIST
        Else
            Tax = DIFF
        End If

    End Sub

    '****Unterprogramm MSOLZ ************

    Private Shared Sub MSOLZ()
        ' ************* Solidaritaetszuschlag ****************
        ' ************* Freibetragsgrenze und Milderungszone *************
        SolidarityFreeAmount = 972 * TariffCode
        ' Solidarity surcharge on the annual base after child allowances, with a free amount of
        ' 972 per TariffCode share. Above it the surcharge is 5.5 percent truncated to cents, but
        ' no more than 20 percent of the excess. Example: a base of 1000 with TariffCode 1 gives
        ' 55 against 5.6, so 5.6.
        If AnnualAssessmentBase > SolidarityFreeAmount Then
            SolidarityAnnual = AnnualAssessmentBase * 5.5
            SolidarityAnnual = Int(SolidarityAnnual)
            SolidarityAnnual /= 100
            SOLZMIN = (AnnualAssessmentBase - SolidarityFreeAmount) * 20 / 100
            If SOLZMIN < SolidarityAnnual Then SolidarityAnnual = SOLZMIN

            ' Stored in cents per pass for MLST1215, then reduced to the period share.
            AnnualTaxable = SolidarityAnnual * 100
            ' Solidaritaetszuschlag
            '     Sprungmarke von Prog.649
            If LoopCount = 1 Then
                AnnualSolidarityA = AnnualTaxable
            Else
                AnnualSolidarityN = AnnualTaxable
            End If

            UPANTEIL()
            SolidarityTaxPeriod = ANTEIL1

        Else
            ' At or below the free amount the period surcharge is zero.
            SolidarityTaxPeriod = 0
        End If
        ' ************* Kirchensteuer ****************

        If ChurchTaxFlag > 0 Then
            ' The church-tax base is the annual tax after child allowances, in cents, stored per
            ' pass.
            AnnualTaxable = AnnualAssessmentBase * 100
            ' Sprungmarke von Prog. 650 / 678 / 944
            If LoopCount = 1 Then
                AnnualChurchTaxA = AnnualTaxable
            Else
                AnnualChurchTaxN = AnnualTaxable
            End If
            UPANTEIL()
            ChurchTaxBase = ANTEIL1
        Else
            ChurchTaxBase = 0
        End If

    End Sub

    '****Unterprogramm MLST1215 ************
    Private Shared Sub MLST1215()

        ' For non-yearly periods the period results combine both passes as N - 11 * (A - N),
        ' floored at zero, then reduced to the period share. Example: N 1200 and A 1300 give 1200
        ' - 1100 = 100. For yearly pay the second pass's results stand.
        If PayPeriod > 1 Then
            '******* Lohnsteuer f. Monat / Woche / Tag *****
            AnnualTaxable = AnnualWageTaxN - 11 * (JWLSTA - AnnualWageTaxN)
            If AnnualTaxable < 0 Then
                ANTEIL1 = 0
            Else
                UPANTEIL()
            End If
            WageTaxPeriod = ANTEIL1

            ' ************* Solidaritaetszuschlag *************
            AnnualTaxable = AnnualSolidarityN - 11 * (AnnualSolidarityA - AnnualSolidarityN)
            If AnnualTaxable < 0 Then
                ANTEIL1 = 0
            Else
                UPANTEIL()
            End If
            SolidarityTaxPeriod = ANTEIL1

            ' ************* Kirchensteuer ******************
            AnnualTaxable = AnnualChurchTaxN - 11 * (AnnualChurchTaxA - AnnualChurchTaxN)
            If AnnualTaxable < 0 Then
                ANTEIL1 = 0
            Else
                UPANTEIL()
            End If
            ChurchTaxBase = ANTEIL1
        End If
    End Sub

    '****Unterprogramm UPANTEIL ************
    Private Shared Sub UPANTEIL()

        ' Annual cents become period cents: yearly unchanged, monthly /12, weekly * 7/360, daily
        ' /360, each truncated except yearly; e.g. 123456 monthly gives 10288.
        If PayPeriod = 1 Then ANTEIL1 = AnnualTaxable
        If PayPeriod = 2 Then
            ANTEIL1 = AnnualTaxable / 12
            ANTEIL1 = Int(ANTEIL1)
        End If
        If PayPeriod = 3 Then
            ANTEIL1 = (AnnualTaxable * 7) / 360
            ANTEIL1 = Int(ANTEIL1)
        End If
        If PayPeriod = 4 Then
            ANTEIL1 = AnnualTaxable / 360
            ANTEIL1 = Int(ANTEIL1)
        End If

    End Sub

    '****Unterprogramm MSONST ************
    Private Shared Sub MSONST()

        ' ************* Sonstige Bezüge (sbB)  ************
        PayPeriod = 1
        ' PayPeriod stays 1 for the rest of the run. PensionMonthCount 0 is read as 12 months for
        ' the proration in MRE4.
        If PensionMonthCount = 0 Then PensionMonthCount = 12

        ' ************* Lohnsteuer für sonstige Bezüge nach § 39b Absatz 3 EStG *************

        If SONSTB = 0 Then

            ' With no other payments all related results are zero, which also makes MVMT compute
            ' its own base with MOSONST.
            HealthInsuranceOther = 0
            LSTSO = 0
            TaxSupplement = 0
            SolidarityTaxSpecial = 0
            ChurchTaxBaseSpecial = 0
        Else
            ' The tax without the other payments (LSTOSO) comes first, and a health-insurance
            ' snapshot is taken before the figures include them.
            MOSONST()
            UPVKV()
            HealthInsuranceOther = HealthInsuranceAmount
            ' Yearly gross and pension in cents, including SONSTB and PensionExempt, are floored
            ' and turned into euros.
            AnnualTaxableGross = Math.Floor(AnnualGrossWage + SONSTB) / 100
            AnnualTaxablePension = Math.Floor(AnnualPension + PensionExempt) / 100
            ' STERBE enters the special pension relief in MRE4SONST.
            PensionBaseSpecial = STERBE
            MRE4SONST()
            MLSTJAHR()
            UPVKV()
            ' The change in the health-insurance amount caused by the other payments.
            HealthInsuranceOther = HealthInsuranceAmount - HealthInsuranceOther


            LSTSO = Tax * 100
            ' The increase over the base tax is scaled and rounded down to whole euros, kept in
            ' cents: 12345 becomes 12300. A negative difference becomes zero.
            TaxSupplement = Math.Floor(((LSTSO - LSTOSO) * ScalingFactor) / 100) * 100

            If TaxSupplement < 0 Then TaxSupplement = 0
            ' 5.5 percent, truncated to whole cents.
            SolidarityTaxSpecial = Int(TaxSupplement * 5.5 / 100)
            If ChurchTaxFlag > 0 Then
                ChurchTaxBaseSpecial = TaxSupplement
            Else
                ChurchTaxBaseSpecial = 0
            End If
        End If

    End Sub

End Class 'cl2015Dezember
