''' <summary>
''' Computes annual and per-period wage tax from shared static fields using a piecewise tariff, then
''' derives a solidarity surcharge, a church tax base and extra tax for other payments.
''' CalculateWageTax is the entry point. It annualises the period wage, subtracts reliefs and lump
''' sums, runs the tariff, and splits annual results back into the pay period through UPANTEIL.
''' Every routine reads and writes the same fields, so call order matters, and scratch fields such
''' as AnnualTaxable, RUND, Amount and Tax are overwritten by each helper. MSONST and MVMT rerun the
''' chain through MLSTBER with changed inputs. CalculateSolidaritySurcharge is a separate routine
''' that works on EStMaßstab and Splitting.
''' </summary>
Public Class WageTaxCalculator2002
    ''' <summary>
    ''' Maps Amount to Tax in four bands and multiplies by TariffCode at the end. For example,
    ''' Amount 8000 gives AuxiliaryValue 0.08 and ComputedValue 2051.508, so Tax is Int(164.12) =
    ''' 164 before that factor.
    ''' </summary>
    Public Shared Sub UPTAB02()
        Spitzensteuersatz = 48.5
        If Amount < 7236 Then
            Tax = 0
            EStGrenz = 0
        End If
        If Amount >= 7236 And Amount < 9252 Then
            AuxiliaryValue = (Amount - 7200) / 10000
            AuxiliaryValue = Int(AuxiliaryValue * 100000) / 100000
            ComputedValue = Int(AuxiliaryValue * 768.85 * 1000) / 1000
            ComputedValue = ComputedValue + 1990
            Tax = Int(ComputedValue * AuxiliaryValue)
            EStGrenz = (1537.7 * AuxiliaryValue + 1990) / 100
        End If

        If Amount >= 9252 And Amount < 55008 Then
            AuxiliaryValue = (Amount - 9216) / 10000
            AuxiliaryValue = Int(AuxiliaryValue * 1000000) / 1000000
            ComputedValue = AuxiliaryValue * 278.65
            ComputedValue = Int(ComputedValue * 1000) / 1000
            ComputedValue = ComputedValue + 2300
            ComputedValue = Int(ComputedValue * AuxiliaryValue * 1000) / 1000
            Tax = Int(ComputedValue + 432)
            EStGrenz = (557.3 * AuxiliaryValue + 2300) / 100
        End If

        ' In the top band the tax is linear: Amount 60000 gives Int(29100 - 9872) = 19228.
        If Amount >= 55008 Then Tax = Int(Amount * 0.485 - 9872) : EStGrenz = 48.5

        Tax = Tax * TariffCode
    End Sub

    Public Shared Sub CalculateSolidaritySurcharge()
        ' Takes 5.5 percent, then caps it at 20 percent of the excess over 972 per Splitting unit.
        ' With Splitting 1 and EStMaßstab 1000, the cap is 5.6 rather than 55.
        SolZ = Int(EStMaßstab * 5.5) / 100
        If EStMaßstab <= 972 * Splitting Then SolZ = 0
        Dim temp As Double = Int((EStMaßstab - Splitting * 972) * 20) / 100
        If SolZ > temp Then SolZ = temp
        If SolZ < 0 Then SolZ = 0
    End Sub

    Private Shared Sub MVMT()
        ' Clears all three results and returns when there is no CompensationPayment, so nothing is
        ' recomputed.
        If CompensationPayment = 0 Then TaxVariable = 0 : SolidarityTaxVariable = 0 : ChurchTaxBaseLevy = 0 : Return

        ' Switches to annual mode and rebuilds the wage inputs from their annual fields, because
        ' the period values set by CalculateWageTax are not reusable here.
        PayPeriod = 1
        Pension = AnnualPension + PensionExempt
        GrossWage = AnnualGrossWage + SONSTB
        WFUNDF = JFREIB
        HINZUR = AnnualAddition

        MLSTBER()

        WageTaxPart1 = WageTaxAnnual * 100
        ' Adds only a fifth of the payment and multiplies the extra tax by 5. For example, if the
        ' base tax is 1000 and the one-fifth tax is 1300, TaxVariable becomes 1500.
        GrossWage = AnnualGrossWage + SONSTB + CompensationPayment / 5
        MLSTBER()

        WageTaxPart2 = WageTaxAnnual * 100
        TaxVariable = (WageTaxPart2 - WageTaxPart1) * 5
        GrossWage = AnnualGrossWage + SONSTB + CompensationPayment
        MLSTBER()

        WageTaxPart3 = WageTaxAnnual * 100
        WageTaxPart3 = WageTaxPart3 - WageTaxPart1

        ' Caps the result at the extra tax on the full payment. Continuing the example, a
        ' full-payment tax of 1800 limits TaxVariable to 800.
        If WageTaxPart3 < TaxVariable Then TaxVariable = WageTaxPart3

        SolidarityTaxVariable = Int(TaxVariable * 5.5) / 100

        If ChurchTaxFlag > 0 Then ChurchTaxBaseLevy = TaxVariable Else ChurchTaxBaseLevy = 0
    End Sub

    Public Shared Sub CalculateWageTax()
        ' These four steps must run in this order, since each one consumes fields set by the
        ' previous one. MLSTBER repeats the same sequence.
        MRE4LZZ()
        MRE4()
        MZTABFB()
        MLSTJAHR()

        WageTaxAnnual = Tax
        ' AnnualTaxable is in hundredths, so UPANTEIL receives the tax times 100.
        AnnualTaxable = WageTaxAnnual * 100

        UPANTEIL()

        WageTaxPeriod = ANTEIL1

        ' Children only affect the base for the surcharges, by rerunning the tariff with a larger
        ' TariffAllowance. MLSTBER later recomputes TariffAllowance through MZTABFB, so this
        ' increase does not leak into MSONST or MVMT.
        If ChildAllowanceCount > 0 Then
            TariffAllowance = TariffAllowance + ChildAllowanceTotal
            MLSTJAHR()
            AnnualAssessmentBase = Tax

        Else
            AnnualAssessmentBase = WageTaxAnnual
        End If

        ' MSONST relies on WageTaxPeriod being set above. MVMT runs last because it resets
        ' PayPeriod and the wage fields.
        MSOLZ()
        MSONST()
        MVMT()
    End Sub

    Private Shared Sub MRE4LZZ()
        If Pension = 0 Then
            PensionRelief = 0
        Else
            ' Takes 40 percent, rounded up unless the fraction is at most 0.1, then caps it at the
            ' period share (rounded up) of 307200 hundredths.
            PensionRelief = Int(Pension * 0.4 + 0.9)
            AnnualTaxable = 307200
            UPANTEIL()
            If PensionRelief > ANTEIL2 Then PensionRelief = ANTEIL2
        End If

        If ALTER1 = 0 Then
            ALTE = 0
        Else
            AssessmentBase = GrossWage - Pension
            ALTE = Int(AssessmentBase * 0.4 + 0.9)
            AnnualTaxable = 190800
            UPANTEIL()
            If ALTE > ANTEIL2 Then ALTE = ANTEIL2
        End If

        ' The V variant leaves out WFUNDF and HINZUR. It feeds the insurance base in
        ' GrossWageOther, while GrossWagePeriod feeds the taxable wage.
        GrossWagePeriod = GrossWage - PensionRelief - ALTE - WFUNDF + HINZUR
        GrossWagePeriodV = GrossWage - PensionRelief - ALTE
    End Sub

    Private Shared Sub MRE4()
        ' Converts the period amount in hundredths to an annual amount. Monthly uses ×12/100,
        ' weekly uses ×360/7/100 and daily uses ×360/100, and a small addend is applied before
        ' truncating to hundredths.
        If PayPeriod = 1 Then TaxableGrossWage = GrossWagePeriod / 100 : TaxableGrossWagePension = GrossWagePeriodV / 100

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

        ' GrossWageU is floored to a multiple of 36. For example, 100 becomes 72.
        RUND = TaxableGrossWage : UPRUND36() : GrossWageU = RUND

        RUND = TaxableGrossWagePension
        If RUND < 0 Then RUND = 0
        UPRUND36()

        ' GrossWageOther is the floored pension-side wage plus 35.
        GrossWageOther = RUND + 35

        AnnualTaxable = GrossWageU * 100
        UPANTEIL()
        LZALUG = ANTEIL1

        ' The weights are one unit less than a 36 step expressed per period in hundredths (3600,
        ' 300, 70 and 10). This puts LZALUG and LZALOG at the period-wage limits of GrossWageU's
        ' 36 step, for example GrossWageU to GrossWageU + 35.99 for annual pay.
        TaxWeights(1) = 3599
        TaxWeights(2) = 299
        TaxWeights(3) = 69
        TaxWeights(4) = 9
        LZALOG = LZALUG + TaxWeights(PayPeriod)

        LZALUG = LZALUG / 100
        LZALOG = LZALOG / 100
    End Sub

    Private Shared Sub MZTABFB()
        TariffCode = 1

        ' TariffCode 2 (class 3) doubles the caps and halves the taxable income later. Class 4
        ' halves the child amount, and classes 5 and 6 set it to zero.
        If TaxClass = 1 Then
            EmployeeLumpSum = 1044
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If

        If TaxClass = 2 Then
            HouseholdAllowance = 2340
            EmployeeLumpSum = 1044
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If

        If TaxClass = 3 Then
            TariffCode = 2
            EmployeeLumpSum = 1044
            SpecialExpensesLumpSum = 72
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If


        If TaxClass = 4 Then
            EmployeeLumpSum = 1044
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 2904
        End If

        If TaxClass = 5 Then
            EmployeeLumpSum = 1044
            ChildAllowanceTotal = 0
        End If

        If TaxClass = 6 Then ChildAllowanceTotal = 0
        TariffAllowance = HouseholdAllowance + EmployeeLumpSum + SpecialExpensesLumpSum
    End Sub

    Private Shared Sub MLSTJAHR()

        If TaxClass < 5 Then MVSP() Else InsuranceLumpSum = 0
        TaxableIncome = GrossWageU - TariffAllowance - InsuranceLumpSum

        ' Incomes under 36 give zero tax. Otherwise the income is divided by TariffCode, floored
        ' to 36 and moved to the step midpoint. For example, 20000 with TariffCode 2 gives 9972 +
        ' 18 = 9990.
        If TaxableIncome < 36 Then
            TaxableIncome = 0
            Amount = 0
        Else
            RUND = TaxableIncome / TariffCode
            UPRUND36()
            Amount = RUND + 18
        End If

        If TaxClass < 5 Then
            UPTAB02()
        Else
            MST56()
        End If
    End Sub

    Private Shared Sub MVSP()

        ' VSPO is 20 percent of GrossWageOther. The caps below scale with TariffCode, so the
        ' splitting case doubles them.
        VSPO = Int(GrossWageOther * 0.2 * 100) / 100
        InsuranceLumpSumPrevious = 3068 * TariffCode
        InsuranceLumpSumMax1 = 1334 * TariffCode
        InsuranceLumpSumMax2 = 667 * TariffCode
        InsuranceLumpSumShort = 1134 * TariffCode

        If PensionInsuranceStatus = 1 Then
            ' PensionInsuranceStatus 1 takes the smaller of VSPO and one fixed cap, skipping the
            ' tiered fill in UMVSP.
            If VSPO > InsuranceLumpSumShort Then InsuranceLumpSum = InsuranceLumpSumShort Else InsuranceLumpSum = VSPO
        Else
            UMVSP()
        End If

        RUND = InsuranceLumpSum
        UPRUND36()
        InsuranceLumpSum = RUND
    End Sub

    Private Shared Sub MST56()

        TaxRoundedX = Amount

        ' Above 27306, the amount is taxed at 27306 through UP56 and the excess is added at 0.485.
        If TaxRoundedX > 27306 Then
            TaxRounded = 27306
            UP56()
            Tax = Int(Tax + (TaxRoundedX - 27306) * 0.485)
        Else
            TaxRounded = TaxRoundedX
            UP56()
            ' Between 8946 and 27306, the result is the smaller of the direct UP56 value and the
            ' 8946 value plus 0.485 on the excess.
            If TaxRoundedX > 8946 Then
                VERGL = Tax
                TaxRounded = 8946
                UP56()
                HOCH = Int(Tax + (TaxRoundedX - 8946) * 0.485)
                If HOCH < VERGL Then Tax = HOCH Else Tax = VERGL
            End If
        End If
    End Sub

    Private Shared Sub UP56()
        ' Tax becomes the larger of twice the tariff difference between 1.25× and 0.75× the
        ' amount, and Int(0.199 × amount). UPTAB02 multiplies by TariffCode, which MZTABFB sets to
        ' 1 for classes 5 and 6.
        Amount = TaxRounded * 1.25
        Amount = Int(Amount * 100) / 100
        UPTAB02()
        Tax1 = Tax
        Amount = TaxRounded * 0.75
        Amount = Int(Amount * 100) / 100
        UPTAB02()
        Tax2 = Tax
        DIFF = (Tax1 - Tax2) * 2
        MIST = Int(TaxRounded * 0.199)

        If MIST > DIFF Then Tax = MIST Else Tax = DIFF
    End Sub

    Private Shared Sub MSOLZ()
        ' Above the free amount, the annual surcharge is the smaller of 5.5 percent and 20 percent
        ' of the excess. For example, a base of 1000 with TariffCode 1 gives min(55, 5.6) = 5.6.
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

    Private Shared Sub UMVSP()

        ' The first tier is 3068 × TariffCode minus 16 percent of GrossWageOther, never negative.
        InsuranceLumpSumPrevious = InsuranceLumpSumPrevious - GrossWageOther * 0.16
        InsuranceLumpSumPrevious = Int(InsuranceLumpSumPrevious * 100) / 100
        If InsuranceLumpSumPrevious < 0 Then InsuranceLumpSumPrevious = 0

        ' Fills tiers in order: VSPO up to the first tier, then up to InsuranceLumpSumMax1 in
        ' full, then half of what remains, rounded up to hundredths and capped at
        ' InsuranceLumpSumMax2. For example, GrossWageOther 20000 with TariffCode 1 gives 0 + 1334
        ' + 667 = 2001.
        If VSPO > InsuranceLumpSumPrevious Then
            InsuranceLumpSum = InsuranceLumpSumPrevious
            VSPREST = VSPO - InsuranceLumpSumPrevious

            If VSPREST > InsuranceLumpSumMax1 Then
                InsuranceLumpSum = InsuranceLumpSum + InsuranceLumpSumMax1

                VSPREST = VSPREST - InsuranceLumpSumMax1
                VSPREST = VSPREST / 2
                VSPREST = Int(VSPREST * 100 + 0.9)
                VSPREST = VSPREST / 100

                If VSPREST > InsuranceLumpSumMax2 Then InsuranceLumpSum = InsuranceLumpSum + InsuranceLumpSumMax2 Else InsuranceLumpSum = InsuranceLumpSum + VSPREST
            Else
                InsuranceLumpSum = InsuranceLumpSum + VSPREST
            End If
        Else
            InsuranceLumpSum = VSPO
        End If
    End Sub

    Private Shared Sub UPANTEIL()
        ' ANTEIL1 truncates and ANTEIL2 rounds up. For example, AnnualTaxable 100000 monthly gives
        ' 8333 and 8334.
        If PayPeriod = 1 Then ANTEIL1 = AnnualTaxable : ANTEIL2 = AnnualTaxable
        If PayPeriod = 2 Then
            ANTEIL1 = Int(AnnualTaxable / 12)
            ANTEIL2 = Int(AnnualTaxable / 12 + 0.99)
        End If

        If PayPeriod = 3 Then
            ANTEIL1 = Int(AnnualTaxable * 7 / 360)
            ANTEIL2 = Int(AnnualTaxable * 7 / 360 + 0.99)
        End If

        If PayPeriod = 4 Then
            ANTEIL1 = Int(AnnualTaxable / 360)
            ANTEIL2 = Int(AnnualTaxable / 360 + 0.99)
        End If
    End Sub

    Private Shared Sub UPRUND36()
        ' Floors RUND to a multiple of 36 in place. Callers load RUND first and read it back
        ' afterwards.
        RUND = Int(RUND / 36) * 36
    End Sub

    Private Shared Sub MSONST()

        If SONSTB = 0 Then TaxSupplement = 0 : SolidarityTaxSpecial = 0 : ChurchTaxBaseSpecial = 0 : Return


        ' Above 15000, the payment is priced as annual tax with and without it, starting from the
        ' annual fields. Otherwise it is added to the current period values and compared against
        ' WageTaxPeriod.
        If SONSTB > 15000 Then
            PayPeriod = 1
            Pension = AnnualPension
            WFUNDF = JFREIB
            HINZUR = AnnualAddition
            GrossWage = AnnualGrossWage
            MLSTBER()
            WageTaxPart1 = WageTaxAnnual * 100

            Pension = AnnualPension + PensionExempt
            GrossWage = AnnualGrossWage + SONSTB

            MLSTBER()
            WageTaxPart2 = WageTaxAnnual * 100
            TaxSupplement = WageTaxPart2 - WageTaxPart1
        Else

            Pension = Pension + PensionExempt
            GrossWage = GrossWage + SONSTB

            MLSTBER()

            AnnualTaxable = WageTaxAnnual * 100
            UPANTEIL()
            WageTaxPeriodSpecial = ANTEIL1
            TaxSupplement = WageTaxPeriodSpecial - WageTaxPeriod

        End If

        ' The surcharge on the extra tax is a flat 5.5 percent truncated to hundredths, with no
        ' free amount.
        SolidarityTaxSpecial = TaxSupplement * 5.5 / 100
        SolidarityTaxSpecial = Int(SolidarityTaxSpecial * 100) / 100

        If ChurchTaxFlag > 0 Then ChurchTaxBaseSpecial = TaxSupplement Else ChurchTaxBaseSpecial = 0
    End Sub

    ''' <summary>
    ''' Reruns the full chain for the current inputs and leaves the annual tax in WageTaxAnnual,
    ''' overwriting all intermediate fields.
    ''' </summary>
    Private Shared Sub MLSTBER()
        MRE4LZZ()
        MRE4()
        MZTABFB()
        MLSTJAHR()
        WageTaxAnnual = Tax
    End Sub
End Class
