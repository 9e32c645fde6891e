''' <summary>
''' Computes wage tax, solidarity tax and church tax bases for a pay period, passing every
''' intermediate result through shared values rather than parameters. ComputeWageTax2005 is the
''' entry point. MRE4LZZ derives the pension and age reliefs, and MRE4 scales the period wage to an
''' annual figure. MZTABFB sets the allowances and TariffCode, and MLSTJAHR subtracts them and an
''' insurance lump sum before UPTAB05 or MST56 apply the tariff. UPANTEIL converts annual amounts
''' back to the pay period, and MSONST and MVMT rerun the chain on annual figures with PayPeriod set
''' to 1, so call order matters because each step reads what the previous one wrote.
''' </summary>
Public Class WageTaxCalculator2005

    ''' <summary>
    ''' Applies the tariff to Amount and leaves a whole-number Tax, multiplied by TariffCode.
    ''' Example: Amount 10000 gives AuxiliaryValue 0.2336, then ComputedValue 1706.44 and Tax
    ''' Int(1706.44*0.2336) = 398.
    ''' </summary>
    Public Shared Sub UPTAB05()

        Spitzensteuersatz = 42

        If Amount < 7665 Then
            Tax = 0
            EStGrenz = 0
        End If
        If Amount >= 7665 And Amount < 12740 Then
            ' Subtracting 7664 makes AuxiliaryValue start just above zero at the band start; the
            ' next line truncates it to six decimals.
            AuxiliaryValue = (Amount - 7664) / 10000
            AuxiliaryValue = Int(AuxiliaryValue * 1000000) / 1000000
            ComputedValue = AuxiliaryValue * 883.74
            ComputedValue = ComputedValue + 1500
            Tax = ComputedValue * AuxiliaryValue
            Tax = Int(Tax)
            ' EStGrenz is the slope of the band formula in percent: the derivative of
            ' (883.74y+1500)y is 1767.48y+1500 per 10000 of Amount, so dividing by 100 gives
            ' percent.
            EStGrenz = (1767.48 * AuxiliaryValue + 1500) / 100
        End If
        If Amount >= 12740 And Amount < 52152 Then
            AuxiliaryValue = (Amount - 12739) / 10000
            AuxiliaryValue = Int(AuxiliaryValue * 1000000) / 1000000
            ComputedValue = AuxiliaryValue * 228.74
            ComputedValue = ComputedValue + 2397
            ComputedValue = ComputedValue * AuxiliaryValue
            Tax = ComputedValue + 989
            Tax = Int(Tax)
            EStGrenz = (457.48 * AuxiliaryValue + 2397) / 100
        End If
        If Amount >= 52152 Then
            ' Linear top band, consistent with EStGrenz 42; at Amount 52152 it gives
            ' Int(21903.84-7914) = 13989.
            Tax = Amount * 0.42 - 7914
            Tax = Int(Tax)
            EStGrenz = 42
        End If
        ' Restores the full tax for TariffCode 2 (tax class 3), because MLSTJAHR divided the
        ' income by TariffCode before the tariff.
        Tax = Tax * TariffCode

    End Sub

    ''' <summary>
    ''' Taxes CompensationPayment by comparing three annual runs: without it (WageTaxPart1), with
    ''' all of it (WageTaxPart3) and with one fifth (WageTaxPart2), all in hundredths.
    ''' </summary>
    Private Shared Sub MVMT()
        If CompensationPayment > 0 Then
            PayPeriod = 1
            Pension = AnnualPension + PensionExempt
            GrossWage = AnnualGrossWage + SONSTB
            MRE4LZZ()
            MRE4LZZ2()
            MRE4()
            MZTABFB()
            MLSTJAHR()
            WageTaxPart1 = Tax * 100
            GrossWage = AnnualGrossWage + SONSTB + CompensationPayment
            MRE4LZZ()
            MRE4LZZ2()
            MRE4()
            ' StatusIndicator 1 makes UMVSP read TaxableGrossWagePension1, so later runs keep the
            ' insurance reduction based on the wage including the full payment; MZTABFB resets it
            ' to 0.
            StatusIndicator = 1
            TaxableGrossWagePension1 = TaxableGrossWagePension
            MLSTJAHR()
            WageTaxPart3 = Tax * 100
            GrossWage = AnnualGrossWage + SONSTB
            ' Reliefs are derived from the wage without the payment before the fifth is added for
            ' MRE4LZZ2.
            MRE4LZZ()
            GrossWage = AnnualGrossWage + SONSTB + CompensationPayment / 5
            MRE4LZZ2()
            MRE4()
            MLSTJAHR()
            WageTaxPart2 = Tax * 100
            ' Example: parts 100000, 110000 and 140000 give 50000 for five fifths versus 40000 for
            ' the full amount, so TaxVariable becomes 40000.
            TaxVariable = (WageTaxPart2 - WageTaxPart1) * 5
            WageTaxPart3 = WageTaxPart3 - WageTaxPart1
            If WageTaxPart3 < TaxVariable Then TaxVariable = WageTaxPart3
            ' Multiplying by 5.5, truncating and dividing by 100 takes 5.5 percent in hundredths,
            ' e.g. 40000 gives 2200.
            SolidarityTaxVariable = TaxVariable * 5.5
            SolidarityTaxVariable = Int(SolidarityTaxVariable) / 100
            If ChurchTaxFlag > 0 Then
                ChurchTaxBaseLevy = TaxVariable
            Else
                ChurchTaxBaseLevy = 0
            End If
        Else
            TaxVariable = 0
            SolidarityTaxVariable = 0
            ChurchTaxBaseLevy = 0
        End If
    End Sub
    ''' <summary>
    ''' Expects GrossWage, Pension, PayPeriod, TaxClass and the other inputs to be set; writes the
    ''' period tax, solidarity tax and church tax bases to shared values.
    ''' </summary>
    Public Shared Sub ComputeWageTax2005()
        MRE4LZZ()
        ' The V variant leaves out WFUNDF and HINZUR; MRE4 turns it into TaxableGrossWagePension,
        ' the base of the insurance lump sum.
        GrossWagePeriod = GrossWage - PensionRelief - ALTE - WFUNDF + HINZUR
        GrossWagePeriodV = GrossWage - PensionRelief - ALTE
        MRE4()
        MZTABFB()
        MLSTJAHR()
        WageTaxAnnual = Tax
        ' Tax is in whole units; multiplying by 100 gives hundredths, which UPANTEIL truncates to
        ' the period amount in ANTEIL1.
        AnnualTaxable = WageTaxAnnual * 100
        UPANTEIL()
        WageTaxPeriod = ANTEIL1
        ' With children the tax is recomputed with the child allowances added; that result only
        ' feeds solidarity and church tax, and WageTaxPeriod keeps the first result.
        If ChildAllowanceCount > 0 Then
            TariffAllowance = TariffAllowance + ChildAllowanceTotal
            MLSTJAHR()
            AnnualAssessmentBase = Tax
        Else
            AnnualAssessmentBase = WageTaxAnnual
        End If
        MSOLZ()
        MSONST()
        MVMT()
        If InsuranceLumpSum < 0 Then InsuranceLumpSum = 0
    End Sub


    ''' <summary>
    ''' Sets PensionRelief and ALTE as period amounts rounded up by UPANTEIL; MRE4LZZ2 and
    ''' ComputeWageTax2005 subtract them from GrossWage.
    ''' </summary>
    Private Shared Sub MRE4LZZ()
        If Pension = 0 Then
            PensionReliefSupplement = 0
            PensionRelief = 0
        Else
            If PayPeriod = 1 Then
                ' In annual mode PensionMonthCount months form the base with 75 supplement per
                ' month; otherwise twelve months and a flat 900.
                PensionBase = PensionMonth * PensionMonthCount + PensionSpecial
                PensionReliefSupplement = 75 * PensionMonthCount
            Else
                PensionBase = PensionMonth * 12 + PensionSpecial
                PensionReliefSupplement = 900
            End If
            ' Forty percent, with +0.9 pushing fractions up before Int; a base of 1000000 gives
            ' 400000, which is then capped to 300000.
            PensionRelief = PensionBase * 0.4 + 0.9
            PensionRelief = Int(PensionRelief)
            If PensionRelief > 300000 Then PensionRelief = 300000
            AnnualTaxable = PensionRelief
            UPANTEIL()
            PensionRelief = ANTEIL2
        End If
        'Altersentlastungsbetrag
        If ALTER1 = 0 Then
            ALTE = 0
        Else
            ' ALTE is 40 percent of the non-pension wage, capped at the period share of 190000;
            ' monthly that cap is Int(15833.33+0.99) = 15834.
            AssessmentBase = GrossWage - Pension
            ALTE = AssessmentBase * 0.4 + 0.9
            ALTE = Int(ALTE)
            AnnualTaxable = 190000
            UPANTEIL()
            If ALTE > ANTEIL2 Then ALTE = ANTEIL2
        End If
    End Sub
    ''' <summary>
    ''' Turns the period wage in hundredths into an annual amount in whole units. Example, monthly:
    ''' 300000 gives (300000.67)*0.12 = 36000.0804, truncated to 36000.08.
    ''' </summary>
    Private Shared Sub MRE4()
        If PayPeriod = 1 Then
            GrossWagePeriod = Int(GrossWagePeriod) : TaxableGrossWage = GrossWagePeriod / 100
            GrossWagePeriodV = Int(GrossWagePeriodV) : TaxableGrossWagePension = GrossWagePeriodV / 100
        End If
        If PayPeriod = 2 Then
            TaxableGrossWage = (GrossWagePeriod + 0.67) * 0.12
            TaxableGrossWage = Int(TaxableGrossWage * 100) / 100
            TaxableGrossWagePension = (GrossWagePeriodV + 0.67) * 0.12
            TaxableGrossWagePension = Int(TaxableGrossWagePension * 100) / 100
        End If
        If PayPeriod = 3 Then
            TaxableGrossWage = (GrossWagePeriod + 0.89) * 3.6 / 7
            TaxableGrossWage = Int(TaxableGrossWage * 100) / 100
            TaxableGrossWagePension = (GrossWagePeriodV + 0.89) * 3.6 / 7
            TaxableGrossWagePension = Int(TaxableGrossWagePension * 100) / 100
        End If
        If PayPeriod = 4 Then
            TaxableGrossWage = (GrossWagePeriod + 0.56) * 3.6
            TaxableGrossWage = Int(TaxableGrossWage * 100) / 100
            TaxableGrossWagePension = (GrossWagePeriodV + 0.56) * 3.6
            TaxableGrossWagePension = Int(TaxableGrossWagePension * 100) / 100
        End If
        If TaxableGrossWage < 0 Then TaxableGrossWage = 0
    End Sub

    ''' <summary>
    ''' Sets TariffCode and the class-dependent allowances and sums them into TariffAllowance.
    ''' TaxClass 3 gets TariffCode 2, which halves the income in MLSTJAHR and doubles the tax in
    ''' UPTAB05.
    ''' </summary>
    Private Shared Sub MZTABFB()
        TariffCode = 1
        If TaxClass < 6 Then
            'Arbeitnehmer-Pauschbetrag
            If Pension > 0 Then EmployeeLumpSum = 102 Else EmployeeLumpSum = 0
            ' A class 1 employee with no pension thus gets 920 here, plus 36 and any
            ' PensionReliefSupplement in TariffAllowance.
            If GrossWage > Pension Then EmployeeLumpSum = EmployeeLumpSum + 920
        Else
            EmployeeLumpSum = 0
        End If
        'Entlastungsbetrag für Alleinerziehende
        If TaxClass = 1 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If
        If TaxClass = 2 Then
            SingleParentAllowance = 1308
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If
        If TaxClass = 3 Then
            TariffCode = 2
            SpecialExpensesLumpSum = 72
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If
        If TaxClass = 4 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 2904
        End If
        If TaxClass = 5 Then ChildAllowanceTotal = 0
        If TaxClass = 6 Then ChildAllowanceTotal = 0

        'Freibetrag
        TariffAllowance = SingleParentAllowance + EmployeeLumpSum + SpecialExpensesLumpSum + PensionReliefSupplement
        ' Resets StatusIndicator so UMVSP uses the current TaxableGrossWagePension until MVMT sets
        ' it again.
        StatusIndicator = 0
    End Sub
    ''' <summary>
    ''' Classes below 5 get an insurance lump sum and the regular tariff; classes 5 and 6 get no
    ''' lump sum and MST56.
    ''' </summary>
    Private Shared Sub MLSTJAHR()
        If TaxClass < 5 Then
            UPEVP()
        Else
            InsuranceLumpSum = 0
        End If
        TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum
        If TaxableIncome < 1 Then
            TaxableIncome = 0
            Amount = 0
        Else
            ' Example: TaxableIncome 40001 with TariffCode 2 gives Amount 20000.
            Amount = TaxableIncome / TariffCode
            Amount = Int(Amount)
        End If
        If TaxClass < 5 Then
            UPTAB05()
        Else
            MST56()
        End If
    End Sub

    ''' <summary>
    ''' Builds InsuranceLumpSumN from two parts and keeps the larger of it and MVSP's result in
    ''' InsuranceLumpSum.
    ''' </summary>
    Private Shared Sub UPEVP()

        'Ermittlung Vorsorgepauschale als Lohnsteuerabzugsmerkmal

        If PensionInsuranceStatus = 1 Then
            InsuranceLumpSum1 = 0
        Else

            ' Overwrites TaxableGrossWagePension itself, so MVSP and the lines below see the
            ' capped value.
            If TaxableGrossWagePension > 62400 Then TaxableGrossWagePension = 62400
            ' Example: base 50000 gives 10000, then 975.00.
            InsuranceLumpSum1 = 0.2 * TaxableGrossWagePension
            InsuranceLumpSum1 = Int(InsuranceLumpSum1 * 100) / 100
            InsuranceLumpSum1 = InsuranceLumpSum1 * 0.0975
            InsuranceLumpSum1 = Int(InsuranceLumpSum1 * 100) / 100
        End If
        InsuranceLumpSum2 = 0.11 * TaxableGrossWagePension
        InsuranceLumpSum2 = Int(InsuranceLumpSum2 * 100) / 100
        ' The 11 percent part is capped at 1500 per TariffCode, so 3000 for class 3.
        MaxInsuranceDeduction = 1500 * TariffCode

        If InsuranceLumpSum2 > MaxInsuranceDeduction Then InsuranceLumpSum2 = MaxInsuranceDeduction
        InsuranceLumpSumN = InsuranceLumpSum1 + InsuranceLumpSum2
        ' Adding 0.99 before Int rounds any fraction of at least 0.01 up to the next whole unit.
        InsuranceLumpSumN = Int(InsuranceLumpSumN + 0.99)
        MVSP()
        If InsuranceLumpSumN > InsuranceLumpSum Then InsuranceLumpSum = InsuranceLumpSumN
    End Sub

    ''' <summary>
    ''' VSPO is 20 percent of TaxableGrossWagePension and every limit scales with TariffCode; with
    ''' PensionInsuranceStatus 1 the result is VSPO capped at InsuranceLumpSumShort, otherwise UMVSP
    ''' applies it in stages.
    ''' </summary>
    Private Shared Sub MVSP()
        VSPO = TaxableGrossWagePension * 0.2
        VSPO = Int(VSPO * 100) / 100
        InsuranceLumpSumPrevious = 3068 * TariffCode
        InsuranceLumpSumMax1 = 1334 * TariffCode
        InsuranceLumpSumMax2 = 667 * TariffCode
        InsuranceLumpSumShort = 1134 * TariffCode

        If PensionInsuranceStatus = 1 Then
            If VSPO > InsuranceLumpSumShort Then
                InsuranceLumpSum = InsuranceLumpSumShort
            Else
                InsuranceLumpSum = VSPO
                InsuranceLumpSum = Int(InsuranceLumpSum + 0.99)
            End If

        Else

            UMVSP()
        End If
    End Sub

    ''' <summary>
    ''' Above 25812 the tax is UP56 at 25812 plus 42 percent of the excess. Between 9144 and 25812
    ''' it is the lower of UP56 on the full value and UP56 at 9144 plus 42 percent of the excess.
    ''' </summary>
    Private Shared Sub MST56()
        TaxRoundedX = Amount

        If TaxRoundedX > 25812 Then
            TaxRounded = 25812 : UP56() : Tax = Tax + (TaxRoundedX - 25812) * 0.42
            Tax = Int(Tax)
        Else
            TaxRounded = TaxRoundedX
            UP56()
            If TaxRoundedX > 9144 Then
                VERGL = Tax
                TaxRounded = 9144
                UP56()
                HOCH = Tax + (TaxRoundedX - 9144) * 0.42
                HOCH = Int(HOCH)
                If HOCH < VERGL Then
                    Tax = HOCH
                Else
                    Tax = VERGL
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Twice the tariff difference between 125 and 75 percent of TaxRounded, but at least 15
    ''' percent of it. Overwrites Amount, which MST56 saved first. Example: TaxRounded 5000 gives
    ''' 6250 and 3750, both untaxed, so Tax is MIST 750.
    ''' </summary>
    Private Shared Sub UP56()
        Amount = TaxRounded * 1.25
        Amount = Int(Amount * 100) / 100
        UPTAB05()
        Tax1 = Tax
        Amount = TaxRounded * 0.75
        Amount = Int(Amount * 100) / 100
        UPTAB05()
        Tax2 = Tax
        DIFF = (Tax1 - Tax2) * 2
        MIST = TaxRounded * 0.15
        MIST = Int(MIST)
        If MIST > DIFF Then
            Tax = MIST
        Else
            Tax = DIFF
        End If
    End Sub

    ''' <summary>
    ''' Solidarity is 5.5 percent of AnnualAssessmentBase, capped at 20 percent of the excess over
    ''' 972 per TariffCode. Example: base 1000 gives 55.00 against 5.60, so 5.60, or 560 hundredths
    ''' before UPANTEIL.
    ''' </summary>
    Private Shared Sub MSOLZ()
        SolidarityFreeAmount = 972 * TariffCode

        If AnnualAssessmentBase > SolidarityFreeAmount Then
            SolidarityAnnual = Int(AnnualAssessmentBase * 5.5) / 100
            SOLZMIN = (AnnualAssessmentBase - SolidarityFreeAmount) * 20 / 100

            If SOLZMIN < SolidarityAnnual Then SolidarityAnnual = SOLZMIN
            AnnualTaxable = SolidarityAnnual * 100
            UPANTEIL()
            SolidarityTaxPeriod = ANTEIL1
        Else
            SolidarityTaxPeriod = 0
        End If

        If ChurchTaxFlag > 0 Then
            AnnualTaxable = AnnualAssessmentBase * 100
            UPANTEIL()
            ChurchTaxBase = ANTEIL1
        Else
            ChurchTaxBase = 0
        End If
    End Sub

    ''' <summary>
    ''' Cuts InsuranceLumpSumPrevious by 16 percent of the wage and floors it at zero. VSPO then
    ''' fills it, the next InsuranceLumpSumMax1 in full, and half the rest up to
    ''' InsuranceLumpSumMax2. Example with TariffCode 1 and wage 20000: VSPO 4000, reduced amount 0,
    ''' then 1334 plus 667 capped from 1333, giving 2001.
    ''' </summary>
    Private Shared Sub UMVSP()

        If StatusIndicator = 1 Then
            InsuranceLumpSumPrevious = InsuranceLumpSumPrevious - TaxableGrossWagePension1 * 0.16
            InsuranceLumpSumPrevious = Int(InsuranceLumpSumPrevious * 100) / 100
        Else
            InsuranceLumpSumPrevious = InsuranceLumpSumPrevious - TaxableGrossWagePension * 0.16
            InsuranceLumpSumPrevious = Int(InsuranceLumpSumPrevious * 100) / 100
        End If
        If InsuranceLumpSumPrevious < 0 Then InsuranceLumpSumPrevious = 0
        If VSPO > InsuranceLumpSumPrevious Then
            InsuranceLumpSum = InsuranceLumpSumPrevious
            VSPREST = VSPO - InsuranceLumpSumPrevious
            If VSPREST > InsuranceLumpSumMax1 Then
                InsuranceLumpSum = InsuranceLumpSum + InsuranceLumpSumMax1
                VSPREST = VSPREST - InsuranceLumpSumMax1
                ' Halves the rest, and the +0.9 on hundredths rounds up to the next hundredth
                ' before truncating.
                VSPREST = VSPREST / 2
                VSPREST = VSPREST * 100 + 0.9
                VSPREST = Int(VSPREST) / 100
                If VSPREST > InsuranceLumpSumMax2 Then

                    InsuranceLumpSum = InsuranceLumpSum + InsuranceLumpSumMax2
                    InsuranceLumpSum = InsuranceLumpSum + 0.99
                    InsuranceLumpSum = Int(InsuranceLumpSum)
                Else
                    InsuranceLumpSum = InsuranceLumpSum + VSPREST
                    InsuranceLumpSum = InsuranceLumpSum + 0.99
                    InsuranceLumpSum = Int(InsuranceLumpSum)
                End If
            Else
                InsuranceLumpSum = InsuranceLumpSum + VSPREST
                InsuranceLumpSum = InsuranceLumpSum + 0.99
                InsuranceLumpSum = Int(InsuranceLumpSum)
            End If

        Else
            InsuranceLumpSum = VSPO
            InsuranceLumpSum = InsuranceLumpSum + 0.99
            InsuranceLumpSum = Int(InsuranceLumpSum)
        End If

    End Sub

    ''' <summary>
    ''' ANTEIL1 is the truncated period share and ANTEIL2 is rounded up. Example, monthly 100000:
    ''' 8333 and 8334. A PayPeriod outside 1 to 4 leaves both unchanged.
    ''' </summary>
    Private Shared Sub UPANTEIL()
        If PayPeriod = 1 Then
            ANTEIL1 = AnnualTaxable
            ANTEIL2 = AnnualTaxable
        End If
        If PayPeriod = 2 Then
            ANTEIL1 = AnnualTaxable / 12
            ANTEIL1 = Int(ANTEIL1)
            ANTEIL2 = AnnualTaxable / 12 + 0.99
            ANTEIL2 = Int(ANTEIL2)
        End If
        If PayPeriod = 3 Then
            ANTEIL1 = AnnualTaxable * 7 / 360
            ANTEIL1 = Int(ANTEIL1)
            ANTEIL2 = AnnualTaxable * 7 / 360 + 0.99
            ANTEIL2 = Int(ANTEIL2)

        End If
        If PayPeriod = 4 Then
            ANTEIL1 = AnnualTaxable / 360
            ANTEIL1 = Int(ANTEIL1)
            ANTEIL2 = AnnualTaxable / 360 + 0.99
            ANTEIL2 = Int(ANTEIL2)
        End If
    End Sub
    ''' <summary>
    ''' Tax on SONSTB is the annual tax with it minus without it, in hundredths. MZTABFB runs only
    ''' in the first pass, so the second keeps the same allowances.
    ''' </summary>
    Private Shared Sub MSONST()
        If SONSTB > 0 Then
            PayPeriod = 1
            Pension = AnnualPension
            GrossWage = AnnualGrossWage
            MRE4LZZ()
            MRE4LZZ2()
            MRE4()
            MZTABFB()
            MLSTJAHR()
            WageTaxPart1 = Tax * 100
            Pension = AnnualPension + PensionExempt
            GrossWage = AnnualGrossWage + SONSTB
            MRE4LZZ()
            MRE4LZZ2()
            MRE4()
            MLSTJAHR()
            WageTaxPart2 = Tax * 100
            TaxSupplement = WageTaxPart2 - WageTaxPart1
            SolidarityTaxSpecial = TaxSupplement * 5.5
            SolidarityTaxSpecial = Int(SolidarityTaxSpecial) / 100
            If ChurchTaxFlag > 0 Then
                ChurchTaxBaseSpecial = TaxSupplement
            Else
                ChurchTaxBaseSpecial = 0
            End If
        Else
            TaxSupplement = 0
            SolidarityTaxSpecial = 0
            ChurchTaxBaseSpecial = 0
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the period wages for the annual passes using JFREIB and AnnualAddition instead of
    ''' WFUNDF and HINZUR. It must follow MRE4LZZ, whose PensionRelief and ALTE it subtracts.
    ''' </summary>
    Private Shared Sub MRE4LZZ2()
        GrossWagePeriod = GrossWage - PensionRelief - ALTE - JFREIB + AnnualAddition
        GrossWagePeriodV = GrossWage - PensionRelief - ALTE
    End Sub
End Class
