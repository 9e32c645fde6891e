''' <summary>
''' Computes an annual and per-period wage tax, a 5.5 percent surcharge, a church-tax base and the
''' extra tax on one-off payments, from gross wage and pension amounts held in Shared class-level
''' fields. CalculateWageTax is the only public entry point. It converts the period inputs from
''' cents to annual euros, derives pension and age reliefs, builds lump-sum allowances and an
''' insurance lump sum, runs the progressive tariff, and scales the results back to the pay period
''' in cents. Every routine reads and writes the same Shared fields, so results depend on call
''' order; MLSTJAHR, for example, needs TaxableGrossWage, TariffAllowance, TariffCode and
''' VmtIndicator set first. MSONST and MVMT rerun the chain with extra payments added and tax only
''' the difference.
''' </summary>
Public Class WageTaxCalculator2008



#Region "UPTAB07"
    ''' <summary>
    ''' Applies the progressive tariff to the whole-euro Amount and leaves the result in Tax. Tax is
    ''' multiplied by TariffCode, so an Amount that MLSTJAHR divided by TariffCode 2 is doubled
    ''' back. EStGrenz receives the marginal rate of the zone reached.
    ''' </summary>
    Private Shared Sub UPTAB07()
        ' PROGRAMMABLAUFPLAN LOHNSTEUER  ab 2007  Seite 19
        ' bis 2007, insbesondere zum Basistarif vgl. Bundessteuerblatt 2006 Teil I S. 1184
        Spitzensteuersatz = 42
        If Amount < 7665 Then
            Tax = 0
            EStGrenz = 0
        End If
        If Amount >= 7665 And Amount < 12740 Then
            ' Zone two takes the excess over 7664 in units of 10000, truncated to six decimals,
            ' and feeds it into a quadratic. For Amount 10000 the factor is 0.2336, so Tax =
            ' Int((0.2336 * 883.74 + 1500) * 0.2336) = 398.
            AuxiliaryValue = (Amount - 7664) / 10000
            AuxiliaryValue *= 1000000
            AuxiliaryValue = Int(AuxiliaryValue) / 1000000
            ComputedValue = AuxiliaryValue * 883.74
            ComputedValue = ComputedValue + 1500
            Tax = ComputedValue * AuxiliaryValue
            Tax = Int(Tax)
            ' EStGrenz is the derivative of the quadratic divided by 100, which gives the marginal
            ' rate in percent.
            EStGrenz = (1767.48 * AuxiliaryValue + 1500) / 100
        End If
        If Amount >= 12740 And Amount < 52152 Then
            ' Zone three starts from 989: Amount 12740 gives factor 0.0001, so Tax = Int(989.2397)
            ' = 989.
            AuxiliaryValue = (Amount - 12739) / 10000
            AuxiliaryValue *= 1000000
            AuxiliaryValue = Int(AuxiliaryValue)
            AuxiliaryValue /= 1000000
            ComputedValue = AuxiliaryValue * 228.74
            ComputedValue = ComputedValue + 2397
            ComputedValue = ComputedValue * AuxiliaryValue
            Tax = ComputedValue + 989
            Tax = Int(Tax)
            EStGrenz = (457.48 * AuxiliaryValue + 2397) / 100
        End If
        If Amount >= 52152 And Amount < 250001 Then
            ' In the linear zones, Amount 60000 gives Int(25200 - 7914) = 17286.
            Tax = Amount * 0.42 - 7914
            Tax = Int(Tax)
            EStGrenz = 42
        End If
        If Amount >= 250001 Then
            Tax = Amount * 0.45 - 15414
            Tax = Int(Tax)
            EStGrenz = 45
            Spitzensteuersatz = 45
        End If
        ' Each zone has already dropped fractional euros, so only whole euros are multiplied here.
        Tax *= TariffCode
    End Sub '  UPTAB07 
#End Region

#Region "MVMT"
    ''' <summary>
    ''' Taxes CompensationPayment and VKAPA by a one-fifth method. A fifth of the payment is added
    ''' to the base, the tax increase is multiplied by five, and the result is capped at the
    ''' increase from taxing the full amount at once. Expects MSONST to have run, so that LSTSO
    ''' holds the tax including SONSTB, or 0 when there is none.
    ''' </summary>
    Private Shared Sub MVMT()
        ' A negative VKAPA counts as zero so it cannot reduce the base.
        If VKAPA < 0 Then VKAPA = 0
        If CompensationPayment + VKAPA > 0 Then
            ' When LSTSO is 0, the baseline tax without any one-off payment is computed now;
            ' otherwise the tax already including SONSTB is the baseline.
            If LSTSO = 0 Then
                MOSONST()
                WageTaxPart1 = LSTOSO
            Else : WageTaxPart1 = LSTSO
            End If
            ' Saves the baseline base and allowances before MRE4SONST overwrites them; MLSTJAHR
            ' reads these copies in mode 1.
            TaxableGrossOther = TaxableGrossWage
            TariffAllowanceOther = TariffAllowance
            PensionReliefSupplementOther = PensionReliefSupplement
            ' Adds all payments in full, converting cents to euros, to get the tax from plain
            ' inclusion.
            AnnualTaxableGross = (AnnualGrossWage + SONSTB + CompensationPayment + VKAPA) / 100
            AnnualTaxablePension = (AnnualPension + PensionExempt + VKAPA) / 100
            MRE4SONST()
            ' VmtIndicator is still 0 from CalculateWageTax, so this call uses the normal base.
            MLSTJAHR()
            WageTaxPart3 = Tax * 100
            ' Replaces the supplement from the full-inclusion run with the baseline's supplement,
            ' so TariffAllowance matches the baseline again before the fifth is taxed.
            TariffAllowance = TariffAllowance - PensionReliefSupplement + PensionReliefSupplementOther
            VmtIndicator = 1
            ' When the remaining regular income is negative, mode 2 taxes a fifth of the whole
            ' base and multiplies by five, instead of forming a difference.
            If AnnualGrossWage + SONSTB - JFREIB + AnnualAddition < 0 Then
                VmtIndicator = 2
                MLSTJAHR()
                WageTaxPart2 = Tax * 100
                TaxVariable = WageTaxPart2 * 5
            Else
                ' Forms a fifth of the payments in euros, adjusted by any change in
                ' TariffAllowance between the two runs; MLSTJAHR mode 1 adds it to the saved base.
                TaxableGrossVmt = (CompensationPayment / 100 + VKAPA / 100 - TariffAllowance + TariffAllowanceOther) / 5
                MLSTJAHR()
                WageTaxPart2 = Tax * 100
                TaxVariable = (WageTaxPart2 - WageTaxPart1) * 5
            End If
            WageTaxPart3 -= WageTaxPart1
            ' Caps the result at the full-inclusion increase. With WageTaxPart1 500000,
            ' WageTaxPart2 520000 and WageTaxPart3 580000 cents, the fifth method gives 100000,
            ' but 80000 is kept.
            If WageTaxPart3 < TaxVariable Then TaxVariable = WageTaxPart3
            If TaxVariable < 0 Then TaxVariable = 0
            ' The surcharge is 5.5 percent of the capped tax, truncated to whole cents.
            SolidarityTaxVariable = Int(TaxVariable * 5.5 / 100)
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
#End Region

#Region "MOSONST"
    ' Unterprogramm zur Berechnung der Lohnsteuer für den Arbeitslohn ohne sonstige Bezüge
    ' = Unterprogramm MOSONST 
    Private Shared Sub MOSONST()
        ' Reads annual cents whatever PayPeriod is, so LSTOSO is the yearly tax in cents without
        ' the extra payment; MSONST and MVMT compare against it.
        AnnualTaxableGross = AnnualGrossWage / 100
        AnnualTaxablePension = AnnualPension / 100
        AnnualWageTaxAllowance = JFREIB / 100
        AnnualWageTaxAddition = AnnualAddition / 100
        MRE4()
        MRE4ABZ()
        MZTABFB()
        MLSTJAHR()
        LSTOSO = Tax * 100
    End Sub '  MOSONST
#End Region

#Region "MRE4SONST"
    ''' <summary>
    ''' Runs the same chain as the regular path but swaps in the special pension relief and
    ''' supplement, which include STERBE and VKAPA. MRE4 sets both pairs before MRE4ABZ reads
    ''' PensionRelief.
    ''' </summary>
    Private Shared Sub MRE4SONST() ' L 241 bis L 245
        MRE4()
        PensionRelief = PensionReliefSpecial
        MRE4ABZ()
        PensionReliefSupplement = PensionReliefSupplementSpecial
        MZTABFB()
    End Sub '  MRE4SONST

#End Region

#Region "CalculateWageTax"
    ' Unterprogramm zur Berechnung der Lohnsteuer und der übrigen Abzugsbeträge
    Public Overloads Shared Sub CalculateWageTax()
        ' Each step feeds the next through shared fields: annual amounts, reliefs, bases,
        ' allowances, then the tariff.
        MRE4JL()
        MRE4()
        MRE4ABZ()
        MZTABFB()
        ' Mode 0 makes MLSTJAHR use the regular base; MSONST and MVMT later rely on it still being
        ' 0.
        VmtIndicator = 0
        MLSTJAHR()
        WageTaxAnnual = Tax
        ' Tax is in euros, but UPANTEIL expects cents; ANTEIL1 is the truncated period share.
        AnnualTaxable = WageTaxAnnual * 100
        UPANTEIL()
        WageTaxPeriod = ANTEIL1
        ' Child allowances enter only the assessment base for the surcharge and church tax, not
        ' WageTaxPeriod. TariffAllowance keeps the added amount until MZTABFB rebuilds it.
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
#End Region

#Region "MRE4JL"
    ''' <summary>
    ''' Converts period inputs in cents to annual euro amounts, using factor 1 for PayPeriod 1, 12
    ''' for 2, 360/7 for 3 and 360 for 4. Any other PayPeriod leaves the annual fields unchanged.
    ''' </summary>
    Private Shared Sub MRE4JL()
        If PayPeriod = 1 Then
            AnnualTaxableGross = GrossWage / 100
            AnnualTaxablePension = Pension / 100
            AnnualWageTaxAllowance = PeriodAllowance / 100
            AnnualWageTaxAddition = PeriodAddition / 100
        End If
        If PayPeriod = 2 Then
            AnnualTaxableGross = GrossWage * 12 / 100
            AnnualTaxablePension = Pension * 12 / 100
            AnnualWageTaxAllowance = PeriodAllowance * 12 / 100
            AnnualWageTaxAddition = PeriodAddition * 12 / 100
        End If
        If PayPeriod = 3 Then
            ' The factor 360/7 is not whole, so annual cents are truncated before conversion:
            ' 70000 cents gives 3600000, or 36000.00 euros.
            AnnualTaxableGross = GrossWage * 360 / 7
            AnnualTaxableGross = Int(AnnualTaxableGross)
            AnnualTaxableGross = AnnualTaxableGross / 100
            AnnualTaxablePension = Pension * 360 / 7
            AnnualTaxablePension = Int(AnnualTaxablePension)
            AnnualTaxablePension = AnnualTaxablePension / 100
            AnnualWageTaxAllowance = PeriodAllowance * 360 / 7
            AnnualWageTaxAllowance = Int(AnnualWageTaxAllowance)
            AnnualWageTaxAllowance = AnnualWageTaxAllowance / 100
            AnnualWageTaxAddition = PeriodAddition * 360 / 7
            AnnualWageTaxAddition = Int(AnnualWageTaxAddition)
            AnnualWageTaxAddition = AnnualWageTaxAddition / 100
        End If
        If PayPeriod = 4 Then
            AnnualTaxableGross = GrossWage * 360 / 100
            AnnualTaxablePension = Pension * 360 / 100
            AnnualWageTaxAllowance = PeriodAllowance * 360 / 100
            AnnualWageTaxAddition = PeriodAddition * 360 / 100
        End If
    End Sub '   MRE4JL
#End Region

#Region "MRE4"
    ''' <summary>
    ''' Sets the pension relief and its supplement for the regular case and for the special case
    ''' that adds STERBE and VKAPA. All of them are zero when there is no pension. MRE4ALTE runs in
    ''' both cases.
    ''' </summary>
    Private Shared Sub MRE4() ' L218 bis L224
        If AnnualTaxablePension = 0 Then
            PensionReliefSupplement = 0
            PensionRelief = 0
            PensionReliefSupplementSpecial = 0
            PensionReliefSpecial = 0
        Else
            ' Picks the table row from the start year: row 1 before 2006, the year minus 2004 from
            ' 2006 to 2039 (2006 gives 2, 2039 gives 35), and row 36 from 2040 on.
            If PensionStartYear < 2006 Then
                LoopIndexJ = 1
            ElseIf PensionStartYear < 2040 Then
                LoopIndexJ = PensionStartYear - 2004
            Else
                LoopIndexJ = 36 ' ... nach Jahr 2040 folgen noch 19 Werte aus Tabelle 2
            End If
            ' For PayPeriod 1 the caps are pro-rated over PensionMonthCount months.
            If PayPeriod = 1 Then
                ' PensionMonth and PensionSpecial stay in cents; only the relief result is divided
                ' by 100.
                PensionBase = PensionMonth * PensionMonthCount + PensionSpecial  ' L 219
                PensionReliefMax = TAB2(LoopIndexJ) / 12 * PensionMonthCount
                PensionReliefSupplement = TAB3(LoopIndexJ) / 12 * PensionMonthCount
                ' Only the prorated supplement is rounded up to whole euros.
                PensionReliefSupplement = System.Math.Ceiling(PensionReliefSupplement)
            Else
                PensionBase = PensionMonth * 12 + PensionSpecial ' L220
                PensionReliefMax = TAB2(LoopIndexJ) ' L 221
                PensionReliefSupplement = TAB3(LoopIndexJ) ' L 222
            End If
            ' Multiplies the cents by the TAB1 factor, rounds up to whole cents, converts to euros
            ' and caps at PensionReliefMax.
            PensionRelief = PensionBase * TAB1(LoopIndexJ)
            PensionRelief = System.Math.Ceiling(PensionRelief)
            PensionRelief /= 100
            If PensionRelief > PensionReliefMax Then PensionRelief = PensionReliefMax
            PensionBaseSpecial = STERBE + VKAPA
            ' The special relief adds the TAB1 share of PensionBaseSpecial to the regular relief.
            ' It is rounded up to the cent and capped at the full-year TAB2 value, even for
            ' PayPeriod 1.
            PensionReliefSpecial = PensionRelief + PensionBaseSpecial * TAB1(LoopIndexJ) / 100
            PensionReliefSpecial *= 100
            PensionReliefSpecial = Math.Ceiling(PensionReliefSpecial)
            PensionReliefSpecial /= 100
            If PensionReliefSpecial > TAB2(LoopIndexJ) Then
                PensionReliefSpecial = TAB2(LoopIndexJ)
            End If
            ' The supplement may not exceed the pension left after relief; when capped, it is
            ' rounded up to whole euros.
            PensionReliefSupplementMaxSpecial = (PensionBase + PensionBaseSpecial) / 100 - PensionReliefSpecial
            If TAB3(LoopIndexJ) > PensionReliefSupplementMaxSpecial Then
                PensionReliefSupplementSpecial = PensionReliefSupplementMaxSpecial
                PensionReliefSupplementSpecial = Math.Ceiling(PensionReliefSupplementSpecial)
            Else
                PensionReliefSupplementSpecial = TAB3(LoopIndexJ)
            End If
            PensionReliefSupplementMax = PensionBase / 100 - PensionRelief
            If PensionReliefSupplement > PensionReliefSupplementMax Then
                PensionReliefSupplement = PensionReliefSupplementMax
                PensionReliefSupplement = Math.Ceiling(PensionReliefSupplement)
            End If
        End If
        MRE4ALTE()
    End Sub '   MRE4  ENDE
#End Region

#Region "MRE4ALTE"
    ''' <summary>
    ''' Computes ALTE as the excess of AnnualTaxableGross over AnnualTaxablePension, times TAB4,
    ''' rounded up to the cent and capped at TAB5. Rows are chosen by the same year rule as in MRE4.
    ''' </summary>
    Private Shared Sub MRE4ALTE()
        If ALTER1 = 0 Then
            ALTE = 0 ' L 228
        Else
            If AgeReliefStartYear < 2006 Then
                LoopIndexK = 1
            ElseIf AgeReliefStartYear < 2040 Then
                LoopIndexK = AgeReliefStartYear - 2004
            Else
                LoopIndexK = 36 ' ... nach Jahr 2040 folgen noch 19 Werte aus Tabelle 4 bzw. 5
            End If
            AssessmentBase = AnnualTaxableGross - AnnualTaxablePension
            ALTE = AssessmentBase * TAB4(LoopIndexK)
            ALTE *= 100
            ALTE = System.Math.Ceiling(ALTE)
            ALTE /= 100
            HBALTE = TAB5(LoopIndexK)
            If ALTE > HBALTE Then ALTE = HBALTE
            'L 233
        End If
    End Sub '  MRE4ALTE  ENDE
#End Region

#Region "MRE4ABZ"
    Private Shared Sub MRE4ABZ()
        ' Builds three bases, each clamped at zero: TaxableGrossWage for the tariff;
        ' TaxableGrossWagePension, without the allowance or addition, for UPEVP and MVSP; and
        ' TaxablePension for MZTABFB.
        TaxableGrossWage = AnnualTaxableGross - PensionRelief - ALTE - AnnualWageTaxAllowance + AnnualWageTaxAddition
        If TaxableGrossWage < 0 Then TaxableGrossWage = 0
        TaxableGrossWagePension = AnnualTaxableGross - PensionRelief - ALTE
        If TaxableGrossWagePension < 0 Then TaxableGrossWagePension = 0
        TaxablePension = AnnualTaxablePension - PensionRelief
        If TaxablePension < 0 Then TaxablePension = 0
    End Sub '   MRE4ABZ  ENDE
#End Region

#Region "MZTABFB"
    ''' <summary>
    ''' Sets TariffCode (2 only for TaxClass 3) and ChildAllowanceTotal, then sums TariffAllowance
    ''' from the single-parent allowance, employee lump sum, special-expenses lump sum and pension
    ''' supplement.
    ''' </summary>
    Private Shared Sub MZTABFB() ' L 253 bis L 262
        EmployeeLumpSum = 0
        ' Keeps the supplement from exceeding the pension left after relief.
        If TaxablePension >= 0 AndAlso TaxablePension < PensionReliefSupplement Then
            PensionReliefSupplement = TaxablePension
        End If
        If TaxClass < 6 Then
            If TaxablePension > 0 Then
                ' For pension income, the lump sum is what remains after the supplement, at most
                ' 102. TaxClass 6 gets none and loses both supplements.
                If TaxablePension - PensionReliefSupplement < 102 Then
                    EmployeeLumpSum = TaxablePension - PensionReliefSupplement
                Else
                    EmployeeLumpSum = 102
                End If
            End If
        Else
            PensionReliefSupplement = 0
            PensionReliefSupplementSpecial = 0
        End If
        If TaxClass < 6 Then
            ' Non-pension wages add up to 920 more. For example, TaxableGrossWage 30000 with no
            ' pension in TaxClass 1, with a zero single-parent allowance, gives TariffAllowance
            ' 920 + 36 = 956.
            If TaxableGrossWage > TaxablePension Then
                If TaxableGrossWage - TaxablePension < 920 Then
                    EmployeeLumpSum = EmployeeLumpSum + TaxableGrossWage - TaxablePension
                Else
                    EmployeeLumpSum = EmployeeLumpSum + 920
                End If
            End If
        End If
        TariffCode = 1
        If TaxClass = 1 Then
            SpecialExpensesLumpSum = 36
            ' Each child counts 5808 in classes 1 to 3 and 2904 in class 4. The total is used only
            ' by CalculateWageTax.
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        ElseIf TaxClass = 2 Then
            SingleParentAllowance = 1308
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        ElseIf TaxClass = 3 Then
            TariffCode = 2
            SpecialExpensesLumpSum = 72
            ChildAllowanceTotal = ChildAllowanceCount * 5808
        ElseIf TaxClass = 4 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 2904
        Else
            ChildAllowanceTotal = 0
        End If
        TariffAllowance = SingleParentAllowance + EmployeeLumpSum + SpecialExpensesLumpSum + PensionReliefSupplement
    End Sub '   MZTABFB  ENDE
#End Region

#Region "MLSTJAHR"
    ''' <summary>
    ''' Forms the taxable income for the current VmtIndicator mode, splits it by TariffCode, and
    ''' calls UPTAB07 for TaxClass below 5 or MST56 otherwise, leaving whole-euro Tax.
    ''' </summary>
    Private Shared Sub MLSTJAHR()
        ' UPEVP sets InsuranceLumpSum; classes 5 and 6 get none.
        If TaxClass < 5 Then UPEVP() Else InsuranceLumpSum = 0
        If VmtIndicator = 0 Then
            TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum
        ElseIf VmtIndicator = 1 Then
            TaxableIncome = TaxableGrossOther - TariffAllowanceOther + TaxableGrossVmt - InsuranceLumpSum
        Else
            ' Mode 2 taxes a fifth of the base, truncated to cents.
            TaxableIncome = (TaxableGrossWage - TariffAllowance) / 5 - InsuranceLumpSum
            TaxableIncome *= 100
            TaxableIncome = Int(TaxableIncome)
            TaxableIncome /= 100
        End If
        ' Income below 1 euro is taxed as zero.
        If TaxableIncome < 1 Then
            TaxableIncome = 0
            Amount = 0
        Else
            ' TaxableIncome 40001 with TariffCode 2 gives Amount 20000; UPTAB07 then doubles the
            ' tariff result.
            Amount = TaxableIncome / TariffCode
            Amount = Int(Amount)
        End If
        If TaxClass < 5 Then
            UPTAB07()
        Else
            MST56()
        End If
    End Sub '  MLSTJAHR
#End Region

#Region "UPEVP"
    ''' <summary>
    ''' Builds one lump sum from two capped percentages of TaxableGrossWagePension, compares it with
    ''' the lump sum from MVSP, and keeps the larger.
    ''' </summary>
    Private Shared Sub UPEVP() ' L 1131 bis L 1156
        If PensionInsuranceStatus > 0 Then
            InsuranceLumpSum1 = 0
        Else
            ' The cap is written back to the shared field, so MVSP and later calls see the capped
            ' value.
            If TaxableGrossWagePension > 63600 Then TaxableGrossWagePension = 63600
            ' For base 30000 this step gives 9600 * 0.0995 = 955.2. The next step gives 3300,
            ' capped at 1500, so InsuranceLumpSumN = Ceiling(2455.2) = 2456.
            InsuranceLumpSum1 = 0.32 * TaxableGrossWagePension
            InsuranceLumpSum1 *= 100
            InsuranceLumpSum1 = Int(InsuranceLumpSum1)
            InsuranceLumpSum1 /= 100
            InsuranceLumpSum1 *= 0.0995
            InsuranceLumpSum1 *= 100
            InsuranceLumpSum1 = Int(InsuranceLumpSum1)
            InsuranceLumpSum1 /= 100
        End If
        InsuranceLumpSum2 = 0.11 * TaxableGrossWagePension
        InsuranceLumpSum2 *= 100
        InsuranceLumpSum2 = Int(InsuranceLumpSum2)
        InsuranceLumpSum2 /= 100
        MaxInsuranceDeduction = 1500 * TariffCode
        If InsuranceLumpSum2 > MaxInsuranceDeduction Then InsuranceLumpSum2 = MaxInsuranceDeduction
        InsuranceLumpSumN = InsuranceLumpSum1 + InsuranceLumpSum2
        InsuranceLumpSumN = System.Math.Ceiling(InsuranceLumpSumN)
        MVSP()
        If InsuranceLumpSumN > InsuranceLumpSum Then InsuranceLumpSum = InsuranceLumpSumN
    End Sub '  UPEVP
#End Region

#Region "MVSP"
    ''' <summary>
    ''' Starts from 20 percent of TaxableGrossWagePension. PensionInsuranceStatus 1 uses one capped
    ''' amount; other values use the tiered UMVSP. All limits scale with TariffCode.
    ''' </summary>
    Private Shared Sub MVSP() ' Unterprogramm zur Ermittlung der Vorsorgepauschale (§ 10 c EstG) 

        VSPO = TaxableGrossWagePension * 0.2
        VSPO *= 100
        VSPO = Int(VSPO)
        VSPO /= 100 ' ZRE4VP  x  20 % = VSPO (abgekürzt) 
        InsuranceLumpSumPrevious = 3068 * TariffCode
        InsuranceLumpSumMax1 = 1334 * TariffCode
        InsuranceLumpSumMax2 = 667 * TariffCode
        InsuranceLumpSumShort = 1134 * TariffCode
        If PensionInsuranceStatus = 1 Then
            If VSPO > InsuranceLumpSumShort Then
                InsuranceLumpSum = InsuranceLumpSumShort
            Else
                InsuranceLumpSum = VSPO
                InsuranceLumpSum = Int(InsuranceLumpSum)
            End If
        Else
            UMVSP()
        End If
    End Sub '  MVSP
#End Region

#Region "MST56"
    ''' <summary>
    ''' Builds the tariff for TaxClass 5 and 6 on UP56. Above 25812, the UP56 value at 25812 is
    ''' extended at 42 percent, and above 200000 at 45 percent.
    ''' </summary>
    Private Shared Sub MST56()
        'Bildung des zu versteuernden Einkommens für Steuerklasse V und VI

        TaxRoundedX = Amount
        If TaxRoundedX > 25812 Then
            TaxRounded = 25812
            UP56()
            If TaxRoundedX > 200000 Then
                ' 73158.96 equals (200000 - 25812) * 0.42, the full 42 percent stretch.
                Tax = Tax + 73158.96
                Tax = Tax + (TaxRoundedX - 200000) * 0.45
                Tax = Int(Tax)
            Else
                Tax += (TaxRoundedX - 25812) * 0.42
                Tax = Int(Tax)
            End If
        Else
            TaxRounded = TaxRoundedX
            UP56()
            ' Between 9144 and 25812, takes the lower of UP56 at the amount and the 9144 value
            ' plus 42 percent of the excess.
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
    End Sub '  MST56
#End Region

#Region "UP56"
    ''' <summary>
    ''' Takes the larger of twice the tariff difference between 125 and 75 percent of TaxRounded,
    ''' and 15 percent of TaxRounded. For 8000 the tariff of 10000 is 398 and of 6000 is 0, so DIFF
    ''' is 796, MIST is 1200 and Tax is 1200. MZTABFB leaves TariffCode at 1 for these classes.
    ''' </summary>
    Private Shared Sub UP56()
        Amount = TaxRounded * 1.25
        Amount *= 100
        Amount = Int(Amount)
        Amount /= 100
        UPTAB07()
        Tax1 = Tax
        Amount = TaxRounded * 0.75
        Amount *= 100
        Amount = Int(Amount)
        Amount /= 100
        UPTAB07()
        Tax2 = Tax
        DIFF = (Tax1 - Tax2) * 2
        MIST = TaxRounded * 0.15
        MIST = Int(MIST)
        If MIST > DIFF Then Tax = MIST Else Tax = DIFF
    End Sub '  UP56
#End Region

#Region "MSOLZ"
    ''' <summary>
    ''' Takes 5.5 percent truncated to cents, but no more than 20 percent of the excess over 972 per
    ''' TariffCode. Base 1000 gives 55 against 5.6, so 560 annual cents go to UPANTEIL.
    ''' </summary>
    Private Shared Sub MSOLZ()

        SolidarityFreeAmount = 972 * TariffCode ' Freigrenze für den SolZ bei lfd. Bezügen
        If AnnualAssessmentBase > SolidarityFreeAmount Then
            SolidarityAnnual = AnnualAssessmentBase * 5.5
            SolidarityAnnual = Int(SolidarityAnnual)
            SolidarityAnnual /= 100
            SOLZMIN = (AnnualAssessmentBase - SolidarityFreeAmount) * 20 / 100
            If SOLZMIN < SolidarityAnnual Then SolidarityAnnual = SOLZMIN
            AnnualTaxable = SolidarityAnnual * 100
            UPANTEIL()
            SolidarityTaxPeriod = ANTEIL1
        Else
            SolidarityTaxPeriod = 0
        End If

        ' The church base is the assessment base itself, converted to a period share in cents.
        If ChurchTaxFlag > 0 Then
            AnnualTaxable = AnnualAssessmentBase * 100
            UPANTEIL()
            ChurchTaxBase = ANTEIL1
        Else
            ChurchTaxBase = 0
        End If
    End Sub '  MSOLZ
#End Region

#Region "UMVSP"
    ''' <summary>
    ''' The first tier is 3068 per TariffCode minus 16 percent of the base, then up to 1334 more,
    ''' then half the rest up to 667, truncated to euros. Base 30000 gives tiers 0, 1334 and 667,
    ''' for a total of 2001.
    ''' </summary>
    Private Shared Sub UMVSP() ' L 1189 bis L 1212

        InsuranceLumpSumPrevious -= TaxableGrossWagePension * 0.16
        If InsuranceLumpSumPrevious < 0 Then InsuranceLumpSumPrevious = 0
        If VSPO > InsuranceLumpSumPrevious Then
            InsuranceLumpSum = InsuranceLumpSumPrevious
            VSPREST = VSPO - InsuranceLumpSumPrevious
            If VSPREST > InsuranceLumpSumMax1 Then
                InsuranceLumpSum += InsuranceLumpSumMax1
                VSPREST = (VSPREST - InsuranceLumpSumMax1) / 2
                VSPREST *= 100
                VSPREST = Math.Ceiling(VSPREST)
                VSPREST /= 100
                If VSPREST > InsuranceLumpSumMax2 Then
                    InsuranceLumpSum += InsuranceLumpSumMax2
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
    End Sub '  UMVSP
#End Region

#Region "UPANTEIL"
    ''' <summary>
    ''' ANTEIL1 is the period share truncated and ANTEIL2 rounded up; for PayPeriod 2, 10000 cents
    ''' gives 833 and 834.
    ''' </summary>
    Private Shared Sub UPANTEIL() ' Unterprogramm zur Ermittlung des Jahres- bzw. 12tel- bzw.360tel Jahresbetrags
        If PayPeriod = 1 Then
            ANTEIL1 = AnnualTaxable
            ANTEIL2 = AnnualTaxable
        End If
        If PayPeriod = 2 Then
            ANTEIL1 = AnnualTaxable / 12
            ANTEIL1 = Int(ANTEIL1)
            ANTEIL2 = AnnualTaxable / 12 + 0.999999
            ANTEIL2 = Int(ANTEIL2)
        End If
        If PayPeriod = 3 Then
            ANTEIL1 = AnnualTaxable * 7 / 360
            ANTEIL1 = Int(ANTEIL1)
            ANTEIL2 = AnnualTaxable * 7 / 360 + 0.9999999
            ANTEIL2 = Int(ANTEIL2)
        End If
        If PayPeriod = 4 Then
            ANTEIL1 = AnnualTaxable / 360
            ANTEIL1 = Int(ANTEIL1)
            ANTEIL2 = AnnualTaxable / 360 + 0.9999999
            ANTEIL2 = Int(ANTEIL2)
        End If
    End Sub '  UPANTEIL
#End Region

#Region "MSONST"
    ''' <summary>
    ''' Subtracts the annual tax without SONSTB (LSTOSO, from MOSONST) from the tax with SONSTB and
    ''' PensionExempt added (LSTSO), all in cents.
    ''' </summary>
    Private Shared Sub MSONST()
        ' Unterprogramm zur Ermittlung der Lohnsteuer bei sonstigen Bezügen innerhalb des  
        ' Lohnzahlungszeitraumes
        PayPeriod = 1
        ' PayPeriod is now forced to 1. A PensionMonthCount of 0 means a full 12 months for the
        ' prorating in MRE4.
        If PensionMonthCount = 0 Then PensionMonthCount = 12
        If SONSTB = 0 Then
            LSTSO = 0
            TaxSupplement = 0
            SolidarityTaxSpecial = 0
            ChurchTaxBaseSpecial = 0
        Else
            MOSONST()
            ' Overwrites the annual gross that MOSONST set, then reruns the chain with the special
            ' reliefs.
            AnnualTaxableGross = (AnnualGrossWage + SONSTB) / 100
            AnnualTaxablePension = (AnnualPension + PensionExempt) / 100
            MRE4SONST()
            MLSTJAHR()
            LSTSO = Tax * 100
            TaxSupplement = LSTSO - LSTOSO
            If TaxSupplement < 0 Then TaxSupplement = 0
            ' The surcharge is 5.5 percent of the difference, truncated to whole cents; MVMT later
            ' reads LSTSO and LSTOSO.
            SolidarityTaxSpecial = Int(TaxSupplement * 5.5 / 100)
            If ChurchTaxFlag > 0 Then
                ChurchTaxBaseSpecial = TaxSupplement
            Else : ChurchTaxBaseSpecial = 0
            End If
        End If '  ENDE L186

    End Sub ' MSONST

#End Region

End Class
