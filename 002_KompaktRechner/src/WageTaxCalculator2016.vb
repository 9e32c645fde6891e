''' <summary>
''' Computes a wage tax for one pay period from shared fields, together with a solidarity surcharge,
''' a church tax base and the extra tax on one-off and multi-year payments. CalculateWageTax2016 is
''' the entry point and fixes the order of steps. MPARA sets the rates. MRE4JL turns period inputs
''' into annual amounts. MRE4, MRE4ALTE and MRE4ABZ derive the reliefs and taxable bases. MZTABFB
''' adds the lump sums. MLSTJAHR, UPMLST and UPTAB16 or MST56 produce the annual Tax. Every step
''' reads and overwrites shared fields such as Amount, Tax, TaxableIncome and
''' TaxableGrossWagePension, so each one depends on what ran just before it. Inputs are in cents,
''' annual working values are in whole units, and the period results go back to cents.
''' </summary>
Public Class WageTaxCalculator2016

    ''' <summary>
    ''' Maps Amount to an annual tariff Tax and sets EStGrenz to the marginal rate in percent for
    ''' that zone. In the quadratic zones it is the derivative of the tax formula times 100. The
    ''' five ranges do not overlap and together cover every value of Amount, so exactly one branch
    ''' assigns Tax. Callers must set Amount and TariffCode first.
    ''' </summary>
    Public Shared Sub UPTAB16()

        'PAP 2016 Seite 22
        Spitzensteuersatz = 42
        If Amount < 8653 Then ' Grundfreibetrag
            Tax = 0
            EStGrenz = 0
        End If

        If Amount >= 8653 And Amount < 13670 Then ' Progressionszone
            ' The offset is scaled by 10000 and cut to six decimals. Example: Amount 10652 gives
            ' 0.2, then 0.2*993.62+1400 = 1598.724, and Tax = Int(319.7448) = 319.
            AuxiliaryValue = (Amount - 8652) / 10000
            AuxiliaryValue = AuxiliaryValue * 1000000
            AuxiliaryValue = Int(AuxiliaryValue) / 1000000
            ComputedValue = AuxiliaryValue * 993.62
            ComputedValue = ComputedValue + 1400
            Tax = ComputedValue * AuxiliaryValue
            Tax = Int(Tax)
            EStGrenz = (1987.24 * AuxiliaryValue + 1400) / 100
        End If

        If Amount >= 13670 And Amount < 53666 Then ' Progressionszone
            ' Example: Amount 23669 gives 1.0, then (225.4+2397)*1 + 952.48 = 3574.88, truncated
            ' to 3574.
            AuxiliaryValue = (Amount - 13669) / 10000
            AuxiliaryValue = AuxiliaryValue * 1000000
            AuxiliaryValue = Int(AuxiliaryValue)
            AuxiliaryValue = AuxiliaryValue / 1000000
            ComputedValue = AuxiliaryValue * 225.4
            ComputedValue = ComputedValue + 2397
            ComputedValue = ComputedValue * AuxiliaryValue
            Tax = ComputedValue + 952.48
            Tax = Int(Tax)
            EStGrenz = (450.8 * AuxiliaryValue + 2397) / 100

        End If

        If Amount >= 53666 And Amount < 254447 Then ' Proportionalzone
            ' Example: Amount 60000 gives 25200 - 8394.14 = 16805.86, truncated to 16805.
            Tax = Amount * 0.42 - 8394.14
            Tax = Int(Tax)
            EStGrenz = 42
        End If

        If Amount >= 254447 Then ' Proportionalzone
            Tax = Amount * 0.45 - 16027.52
            Tax = Int(Tax)
            EStGrenz = 45
            Spitzensteuersatz = 45
        End If

        ' UPMLST has already divided the income by TariffCode, so code 2 taxes half the income and
        ' doubles the result.
        Tax = Tax * TariffCode
    End Sub

    ''' <summary>
    ''' Taxes the multi-year payments CompensationPayment and VKAPA. It compares the tax without
    ''' them (WageTaxPart1), the tax with everything taxed at once (WageTaxPart3), and the tax under
    ''' the one-fifth rule in MLSTJAHR (WageTaxPart2). The smaller of the two increments wins. All
    ''' amounts are in cents.
    ''' </summary>
    Private Shared Sub MVMT()

        'PAP 2016 Seite 66
        If VKAPA < 0 Then
            VKAPA = 0
        End If

        If CompensationPayment + VKAPA > 0 Then

            ' LSTSO is zero when there was no one-off payment, so MOSONST is run here to get a tax
            ' on the regular annual pay as the comparison base.
            If LSTSO = 0 Then
                MOSONST()
                WageTaxPart1 = LSTOSO
            Else
                WageTaxPart1 = LSTSO
            End If

            PensionBaseSpecial = STERBE + VKAPA
            ' The cent sums are floored before they are converted to whole units.
            AnnualTaxableGross = Math.Floor(AnnualGrossWage + SONSTB + CompensationPayment + VKAPA) / 100
            AnnualTaxablePension = Math.Floor(AnnualPension + PensionExempt + VKAPA) / 100
            ' Value 2 makes MRE4ABZ subtract ENTSCH from the pension-insurance base and keeps
            ' MLSTJAHR on its plain path.
            VmtIndicator = 2
            MRE4SONST()
            MLSTJAHR()
            WageTaxPart3 = Tax * 100
            ' MRE4ABZ resets TaxableGrossWagePension, which MLSTJAHR capped in place, before the
            ' one-fifth pass.
            MRE4ABZ()
            TaxableGrossWagePension = TaxableGrossWagePension - GrossWageEntry / 100 - SONSTENT / 100
            ' Value 1 switches MLSTJAHR to the one-fifth rule.
            VmtIndicator = 1
            MLSTJAHR()
            WageTaxPart2 = Tax * 100
            TaxVariable = WageTaxPart2 - WageTaxPart1
            WageTaxPart3 -= WageTaxPart1

            ' The smaller increment is kept. Example: Part1 100000, Part2 130000, Part3 125000
            ' gives TaxVariable 25000.
            If WageTaxPart3 < TaxVariable Then
                TaxVariable = WageTaxPart3
            End If

            If TaxVariable < 0 Then
                TaxVariable = 0
            Else
                TaxVariable = TaxVariable * ScalingFactor
                ' Rounds down to whole 100 cents, so 25049.7 becomes 25000.
                TaxVariable = Math.Floor(TaxVariable / 100) * 100
            End If

            ' 5.5 percent, floored. Example: 25000 gives 1375.
            SolidarityTaxVariable = Math.Floor(TaxVariable * 5.5 / 100)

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
    ''' Computes the annual tax on regular pay alone, without one-off or multi-year amounts. It
    ''' stores LSTOSO in cents and PensionFreeAmountS1, which MRE4SONST later subtracts. The calls
    ''' run in the order MRE4, MRE4ABZ, MZTABFB, MLSTJAHR because each one reads the fields set by
    ''' the one before it.
    ''' </summary>
    Private Shared Sub MOSONST()
        'PAP 2016 Seite 69
        AnnualTaxableGross = AnnualGrossWage / 100
        AnnualTaxablePension = AnnualPension / 100
        AnnualWageTaxAllowance = JFREIB / 100
        AnnualWageTaxAddition = AnnualAddition / 100
        MRE4()
        MRE4ABZ()
        TaxableGrossWagePension = TaxableGrossWagePension - GrossWageEntry / 100
        MZTABFB()
        PensionFreeAmountS1 = (EmployeeLumpSum + PensionRelief + PensionReliefSupplement) * 100
        MLSTJAHR()
        ' This is the income above BasicAllowance in cents, floored at zero.
        WeightedPensionFreeOther = (TaxableIncome - BasicAllowance) * 100
        If WeightedPensionFreeOther < 0 Then
            WeightedPensionFreeOther = 0
        End If
        LSTOSO = Tax * 100
    End Sub

    ''' <summary>
    ''' Recomputes the reliefs with the one-off or multi-year base included. It must run after
    ''' MOSONST, because PensionFreeAmountS2 is taken as the increase over PensionFreeAmountS1.
    ''' </summary>
    Private Shared Sub MRE4SONST()

        'PAP 2016 Seite 69
        MRE4()
        ' MRE4 fills in both the regular and the special relief. Copying the special value here
        ' makes MRE4ABZ deduct the larger relief.
        PensionRelief = PensionReliefSpecial
        MRE4ABZ()
        TaxableGrossWagePension = TaxableGrossWagePension - GrossWageEntry / 100 - SONSTENT / 100
        ' This is set after MRE4ABZ, so MZTABFB then caps the special supplement at
        ' TaxablePension.
        PensionReliefSupplement = PensionReliefSupplementSpecial
        MZTABFB()
        PensionFreeAmountS2 = (EmployeeLumpSum + PensionRelief + PensionReliefSupplement) * 100 - PensionFreeAmountS1
    End Sub

    ''' <summary>
    ''' PensionBaseSpecial and VmtIndicator are cleared so the first MRE4 and MRE4ABZ give regular
    ''' values. MBERECH must run before MSONST, because MSONST forces PayPeriod to 1 for the rest of
    ''' the run.
    ''' </summary>
    Public Shared Sub CalculateWageTax2016()

        'PAP 2016 Seite 59
        MPARA()
        MRE4JL()
        PensionBaseSpecial = 0
        VmtIndicator = 0
        MRE4()
        MRE4ABZ()
        MBERECH()
        MSONST()
        MVMT()

    End Sub

    ''' <summary>
    ''' Status 0 or 1 sets the pension ceiling, the pension rate and the pre-insurance share. Other
    ''' values leave them untouched, and UPEVP then sets InsuranceLumpSum1 to zero. Example:
    ''' HealthSurcharge 1.1 gives an employee health rate of 0.081.
    ''' </summary>
    Private Shared Sub MPARA()

        'PAP 2016 Seite 29

        If PensionInsuranceStatus < 2 Then
            If PensionInsuranceStatus = 0 Then
                AssessmentCeilingPensionPap = 74400
            Else
                AssessmentCeilingPensionPap = 64800
            End If
            RVSATZAN = 9.35 / 100
            TaxBenefitPreInsurance = 0.64
        End If
        AssessmentCeilingHealthCare = 50850
        HealthRateEmployee = HealthSurcharge / 100 + 0.07
        HealthRateEmployer = 0.07

        If CareInsuranceState = 1 Then
            CareRateEmployee = 1.675 / 100
            CareRateEmployer = 0.675 / 100
        Else
            CareRateEmployee = 1.175 / 100
            CareRateEmployer = 1.175 / 100
        End If

        If CareInsuranceSurcharge = 1 Then
            CareRateEmployee = CareRateEmployee + 0.25 / 100
        End If

        ' MST56 uses these three limits for tax classes 5 and 6.
        TaxClass5Limit1 = 10070
        TaxClass5Limit2 = 26832
        TaxClass5Limit3 = 203557

        BasicAllowance = 8652
        SolidarityFreeAmount = 972

    End Sub

    ''' <summary>
    ''' Computes the regular period tax. It takes the annual Tax, applies ScalingFactor and converts
    ''' the result to the period in cents. It also converts the health amount to the period. Child
    ''' allowances lower only AnnualAssessmentBase, which feeds the surcharge and the church base in
    ''' MSOLZ, and not the wage tax itself.
    ''' </summary>
    Private Shared Sub MBERECH()

        'PAP 2016 Seite 28
        MZTABFB()
        PensionFreeAmount = (EmployeeLumpSum + PensionRelief + PensionReliefSupplement) * 100
        MLSTJAHR()
        WeightedPensionFree = (TaxableIncome - BasicAllowance) * 100

        If WeightedPensionFree < 0 Then
            WeightedPensionFree = 0
        End If

        ' ScalingFactor is 1 whenever FactorMethodFlag is 0.
        WageTaxAnnual = Tax * ScalingFactor
        UPLSTLZZ()
        UPVKVLZZ()

        If ChildAllowanceCount > 0 Then
            TariffAllowance = TariffAllowance + ChildAllowanceTotal
            ' This restores TaxableGrossWagePension, which the previous MLSTJAHR capped, before
            ' the tax is computed again with the child allowances.
            MRE4ABZ()
            MLSTJAHR()
            AnnualAssessmentBase = Tax * ScalingFactor
        Else
            AnnualAssessmentBase = WageTaxAnnual
        End If

        MSOLZ()
    End Sub

    ''' <summary>
    ''' Turns period inputs in cents into annual whole units. Example: a monthly GrossWage of 300000
    ''' gives 36000. A weekly 70000 gives Int(3600000)/100 = 36000. A PayPeriod outside 1 to 4
    ''' leaves the annual fields unchanged.
    ''' </summary>
    Private Shared Sub MRE4JL()

        'PAP 2016 Seite 58
        If PayPeriod = 1 Then 'Jahreslohnzahlung
            AnnualTaxableGross = GrossWage / 100
            AnnualTaxablePension = Pension / 100
            AnnualWageTaxAllowance = PeriodAllowance / 100
            AnnualWageTaxAddition = PeriodAddition / 100
        End If

        If PayPeriod = 2 Then 'Monatslohnzahlung
            AnnualTaxableGross = GrossWage * 12 / 100
            AnnualTaxablePension = Pension * 12 / 100
            AnnualWageTaxAllowance = PeriodAllowance * 12 / 100
            AnnualWageTaxAddition = PeriodAddition * 12 / 100
        End If

        If PayPeriod = 3 Then 'Wochenlohnzahlung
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

        If PayPeriod = 4 Then 'Tageslohnzahlung
            AnnualTaxableGross = GrossWage * 360 / 100
            AnnualTaxablePension = Pension * 360 / 100
            AnnualWageTaxAllowance = PeriodAllowance * 360 / 100
            AnnualWageTaxAddition = PeriodAddition * 360 / 100
        End If

        If FactorMethodFlag = 0 Then
            ScalingFactor = 1
        End If

    End Sub

    ''' <summary>
    ''' Derives the pension relief and its supplement from a table row chosen by the start year. The
    ''' regular values cap the relief at TAB2 and at the annual pension. The special variants add
    ''' PensionBaseSpecial and are capped at TAB2 and TAB3. The supplement is then held so that
    ''' relief plus supplement stays within the base. MRE4ALTE always runs at the end.
    ''' </summary>
    Private Shared Sub MRE4()

        'PAP 2016 Seite 61
        If AnnualTaxablePension = 0 Then
            PensionReliefSupplement = 0
            PensionRelief = 0
            PensionReliefSupplementSpecial = 0
            PensionReliefSpecial = 0
        Else
            ' The index is held to 1..36, so TAB1 to TAB5 need at least 36 entries. Example:
            ' PensionStartYear 2016 gives 12.
            If PensionStartYear < 2006 Then
                LoopIndexJ = 1
            ElseIf PensionStartYear < 2040 Then
                LoopIndexJ = PensionStartYear - 2004
            Else
                LoopIndexJ = 36
            End If

            If PayPeriod = 1 Then 'Jahreslohnzahlung
                PensionBase = PensionMonth * PensionMonthCount + PensionSpecial
                ' For an annual payment, the caps are prorated by months. PensionMonthCount 6
                ' gives half the table value.
                PensionReliefMax = (TAB2(LoopIndexJ) / 12 * PensionMonthCount)
                PensionReliefSupplement = (TAB3(LoopIndexJ) / 12 * PensionMonthCount)
                PensionReliefSupplement = Math.Ceiling(PensionReliefSupplement)
            Else
                PensionBase = PensionMonth * 12 + PensionSpecial
                PensionReliefMax = TAB2(LoopIndexJ)
                PensionReliefSupplement = TAB3(LoopIndexJ)
            End If

            ' PensionBase is in cents, so rounding up and dividing by 100 gives units rounded up
            ' to the cent. Example: a base of 1200000 with a factor of 0.2 gives 2400.
            PensionRelief = (PensionBase * TAB1(LoopIndexJ))
            PensionRelief = Math.Ceiling(PensionRelief)
            PensionRelief = PensionRelief / 100

            If PensionRelief > PensionReliefMax Then
                PensionRelief = PensionReliefMax
            End If

            If PensionRelief > AnnualTaxablePension Then
                PensionRelief = AnnualTaxablePension
            End If

            ' The special relief is capped at TAB2 only, not at the annual pension.
            PensionReliefSpecial = PensionRelief + (PensionBaseSpecial * TAB1(LoopIndexJ)) / 100
            PensionReliefSpecial = PensionReliefSpecial * 100
            PensionReliefSpecial = Math.Ceiling(PensionReliefSpecial)
            PensionReliefSpecial = PensionReliefSpecial / 100

            If PensionReliefSpecial > TAB2(LoopIndexJ) Then
                PensionReliefSpecial = TAB2(LoopIndexJ)
            End If

            ' The special supplement may not exceed the combined base in units minus the special
            ' relief.
            PensionReliefSupplementMaxSpecial = (PensionBase + PensionBaseSpecial) / 100 - PensionReliefSpecial

            PensionReliefSupplementSpecial = PensionReliefSupplement + (PensionBaseSpecial / 100)
            PensionReliefSupplementSpecial = Math.Ceiling(PensionReliefSupplementSpecial)

            If PensionReliefSupplementSpecial > PensionReliefSupplementMaxSpecial Then
                PensionReliefSupplementSpecial = PensionReliefSupplementMaxSpecial
            End If

            If PensionReliefSupplementSpecial > TAB3(LoopIndexJ) Then
                PensionReliefSupplementSpecial = TAB3(LoopIndexJ)
            End If

            ' This keeps relief plus supplement within PensionBase. Example: a base of 300000
            ' cents and a relief of 2900 leaves at most 100.
            PensionReliefSupplementMax = PensionBase / 100 - PensionRelief

            If PensionReliefSupplement > PensionReliefSupplementMax Then
                PensionReliefSupplement = PensionReliefSupplementMax
                PensionReliefSupplement = Math.Ceiling(PensionReliefSupplement)
            End If

        End If

        MRE4ALTE()
    End Sub

    ''' <summary>
    ''' Computes the age relief when ALTER1 is nonzero. The wage minus the pension is multiplied by
    ''' a TAB4 factor, rounded up to the cent and capped at TAB5. The start year maps to the row the
    ''' same way as in MRE4.
    ''' </summary>
    Private Shared Sub MRE4ALTE()

        'PAP 2016 Seite 62
        If ALTER1 = 0 Then
            ALTE = 0
        Else
            If AgeReliefStartYear < 2006 Then
                LoopIndexK = 1
            ElseIf AgeReliefStartYear < 2040 Then
                LoopIndexK = AgeReliefStartYear - 2004
            Else
                LoopIndexK = 36
            End If

            AssessmentBase = AnnualTaxableGross - AnnualTaxablePension
            ALTE = AssessmentBase * TAB4(LoopIndexK)
            ALTE = ALTE * 100
            ALTE = Math.Ceiling(ALTE)
            ALTE = ALTE / 100
            HBALTE = TAB5(LoopIndexK)

            If ALTE > HBALTE Then
                ALTE = HBALTE
            End If

        End If
    End Sub

    ''' <summary>
    ''' TaxableGrossWagePension is reset to the full annual gross on every call, because UPEVP and
    ''' MVSP cap it in place. Callers therefore run this before each MLSTJAHR and subtract any
    ''' excluded amounts after it.
    ''' </summary>
    Private Shared Sub MRE4ABZ()

        'PAP 2016 Seite 62
        TaxableGrossWage = AnnualTaxableGross - PensionRelief - ALTE - AnnualWageTaxAllowance + AnnualWageTaxAddition
        If TaxableGrossWage < 0 Then
            TaxableGrossWage = 0
        End If

        TaxableGrossWagePension = AnnualTaxableGross

        If VmtIndicator = 2 Then
            TaxableGrossWagePension = TaxableGrossWagePension - ENTSCH / 100
        End If

        TaxablePension = AnnualTaxablePension - PensionRelief
        If TaxablePension < 0 Then
            TaxablePension = 0
        End If
    End Sub

    ''' <summary>
    ''' Builds TariffAllowance from the class-dependent lump sums and the pension supplement. It
    ''' also sets TariffCode, which is 2 only for class 3. EmployeeLumpSum gives up to 102 on the
    ''' pension part and up to 1000 on the remaining wage, rounded up. Class 6 gets neither.
    ''' </summary>
    Private Shared Sub MZTABFB()

        'PAP 2016 Seite 63
        EmployeeLumpSum = 0

        ' The supplement can never exceed the taxable pension.
        If TaxablePension >= 0 AndAlso TaxablePension < PensionReliefSupplement Then
            PensionReliefSupplement = TaxablePension
        End If

        If TaxClass < 6 Then
            If TaxablePension > 0 Then
                ' Example: TaxablePension 500 with supplement 450 gives a lump sum of 50.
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
                ' Example: a wage part of 600.4 above the pension adds 600.4, rounded up to 601 if
                ' the lump sum was 0 before.
                If TaxableGrossWage - TaxablePension < 1000 Then
                    EmployeeLumpSum = EmployeeLumpSum + TaxableGrossWage - TaxablePension
                    EmployeeLumpSum = Math.Ceiling(EmployeeLumpSum)
                Else
                    EmployeeLumpSum += 1000
                End If
            End If
        End If

        TariffCode = 1

        If TaxClass = 1 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7248
        ElseIf TaxClass = 2 Then
            SingleParentAllowance = 1908
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7248
        ElseIf TaxClass = 3 Then
            TariffCode = 2
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 7248
        ElseIf TaxClass = 4 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = ChildAllowanceCount * 3624
        ElseIf TaxClass = 5 Then
            SpecialExpensesLumpSum = 36
            ChildAllowanceTotal = 0
        Else
            ChildAllowanceTotal = 0
        End If

        TariffAllowance = SingleParentAllowance + EmployeeLumpSum + SpecialExpensesLumpSum + PensionReliefSupplement

    End Sub

    ''' <summary>
    ''' Sets the insurance lump sum through UPEVP and then computes the annual Tax. With
    ''' VmtIndicator 1 the one-fifth rule applies: Tax = T0 + 5*(T1 - T0), where T1 is the tax with
    ''' one fifth of the extra amount added. The extra amounts are in cents, so /500 is the same as
    ''' /100 then /5. Example: an income of 30000 with 500000 cents extra taxes 31000 as T1.
    ''' </summary>
    Private Shared Sub MLSTJAHR()

        UPEVP()

        If VmtIndicator <> 1 Then
            TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum
            UPMLST()
        Else

            'PAP Seite 64
            TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum - CompensationPayment / 100 - VKAPA / 100

            If TaxableIncome < 0 Then
                ' When the regular income is negative, the tax on one fifth of what remains is
                ' multiplied by 5.
                TaxableIncome = (TaxableIncome + CompensationPayment / 100 + VKAPA / 100) / 5
                TaxableIncome = TaxableIncome * 100
                TaxableIncome = Math.Floor(TaxableIncome) / 100
                UPMLST()
                Tax = Tax * 5
            Else
                UPMLST()
                STOVMT = Tax
                TaxableIncome = TaxableIncome + (CompensationPayment + VKAPA) / 500
                TaxableIncome = TaxableIncome * 100
                TaxableIncome = Math.Floor(TaxableIncome) / 100
                UPMLST()
                Tax = (Tax - STOVMT) * 5 + STOVMT
            End If
        End If
    End Sub

    Private Shared Sub UPVKVLZZ()

        'PAP 2016 Seite 28
        UPVKV()
        AnnualTaxable = HealthInsuranceAmount
        UPANTEIL()
        HealthInsurancePeriod = ANTEIL1

    End Sub

    Private Shared Sub UPVKV()

        'PAP 2016 Seite 29

        If PrivateHealthFlag > 0 Then

            If InsuranceLumpSum2 > InsuranceLumpSum3 Then
                HealthInsuranceAmount = InsuranceLumpSum2 * 100
            Else
                HealthInsuranceAmount = InsuranceLumpSum3 * 100
            End If
        Else
            HealthInsuranceAmount = 0
        End If
    End Sub

    Private Shared Sub UPLSTLZZ()

        'PAP 2016 Seite 28
        AnnualTaxable = WageTaxAnnual * 100
        UPANTEIL()
        WageTaxPeriod = ANTEIL1

    End Sub

    ''' <summary>
    ''' Amount is the income per TariffCode share, floored. Example: 50001 with code 2 gives 25000.
    ''' Income below 1 is treated as 0.
    ''' </summary>
    Private Shared Sub UPMLST()

        'UP MLST 2016 Seite 32
        ZVEFAKTOR = TaxableIncome
        If TaxableIncome < 1 Then
            TaxableIncome = 0
            Amount = 0
        Else
            Amount = TaxableIncome / TariffCode
            Amount = Math.Floor(Amount)
        End If

        If TaxClass < 5 Then
            UPTAB16()
        Else
            MST56()
        End If
    End Sub

    ''' <summary>
    ''' Sets the larger of two insurance lump sums. Example for the pension part: a base of 50000
    ''' gives 0.64*50000*0.0935 = 2992. The second part is 12 percent of the base, capped at 3000
    ''' for class 3 and 1900 for other classes. So 20000 gives 2400, capped to 1900. Each product is
    ''' truncated to the cent.
    ''' </summary>
    Private Shared Sub UPEVP()

        ' 2016 Seite 32
        If PensionInsuranceStatus > 1 Then
            InsuranceLumpSum1 = 0
        Else

            If TaxableGrossWagePension > AssessmentCeilingPensionPap Then
                TaxableGrossWagePension = AssessmentCeilingPensionPap
            End If

            InsuranceLumpSum1 = TaxBenefitPreInsurance * TaxableGrossWagePension
            InsuranceLumpSum1 = InsuranceLumpSum1 * 100
            InsuranceLumpSum1 = Int(InsuranceLumpSum1)
            InsuranceLumpSum1 = InsuranceLumpSum1 / 100
            InsuranceLumpSum1 = InsuranceLumpSum1 * RVSATZAN
            InsuranceLumpSum1 = InsuranceLumpSum1 * 100
            InsuranceLumpSum1 = Int(InsuranceLumpSum1)
            InsuranceLumpSum1 = InsuranceLumpSum1 / 100
        End If

        InsuranceLumpSum2 = 0.12 * TaxableGrossWagePension
        InsuranceLumpSum2 = InsuranceLumpSum2 * 100
        InsuranceLumpSum2 = Int(InsuranceLumpSum2)
        InsuranceLumpSum2 = InsuranceLumpSum2 / 100

        If TaxClass = 3 Then
            MaxInsuranceDeduction = 3000
        Else
            MaxInsuranceDeduction = 1900
        End If

        If InsuranceLumpSum2 > MaxInsuranceDeduction Then
            InsuranceLumpSum2 = MaxInsuranceDeduction
        End If

        InsuranceLumpSumN = Math.Ceiling(InsuranceLumpSum1 + InsuranceLumpSum2)

        ' MVSP runs after InsuranceLumpSum2, so the 12 percent is taken on the base capped at the
        ' pension ceiling, not the lower health ceiling.
        MVSP()

        If InsuranceLumpSumN > InsuranceLumpSum Then
            InsuranceLumpSum = InsuranceLumpSumN
        End If

    End Sub

    ''' <summary>
    ''' Sets InsuranceLumpSum from the health and care part plus InsuranceLumpSum1, rounded up. The
    ''' statutory case is the base times the employee rates, for example 40000*(0.081+0.01175) =
    ''' 3710. The private premium is monthly in cents. Flag 2 subtracts the employer shares. Class 6
    ''' gets nothing.
    ''' </summary>
    Private Shared Sub MVSP()

        If TaxableGrossWagePension > AssessmentCeilingHealthCare Then
            TaxableGrossWagePension = AssessmentCeilingHealthCare
        End If

        If PrivateHealthFlag > 0 Then
            If TaxClass = 6 Then
                InsuranceLumpSum3 = 0
            Else
                InsuranceLumpSum3 = PrivateHealthPremium * 12 / 100
                InsuranceLumpSum3 = Math.Floor(InsuranceLumpSum3 * 100) / 100

                If PrivateHealthFlag = 2 Then
                    InsuranceLumpSum3 = InsuranceLumpSum3 - TaxableGrossWagePension * (HealthRateEmployer + CareRateEmployer)
                    InsuranceLumpSum3 = Math.Floor(InsuranceLumpSum3 * 100) / 100
                End If
            End If
        Else
            InsuranceLumpSum3 = TaxableGrossWagePension * (HealthRateEmployee + CareRateEmployee)
            InsuranceLumpSum3 = Math.Floor(InsuranceLumpSum3 * 100) / 100
        End If

        InsuranceLumpSum = Math.Ceiling(InsuranceLumpSum3 + InsuranceLumpSum1)
    End Sub

    Private Shared Sub MST56()

        'PAP 2016 Seite 33
        TaxRoundedX = Amount

        ' Above TaxClass5Limit2, the income is taxed at 42%, and at 45% above TaxClass5Limit3,
        ' on top of the tax at TaxClass5Limit2.
        If TaxRoundedX > TaxClass5Limit2 Then
            TaxRounded = TaxClass5Limit2
            UP56()
            If TaxRoundedX > TaxClass5Limit3 Then
                Tax = Tax + (TaxClass5Limit3 - TaxClass5Limit2) * 0.42
                Tax = Tax + (TaxRoundedX - TaxClass5Limit3) * 0.45
                Tax = Int(Tax)
            Else
                Tax = Tax + (TaxRoundedX - TaxClass5Limit2) * 0.42
                Tax = Int(Tax)
            End If

        Else
            ' At or below the second limit, the direct result is used unless the capped comparison
            ' below is lower.
            TaxRounded = TaxRoundedX
            UP56()
            ' Between the first two weights, the result is the lower of the direct result and the
            ' tax at TaxClass5Limit1 plus 42% of the excess.
            If TaxRoundedX > TaxClass5Limit1 Then
                VERGL = Tax
                TaxRounded = TaxClass5Limit1
                UP56()
                HOCH = Tax + (TaxRoundedX - TaxClass5Limit1) * 0.42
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
    ''' Returns the larger of 14 percent of TaxRounded and twice the tariff difference between 1.25
    ''' and 0.75 times it. Example: TaxRounded 20000 compares Int(2800) with 2*(T(25000) -
    ''' T(15000)). Amount keeps two decimals here, and UPTAB16 overwrites Tax on each call.
    ''' </summary>
    Private Shared Sub UP56()

        'PAP 2016 Seite 33
        Amount = TaxRounded * 1.25
        Amount = Amount * 100
        Amount = Int(Amount)
        Amount = Amount / 100
        UPTAB16()

        Tax1 = Tax
        Amount = TaxRounded * 0.75
        Amount = Amount * 100
        Amount = Int(Amount)
        Amount = Amount / 100
        UPTAB16()

        Tax2 = Tax
        DIFF = (Tax1 - Tax2) * 2
        MIST = TaxRounded * 0.14
        MIST = Int(MIST)

        If MIST > DIFF Then
            Tax = MIST
        Else
            Tax = DIFF
        End If
    End Sub

    ''' <summary>
    ''' Computes the surcharge as 5.5 percent of AnnualAssessmentBase, held to at most 20 percent of
    ''' the part above the free amount. Example: 1000 with 972 free gives 55.00 and 5.6, so 5.6 is
    ''' used. Both results go to the period in cents through UPANTEIL.
    ''' </summary>
    Private Shared Sub MSOLZ()

        'PAP 2016 Seite 26 bzw. 68
        SolidarityFreeAmount = SolidarityFreeAmount * TariffCode
        If AnnualAssessmentBase > SolidarityFreeAmount Then
            SolidarityAnnual = AnnualAssessmentBase * 5.5

            SolidarityAnnual = Int(SolidarityAnnual)
            SolidarityAnnual = SolidarityAnnual / 100
            SOLZMIN = (AnnualAssessmentBase - SolidarityFreeAmount) * 20 / 100

            If SOLZMIN < SolidarityAnnual Then
                SolidarityAnnual = SOLZMIN
            End If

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
    ''' Turns an annual cent amount into the period amount, truncated. Example: monthly, 1200099
    ''' becomes 100008. Other PayPeriod values leave ANTEIL1 unchanged.
    ''' </summary>
    Private Shared Sub UPANTEIL()

        'PAP 2016 Seite 28
        If PayPeriod = 1 Then 'Jahreslohnzahlung
            ANTEIL1 = AnnualTaxable
        End If

        If PayPeriod = 2 Then 'Monatslohnzahlung
            ANTEIL1 = AnnualTaxable / 12
            ANTEIL1 = Int(ANTEIL1)
        End If

        If PayPeriod = 3 Then 'Wochenlohnzahlung
            ANTEIL1 = AnnualTaxable * 7 / 360
            ANTEIL1 = Int(ANTEIL1)
        End If

        If PayPeriod = 4 Then 'Tageslohnzahlung
            ANTEIL1 = AnnualTaxable / 360
            ANTEIL1 = Int(ANTEIL1)
        End If
    End Sub

    ''' <summary>
    ''' Computes the extra tax on the one-off payment SONSTB in annual mode. It is the tax with the
    ''' payment minus the tax without it (LSTOSO from MOSONST), scaled and floored to 100 cents.
    ''' Example: 520000 minus 480000 with factor 1 gives 40000. The health amount difference is also
    ''' kept.
    ''' </summary>
    Private Shared Sub MSONST()

        'PAP 2016 Seite 65
        PayPeriod = 1

        If PensionMonthCount = 0 Then
            PensionMonthCount = 12
        End If

        If SONSTB = 0 Then
            HealthInsuranceOther = 0
            LSTSO = 0
            TaxSupplement = 0
            SolidarityTaxSpecial = 0
            ChurchTaxBaseSpecial = 0
        Else

            MOSONST()
            UPVKV()
            HealthInsuranceOther = HealthInsuranceAmount
            ' The cent sums are floored and then converted to whole units.
            AnnualTaxableGross = Math.Floor(AnnualGrossWage + SONSTB) / 100
            AnnualTaxablePension = Math.Floor(AnnualPension + PensionExempt) / 100
            PensionBaseSpecial = STERBE
            MRE4SONST()
            MLSTJAHR()
            WeightedPensionFreeMonth = (TaxableIncome - BasicAllowance) * 100

            If WeightedPensionFreeMonth < 0 Then
                WeightedPensionFreeMonth = 0
            End If

            UPVKV()
            HealthInsuranceOther = HealthInsuranceAmount - HealthInsuranceOther
            LSTSO = Tax * 100
            TaxSupplement = Math.Floor((LSTSO - LSTOSO) * ScalingFactor / 100) * 100
            If TaxSupplement < 0 Then
                TaxSupplement = 0
            End If

            ' 5.5 percent, truncated. Example: 40000 gives 2200.
            SolidarityTaxSpecial = Int(TaxSupplement * 5.5 / 100)

            If ChurchTaxFlag > 0 Then
                ChurchTaxBaseSpecial = TaxSupplement
            Else
                ChurchTaxBaseSpecial = 0
            End If

        End If
    End Sub

End Class
