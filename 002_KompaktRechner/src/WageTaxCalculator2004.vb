''' <summary>
''' Computes annual and per-period wage tax, plus the solidarity and church-tax bases derived from
''' it, entirely through shared fields that every routine reads and overwrites.
''' CalculateAnnualWageTax runs the main chain: MRE4LZZ deducts reliefs from the period wage, MRE4
''' annualizes it, MZTABFB sets class-based allowances and TariffCode, and MLSTJAHR turns that into
''' Tax through UPTAB04 or MST56. UPANTEIL then scales annual cent amounts back to the pay period.
''' MSONST and MVMT rerun the same chain on annual figures, so call order decides which values each
''' step sees.
''' </summary>
Public Class WageTaxCalculator2004

    ''' <summary>
    ''' Maps the per-person Amount to annual Tax through four contiguous brackets and sets EStGrenz
    ''' to the marginal rate in percent. Callers must set TariffCode first, because the result is
    ''' multiplied by it at the end.
    ''' </summary>
    Public Shared Sub UPTAB04()
        Spitzensteuersatz = 45

        If Amount < 7665 Then
            Tax = 0
            EStGrenz = 0
        End If
        If Amount >= 7665 And Amount < 12740 Then
            ' The bracket variable is truncated to six decimals. Example: Amount 10000 gives
            ' 0.2336, Tax = Int((0.2336*793.1+1600)*0.2336) = 417, EStGrenz about 19.71.
            AuxiliaryValue = (Amount - 7664) / 10000
            AuxiliaryValue = AuxiliaryValue * 1000000
            AuxiliaryValue = Int(AuxiliaryValue)
            AuxiliaryValue = AuxiliaryValue / 1000000
            ComputedValue = AuxiliaryValue * 793.1
            ComputedValue += 1600
            Tax = ComputedValue * AuxiliaryValue
            Tax = Int(Tax)
            ' EStGrenz is the derivative of (793.1y+1600)y, taken per 10000 and divided by 100 to
            ' give percent.
            EStGrenz = ((1586.2 * AuxiliaryValue) + 1600) / 100
        End If
        If Amount >= 12740 And Amount < 52152 Then
            AuxiliaryValue = (Amount - 12739) / 10000
            AuxiliaryValue = AuxiliaryValue * 1000000
            AuxiliaryValue = Int(AuxiliaryValue)
            AuxiliaryValue = AuxiliaryValue / 1000000
            ComputedValue = AuxiliaryValue * 265.78
            ComputedValue += 2405
            ComputedValue = ComputedValue * AuxiliaryValue
            ' The 1016 continues the first bracket, which yields about 1016.5 at Amount 12740.
            Tax = ComputedValue + 1016
            Tax = Int(Tax)
            EStGrenz = ((531.56 * AuxiliaryValue) + 2405) / 100
        End If
        If Amount >= 52152 Then
            ' At 52152 this linear formula and the bracket above both give about 14623.4, so the
            ' curve has no jump.
            Tax = Amount * 0.45 - 8845
            Tax = Int(Tax)
            EStGrenz = 45
        End If
        Tax *= TariffCode

    End Sub

    ''' <summary>
    ''' Taxes CompensationPayment by comparing three annual runs in cents: base wage only, base plus
    ''' the full payment, and base plus one fifth of it. Example: parts 500000, 540000 and 800000
    ''' give min(5*40000, 300000) = 200000 and solidarity 11000. It forces PayPeriod to 1, and that
    ''' value remains after it returns.
    ''' </summary>
    Private Shared Sub MVMT()
        If CompensationPayment > 0 Then
            PayPeriod = 1
            Pension = AnnualPension + PensionExempt
            GrossWage = AnnualGrossWage + SONSTB
            WFUNDF = JFREIB
            HINZUR = AnnualAddition

            MRE4LZZ()
            MRE4()
            MZTABFB()
            MLSTJAHR()
            WageTaxPart1 = Tax * 100
            GrossWage = AnnualGrossWage + SONSTB + CompensationPayment
            MRE4LZZ()
            MRE4()
            ' MZTABFB has already cleared StatusIndicator, so setting it here makes UMVSP in this
            ' run and the next use the frozen TaxableGrossWagePension1.
            StatusIndicator = 1
            TaxableGrossWagePension1 = TaxableGrossWagePension
            MLSTJAHR()
            WageTaxPart3 = Tax * 100
            GrossWage = AnnualGrossWage + SONSTB + CompensationPayment / 5
            MRE4LZZ()
            MRE4()
            MLSTJAHR()
            WageTaxPart2 = Tax * 100
            TaxVariable = (WageTaxPart2 - WageTaxPart1) * 5
            WageTaxPart3 = WageTaxPart3 - WageTaxPart1
            If WageTaxPart3 < TaxVariable Then TaxVariable = WageTaxPart3
            SolidarityTaxVariable = TaxVariable * 5.5
            SolidarityTaxVariable = Int(SolidarityTaxVariable)
            SolidarityTaxVariable = SolidarityTaxVariable / 100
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
    ''' Entry point. Period results are computed before MSONST and MVMT switch PayPeriod to 1.
    ''' TariffAllowance is raised by the child allowances only to derive AnnualAssessmentBase, which
    ''' then drives MSOLZ.
    ''' </summary>
    Public Shared Sub CalculateAnnualWageTax()
        MRE4LZZ()
        MRE4()
        MZTABFB()
        MLSTJAHR()
        WageTaxAnnual = Tax
        ' UPANTEIL works in cents, so Tax is scaled by 100 before it is converted to the period
        ' share.
        AnnualTaxable = WageTaxAnnual * 100
        UPANTEIL()
        WageTaxPeriod = ANTEIL1
        If ChildAllowanceCount > 0 Then
            TariffAllowance += ChildAllowanceTotal
            MLSTJAHR()
            AnnualAssessmentBase = Tax
        Else
            AnnualAssessmentBase = WageTaxAnnual
        End If
        MSOLZ()
        MSONST()
        MVMT()
    End Sub


    ''' <summary>
    ''' Derives two 40% reliefs, each capped at a period share of an annual cent ceiling through
    ''' ANTEIL2, which rounds up. For a monthly period the caps are 25600 and 15900. This overwrites
    ''' AnnualTaxable.
    ''' </summary>
    Private Shared Sub MRE4LZZ()
        If Pension = 0 Then
            PensionRelief = 0
        Else
            ' For whole-cent inputs, adding 0.9 before Int rounds the 40% share up: 12343*0.4 =
            ' 4937.2 becomes 4938.
            PensionRelief = (Pension * 0.4) + 0.9
            PensionRelief = Int(PensionRelief)
            AnnualTaxable = 307200
            UPANTEIL()
            If PensionRelief > ANTEIL2 Then PensionRelief = ANTEIL2
        End If
        If ALTER1 = 0 Then
            ALTE = 0
        Else
            AssessmentBase = GrossWage - Pension
            ALTE = (AssessmentBase * 0.4) + 0.9
            ALTE = Int(ALTE)
            AnnualTaxable = 190800
            UPANTEIL()
            If ALTE > ANTEIL2 Then ALTE = ANTEIL2
        End If
        ' GrossWagePeriodV leaves out WFUNDF and HINZUR, because it serves as the
        ' pension-insurance base in MVSP and UMVSP.
        GrossWagePeriod = GrossWage - PensionRelief - ALTE - WFUNDF + HINZUR
        GrossWagePeriodV = GrossWage - PensionRelief - ALTE
    End Sub


    ''' <summary>
    ''' Converts period cents to annual whole units, truncated to cents. For example, monthly 300000
    ''' cents becomes 36000.08. A PayPeriod outside 1 to 4 leaves both values as they were.
    ''' </summary>
    Private Shared Sub MRE4()
        If PayPeriod = 1 Then
            TaxableGrossWage = GrossWagePeriod / 100
            TaxableGrossWagePension = GrossWagePeriodV / 100
        End If
        If PayPeriod = 2 Then
            TaxableGrossWage = (GrossWagePeriod + 0.67) * 0.12
            TaxableGrossWage *= 100
            TaxableGrossWage = Int(TaxableGrossWage)
            TaxableGrossWage /= 100

            TaxableGrossWagePension = (GrossWagePeriodV + 0.67) * 0.12
            TaxableGrossWagePension *= 100
            TaxableGrossWagePension = Int(TaxableGrossWagePension)
            TaxableGrossWagePension /= 100
        End If
        If PayPeriod = 3 Then
            TaxableGrossWage = (GrossWagePeriod + 0.89) * 3.6 / 7
            TaxableGrossWage *= 100
            TaxableGrossWage = Int(TaxableGrossWage)
            TaxableGrossWage /= 100

            TaxableGrossWagePension = (GrossWagePeriodV + 0.89) * 3.6 / 7
            TaxableGrossWagePension *= 100
            TaxableGrossWagePension = Int(TaxableGrossWagePension)
            TaxableGrossWagePension /= 100
        End If
        If PayPeriod = 4 Then
            TaxableGrossWage = (GrossWagePeriod + 0.56) * 3.6
            TaxableGrossWage *= 100
            TaxableGrossWage = Int(TaxableGrossWage)
            TaxableGrossWage /= 100

            TaxableGrossWagePension = (GrossWagePeriodV + 0.56) * 3.6
            TaxableGrossWagePension *= 100
            TaxableGrossWagePension = Int(TaxableGrossWagePension)
            TaxableGrossWagePension /= 100
        End If
        ' Only TaxableGrossWage is clamped at zero; the pension variant is left unchanged.
        If TaxableGrossWage < 0 Then TaxableGrossWage = 0
    End Sub


    ''' <summary>
    ''' Sets the class-dependent lump sums and child allowances and resets TariffCode to 1. Only
    ''' class 3 uses 2, which halves Amount in MLSTJAHR and doubles Tax in UPTAB04.
    ''' </summary>
    Private Shared Sub MZTABFB()
        TariffCode = 1
        If TaxClass = 1 Then
            EmployeeLumpSum = 920
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If
        If TaxClass = 2 Then
            SingleParentAllowance = 1308
            EmployeeLumpSum = 920
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If
        If TaxClass = 3 Then
            TariffCode = 2
            EmployeeLumpSum = 920
            SpecialExpensesLumpSum = 72
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        End If
        If TaxClass = 4 Then
            EmployeeLumpSum = 920
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 2904
        End If
        If TaxClass = 5 Then
            EmployeeLumpSum = 920
            ChildAllowanceTotal = 0
        End If
        If TaxClass = 6 Then
            ChildAllowanceTotal = 0
        End If
        TariffAllowance = SingleParentAllowance + EmployeeLumpSum + SpecialExpensesLumpSum
        ' Clearing StatusIndicator makes UMVSP use the current TaxableGrossWagePension.
        StatusIndicator = 0
    End Sub

    ''' <summary>
    ''' Classes below 5 get an insurance lump sum and the direct table. Classes 5 and 6 get no lump
    ''' sum and go through MST56. Income below 1 yields Amount 0 and therefore zero tax.
    ''' </summary>
    Private Shared Sub MLSTJAHR()
        If TaxClass < 5 Then
            MVSP()
        Else
            InsuranceLumpSum = 0
        End If
        TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum
        If TaxableIncome < 1 Then
            TaxableIncome = 0
            Amount = 0
        Else
            Amount = TaxableIncome / TariffCode
            Amount = Int(Amount)
        End If
        If TaxClass < 5 Then
            UPTAB04()
        Else
            MST56()
        End If
    End Sub

    ''' <summary>
    ''' VSPO is 20% of the pension-base wage, truncated to cents. Each limit scales with TariffCode.
    ''' When PensionInsuranceStatus is 1 the lump sum is min(VSPO, InsuranceLumpSumShort).
    ''' </summary>
    Private Shared Sub MVSP()
        VSPO = TaxableGrossWagePension * 0.2
        VSPO *= 100
        VSPO = Int(VSPO)
        VSPO /= 100
        InsuranceLumpSumPrevious = 3068 * TariffCode
        InsuranceLumpSumMax1 = 1334 * TariffCode
        InsuranceLumpSumMax2 = 667 * TariffCode
        InsuranceLumpSumShort = 1134 * TariffCode
        If PensionInsuranceStatus = 1 Then
            If VSPO > InsuranceLumpSumShort Then
                InsuranceLumpSum = InsuranceLumpSumShort
            Else
                InsuranceLumpSum = VSPO
            End If
            InsuranceLumpSum = Int(InsuranceLumpSum)
        Else
            UMVSP()
        End If
    End Sub

    ''' <summary>
    ''' Above 26072, tax is taken at 26072 plus 45% of the excess, so Amount 30000 adds
    ''' Int(3928*0.45) = 1767 on top. Between 9228 and 26072, the smaller of the direct result and
    ''' the capped-at-9228 result plus 45% wins.
    ''' </summary>
    Private Shared Sub MST56()
        TaxRoundedX = Amount
        If TaxRoundedX > 26072 Then
            TaxRounded = 26072
            UP56()
            Tax += ((TaxRoundedX - 26072) * 0.45)
            Tax = Int(Tax)
        Else
            TaxRounded = TaxRoundedX
            UP56()
            If TaxRoundedX > 9228 Then
                VERGL = Tax
                TaxRounded = 9228
                UP56()
                HOCH = Tax + ((TaxRoundedX - 9228) * 0.45)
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
    ''' Tax is twice the table difference between 125% and 75% of TaxRounded, with a floor of 16% of
    ''' TaxRounded. This overwrites Amount and Tax1/Tax2.
    ''' </summary>
    Private Shared Sub UP56()
        Amount = TaxRounded * 1.25
        Amount *= 100
        Amount = Int(Amount)
        Amount /= 100
        UPTAB04()
        Tax1 = Tax
        Amount = TaxRounded * 0.75
        Amount *= 100
        Amount = Int(Amount)
        Amount /= 100
        UPTAB04()
        Tax2 = Tax
        DIFF = (Tax1 - Tax2) * 2
        MIST = TaxRounded * 0.16
        MIST = Int(MIST)
        If MIST > DIFF Then
            Tax = MIST
        Else
            Tax = DIFF
        End If
    End Sub

    ''' <summary>
    ''' The free amount doubles for TariffCode 2. The tax is 5.5% truncated to cents, but never more
    ''' than 20% of the excess. For a base of 1000, 55.00 drops to 5.6. The church base is the
    ''' period share of AnnualAssessmentBase in cents.
    ''' </summary>
    Private Shared Sub MSOLZ()
        SolidarityFreeAmount = 972 * TariffCode
        If AnnualAssessmentBase > SolidarityFreeAmount Then
            SolidarityAnnual = AnnualAssessmentBase * 5.5
            SolidarityAnnual = Int(SolidarityAnnual)
            SolidarityAnnual = SolidarityAnnual / 100
            SOLZMIN = ((AnnualAssessmentBase - SolidarityFreeAmount) * 20) / 100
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
    ''' Reduces InsuranceLumpSumPrevious by 16% of the pension base, with a floor of 0. VSPO is then
    ''' filled in layers: up to that value in full, then up to InsuranceLumpSumMax1, then half of
    ''' the remainder rounded up to cents, capped at InsuranceLumpSumMax2.
    ''' </summary>
    Private Shared Sub UMVSP()
        If StatusIndicator = 1 Then
            InsuranceLumpSumPrevious = InsuranceLumpSumPrevious - (TaxableGrossWagePension1 * 0.16)
            InsuranceLumpSumPrevious *= 100
            InsuranceLumpSumPrevious = Int(InsuranceLumpSumPrevious)
            InsuranceLumpSumPrevious /= 100
        Else
            InsuranceLumpSumPrevious = InsuranceLumpSumPrevious - (TaxableGrossWagePension * 0.16)
            InsuranceLumpSumPrevious *= 100
            InsuranceLumpSumPrevious = Int(InsuranceLumpSumPrevious)
            InsuranceLumpSumPrevious /= 100
        End If

        If InsuranceLumpSumPrevious < 0 Then InsuranceLumpSumPrevious = 0
        If VSPO > InsuranceLumpSumPrevious Then
            InsuranceLumpSum = InsuranceLumpSumPrevious
            VSPREST = VSPO - InsuranceLumpSumPrevious
            If VSPREST > InsuranceLumpSumMax1 Then
                InsuranceLumpSum += InsuranceLumpSumMax1
                VSPREST -= InsuranceLumpSumMax1
                VSPREST /= 2
                VSPREST *= 100
                VSPREST += 0.9
                VSPREST = Int(VSPREST)
                VSPREST /= 100
                If VSPREST > InsuranceLumpSumMax2 Then
                    InsuranceLumpSum += InsuranceLumpSumMax2
                    InsuranceLumpSum += 0.01
                    InsuranceLumpSum = Int(InsuranceLumpSum)
                Else
                    InsuranceLumpSum += VSPREST
                    InsuranceLumpSum = Int(InsuranceLumpSum)
                End If
            Else
                InsuranceLumpSum += VSPREST
                InsuranceLumpSum = Int(InsuranceLumpSum)
            End If
        Else
            InsuranceLumpSum = VSPO
            InsuranceLumpSum = Int(InsuranceLumpSum)
        End If
    End Sub

    ''' <summary>
    ''' Converts AnnualTaxable cents to the pay period. ANTEIL1 is truncated and ANTEIL2 is rounded
    ''' up, so monthly 100000 gives 8333 and 8334. Weekly uses 7/360 and daily uses 1/360.
    ''' </summary>
    Private Shared Sub UPANTEIL()
        If PayPeriod = 1 Then
            ANTEIL1 = AnnualTaxable
            ANTEIL2 = AnnualTaxable
        End If
        If PayPeriod = 2 Then
            ANTEIL1 = AnnualTaxable / 12
            ANTEIL1 = Int(ANTEIL1)
            ANTEIL2 = (AnnualTaxable / 12) + 0.99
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
    ''' Taxes SONSTB as the difference, in cents, between an annual run without it and a run that
    ''' adds it together with PensionExempt. MZTABFB runs again here, which drops the child
    ''' allowances added earlier. PayPeriod stays 1 afterwards.
    ''' </summary>
    Private Shared Sub MSONST()
        If SONSTB > 0 Then
            PayPeriod = 1
            Pension = AnnualPension
            WFUNDF = JFREIB
            HINZUR = AnnualAddition
            GrossWage = AnnualGrossWage
            MRE4LZZ()
            MRE4()
            MZTABFB()
            MLSTJAHR()
            WageTaxPart1 = Tax * 100
            Pension = AnnualPension + PensionExempt
            GrossWage = AnnualGrossWage + SONSTB
            MRE4LZZ()
            MRE4()
            MLSTJAHR()
            WageTaxPart2 = Tax * 100
            TaxSupplement = WageTaxPart2 - WageTaxPart1
            SolidarityTaxSpecial = TaxSupplement * 5.5
            SolidarityTaxSpecial = Int(SolidarityTaxSpecial)
            SolidarityTaxSpecial = SolidarityTaxSpecial / 100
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


End Class
