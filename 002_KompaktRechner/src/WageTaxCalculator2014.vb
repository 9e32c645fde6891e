''' <summary>
''' Computes an annual wage tax, a solidarity amount and church-tax bases from pay-period inputs.
''' Every routine is a Shared sub that reads and writes fields on clMain rather than taking
''' arguments. CalculateWageTax2014 is the entry point: it annualises the inputs, derives reliefs
''' and allowances, runs the zoned tariff, converts results back to the pay period, then handles
''' other payments (MSONST) and spread payments (MVMT). Many helpers overwrite shared working fields
''' such as AnnualTaxableGross, TaxableGrossWagePension, Amount and Tax, so the call order matters
''' and each result is copied out before the next helper runs. Inputs are in hundredths; the annual
''' working values are in whole units.
''' </summary>
Public Class WageTaxCalculator2014

	''' <summary>
	''' Maps clMain.Amount to Tax through five zones whose bounds together cover every Amount, then
	''' multiplies by TariffCode. Callers set Amount to income already divided by TariffCode, so a
	''' code of 2 taxes half the income and doubles the result.
	''' </summary>
	Shared Sub UPTAB14()

        ' Reset on every call; only the top zone raises it to 45.
        clMain.Spitzensteuersatz = 42


        If clMain.Amount < 8355.0 Then
            clMain.Tax = 0.0
            clMain.EStGrenz = 0
        End If


        ' Quadratic zone. Example Amount 10000: AuxiliaryValue 0.1646, ComputedValue
        ' 0.1646*974.58+1400 = 1560.42, Tax Int(1560.42*0.1646) = 256.
        If clMain.Amount >= 8355.0 And clMain.Amount < 13470.0 Then
            clMain.AuxiliaryValue = (clMain.Amount - 8354.0) / 10000.0
            ' Scaling by a million, applying Int and dividing back truncates AuxiliaryValue to six
            ' decimals before it enters the polynomial.
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 974.58
            clMain.ComputedValue = clMain.ComputedValue + 1400
            clMain.Tax = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = Int(clMain.Tax)
            ' EStGrenz is the slope of the Tax polynomial per 100 of Amount, i.e. the marginal
            ' rate in percent: 14.0 at the zone start, rising with AuxiliaryValue.
            clMain.EStGrenz = (1949.16 * clMain.AuxiliaryValue + 1400.0) / 100.0
        End If


        If clMain.Amount >= 13470.0 And clMain.Amount < 52882.0 Then
            ' Same scheme with offset 13469; the added 971 matches the tax the previous zone
            ' reaches at its end ((0.5116*974.58+1400)*0.5116 is about 971), so the curve joins.
            clMain.AuxiliaryValue = (clMain.Amount - 13469.0) / 10000.0
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue = clMain.AuxiliaryValue / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue = clMain.ComputedValue + 2397
            clMain.ComputedValue = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = clMain.ComputedValue + 971
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (457.48 * clMain.AuxiliaryValue + 2397.0) / 100.0
        End If

        If clMain.Amount >= 52882.0 And clMain.Amount < 250731.0 Then
            ' Linear zone; example Amount 60000 gives Int(60000*0.42 - 8239) = 16961.
            clMain.Tax = clMain.Amount * 0.42 - 8239
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 42.0
        End If

        If clMain.Amount >= 250731.0 Then
            clMain.Tax = clMain.Amount * 0.45 - 15761
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 45.0
            clMain.Spitzensteuersatz = 45
        End If

        ' Applied after every zone, including Amounts below the first bound, where Tax is already
        ' 0.
        clMain.Tax = clMain.Tax * clMain.TariffCode
    End Sub

    ''' <summary>
    ''' Computes the extra tax on CompensationPayment plus VKAPA as the smaller of two increments
    ''' over the baseline WageTaxPart1: WageTaxPart3 taxes everything at once, and WageTaxPart2 uses
    ''' the one-fifth method in MLSTJAHR. It reads the LSTSO that MSONST leaves and runs under the
    ''' PayPeriod 1 that MSONST set.
    ''' </summary>
    Private Shared Sub MVMT()

        ' A negative VKAPA counts as zero, so it can neither trigger the block nor reduce the
        ' bases.
        If clMain.VKAPA < 0.0 Then
            clMain.VKAPA = 0.0
        End If
        If clMain.CompensationPayment + clMain.VKAPA > 0.0 Then
            ' LSTSO is 0 when there was no other payment, so the baseline is the tax without it;
            ' otherwise the baseline already includes the other payment and the increment covers
            ' only the spread payment.
            If clMain.LSTSO = 0 Then
                MOSONST()
                clMain.WageTaxPart1 = clMain.LSTOSO
            Else
                clMain.WageTaxPart1 = clMain.LSTSO
            End If
            clMain.PensionBaseSpecial = clMain.STERBE + clMain.VKAPA
            ' Rebuilds annual gross from the annual hundredths inputs, now including the other
            ' payment and both spread payment parts.
            clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment + clMain.VKAPA) / 100.0
            clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualPension + clMain.PensionExempt + clMain.VKAPA) / 100.0
            ' Value 2 makes MRE4ABZ subtract ENTSCH and keeps MLSTJAHR on its ordinary path.
            clMain.VmtIndicator = 2
            MRE4SONST()
            MLSTJAHR()
            clMain.WageTaxPart3 = clMain.Tax * 100.0
            ' MRE4ABZ resets TaxableGrossWagePension from AnnualTaxableGross, so both deductions
            ' are reapplied after it; the reliefs set by MRE4SONST stay in place.
            MRE4ABZ()
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - (clMain.GrossWageEntry / 100.0) - (clMain.SONSTENT / 100.0)
            ' Value 1 switches MLSTJAHR to the one-fifth method, which takes CompensationPayment
            ' and VKAPA out of the income and spreads them.
            clMain.VmtIndicator = 1
            MLSTJAHR()
            clMain.WageTaxPart2 = clMain.Tax * 100.0
            clMain.TaxVariable = clMain.WageTaxPart2 - clMain.WageTaxPart1
            clMain.WageTaxPart3 = clMain.WageTaxPart3 - clMain.WageTaxPart1
            ' The lower of the two increments is kept.
            If clMain.WageTaxPart3 < clMain.TaxVariable Then
                clMain.TaxVariable = clMain.WageTaxPart3
            End If
            If clMain.TaxVariable < 0.0 Then
                clMain.TaxVariable = 0.0
            Else
                clMain.TaxVariable = clMain.TaxVariable * clMain.ScalingFactor
                ' Rounds down to a multiple of 100 hundredths, e.g. 123456 becomes 123400.
                clMain.TaxVariable = Math.Floor(clMain.TaxVariable / 100.0) * 100.0
            End If
            ' Solidarity part is 5.5 percent rounded down; 123400 gives 6787.
            clMain.SolidarityTaxVariable = Math.Floor(clMain.TaxVariable * 5.5 / 100.0)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseLevy = clMain.TaxVariable
            Else
                clMain.ChurchTaxBaseLevy = 0.0
            End If
        Else
            clMain.TaxVariable = 0.0
            clMain.SolidarityTaxVariable = 0.0
            clMain.ChurchTaxBaseLevy = 0.0
        End If
    End Sub

    ''' <summary>
    ''' Computes LSTOSO, the annual tax in hundredths without other payments, from the annual inputs
    ''' rather than the period values, overwriting the annual working fields that MRE4JL filled.
    ''' </summary>
    Private Shared Sub MOSONST()

        clMain.AnnualTaxableGross = clMain.AnnualGrossWage / 100.0
        clMain.AnnualTaxablePension = clMain.AnnualPension / 100.0
        clMain.AnnualWageTaxAllowance = clMain.JFREIB / 100.0
        clMain.AnnualWageTaxAddition = clMain.AnnualAddition / 100.0
        MRE4()
        MRE4ABZ()
        ' Subtracted after MRE4ABZ because that call resets TaxableGrossWagePension.
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - (clMain.GrossWageEntry / 100.0)
        ' MZTABFB rebuilds TariffAllowance, so a child allowance added in CalculateWageTax2014
        ' does not reach this result.
        MZTABFB()
        MLSTJAHR()
        clMain.LSTOSO = clMain.Tax * 100.0
    End Sub

    ''' <summary>
    ''' Recomputes reliefs, then swaps in the variants that include PensionBaseSpecial:
    ''' PensionRelief before MRE4ABZ so the taxable wage uses it, and the supplement before MZTABFB
    ''' so TariffAllowance uses it.
    ''' </summary>
    Private Shared Sub MRE4SONST()

        MRE4()
        clMain.PensionRelief = clMain.PensionReliefSpecial
        MRE4ABZ()
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - (clMain.GrossWageEntry / 100.0) - (clMain.SONSTENT / 100.0)
        clMain.PensionReliefSupplement = clMain.PensionReliefSupplementSpecial
        MZTABFB()
    End Sub

    ''' <summary>
    ''' Entry point. Period shares are produced before MSONST because MSONST sets PayPeriod to 1,
    ''' after which UPANTEIL would treat values as annual.
    ''' </summary>
    Shared Sub CalculateWageTax2014()

        MRE4JL()
        ' Clears values that MSONST or MVMT of an earlier run can leave, so MRE4 and MRE4ABZ
        ' compute the plain case.
        clMain.PensionBaseSpecial = 0
        clMain.VmtIndicator = 0
        MRE4()
        MRE4ABZ()
        MZTABFB()
        MLSTJAHR()
        clMain.WageTaxAnnual = clMain.Tax * clMain.ScalingFactor
        UPLSTLZZ()
        UPVKVLZZ()
        ' Child allowances enter only the base for solidarity and church tax, not WageTaxAnnual;
        ' TariffAllowance stays raised until MZTABFB next rebuilds it.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal
            MRE4ABZ()
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax * clMain.ScalingFactor
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If
        MSOLZ()
        MSONST()
        MVMT()
    End Sub

    ''' <summary>
    ''' Annualises the period inputs (hundredths) into whole units by PayPeriod: 1 keeps them, 2
    ''' multiplies by 12, 3 by 360/7 with truncation to a hundredth, 4 by 360. Other PayPeriod
    ''' values leave the annual fields as they were. Example PayPeriod 3, GrossWage 70000:
    ''' 70000*360/7 = 3600000, giving 36000.
    ''' </summary>
    Private Shared Sub MRE4JL()

        If clMain.PayPeriod = 1 Then
            clMain.AnnualTaxableGross = clMain.GrossWage / 100
            clMain.AnnualTaxablePension = clMain.Pension / 100
            clMain.AnnualWageTaxAllowance = clMain.PeriodAllowance / 100
            clMain.AnnualWageTaxAddition = clMain.PeriodAddition / 100
        End If
        If clMain.PayPeriod = 2 Then
            clMain.AnnualTaxableGross = (clMain.GrossWage * 12) / 100
            clMain.AnnualTaxablePension = (clMain.Pension * 12) / 100
            clMain.AnnualWageTaxAllowance = (clMain.PeriodAllowance * 12) / 100
            clMain.AnnualWageTaxAddition = (clMain.PeriodAddition * 12) / 100
        End If
        If clMain.PayPeriod = 3 Then
            clMain.AnnualTaxableGross = (clMain.GrossWage * 360) / 7
            clMain.AnnualTaxableGross = Int(clMain.AnnualTaxableGross)
            clMain.AnnualTaxableGross = clMain.AnnualTaxableGross / 100
            clMain.AnnualTaxablePension = (clMain.Pension * 360) / 7
            clMain.AnnualTaxablePension = Int(clMain.AnnualTaxablePension)
            clMain.AnnualTaxablePension = clMain.AnnualTaxablePension / 100
            clMain.AnnualWageTaxAllowance = (clMain.PeriodAllowance * 360) / 7
            clMain.AnnualWageTaxAllowance = Int(clMain.AnnualWageTaxAllowance)
            clMain.AnnualWageTaxAllowance = clMain.AnnualWageTaxAllowance / 100
            clMain.AnnualWageTaxAddition = (clMain.PeriodAddition * 360) / 7
            clMain.AnnualWageTaxAddition = Int(clMain.AnnualWageTaxAddition)
            clMain.AnnualWageTaxAddition = clMain.AnnualWageTaxAddition / 100
        End If
        If clMain.PayPeriod = 4 Then
            clMain.AnnualTaxableGross = (clMain.GrossWage * 360) / 100
            clMain.AnnualTaxablePension = (clMain.Pension * 360) / 100
            clMain.AnnualWageTaxAllowance = (clMain.PeriodAllowance * 360) / 100
            clMain.AnnualWageTaxAddition = (clMain.PeriodAddition * 360) / 100
        End If
        ' With FactorMethodFlag set, ScalingFactor is left unchanged here.
        If clMain.FactorMethodFlag = 0 Then
            clMain.ScalingFactor = 1.0
        End If
    End Sub

    ''' <summary>
    ''' Derives the pension relief and its supplement from tables indexed by start year, plus
    ''' variants that include PensionBaseSpecial, then runs MRE4ALTE. Results are in whole units;
    ''' PensionBase stays in hundredths.
    ''' </summary>
    Private Shared Sub MRE4()

        If clMain.AnnualTaxablePension = 0 Then
            clMain.PensionReliefSupplement = 0.0
            clMain.PensionRelief = 0.0
            clMain.PensionReliefSupplementSpecial = 0
            clMain.PensionReliefSpecial = 0
        Else
            ' Index: years before 2006 use 1, 2006 to 2039 use year minus 2004 (2010 gives 6),
            ' later years use 36.
            If clMain.PensionStartYear < 2006 Then
                clMain.LoopIndexJ = 1
            Else
                If clMain.PensionStartYear < 2040 Then
                    clMain.LoopIndexJ = clMain.PensionStartYear - 2004
                Else
                    clMain.LoopIndexJ = 36
                End If
            End If
            ' For PayPeriod 1 the TAB2 and TAB3 caps are prorated by PensionMonthCount twelfths,
            ' e.g. 6 gives half.
            If clMain.PayPeriod = 1 Then
                clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                clMain.PensionReliefMax = (clMain.TAB2(clMain.LoopIndexJ) / 12) * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = (clMain.TAB3(clMain.LoopIndexJ) / 12) * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            Else
                clMain.PensionBase = clMain.PensionMonth * 12 + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ)
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' TAB1 acts as a rate on the hundredths base; Ceiling rounds up to a whole hundredth
            ' before the division, then the cap applies.
            clMain.PensionRelief = clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ)
            clMain.PensionRelief = Math.Ceiling(clMain.PensionRelief)
            clMain.PensionRelief = clMain.PensionRelief / 100
            If clMain.PensionRelief > clMain.PensionReliefMax Then
                clMain.PensionRelief = clMain.PensionReliefMax
            End If
            ' The special variant adds the rate applied to PensionBaseSpecial, rounds up to a
            ' hundredth and is capped at the full TAB2, even where PayPeriod 1 prorated the
            ' ordinary cap.
            clMain.PensionReliefSpecial = clMain.PensionRelief + ((clMain.PensionBaseSpecial * clMain.TAB1(clMain.LoopIndexJ)) / 100)
            clMain.PensionReliefSpecial = clMain.PensionReliefSpecial * 100
            clMain.PensionReliefSpecial = Math.Ceiling(clMain.PensionReliefSpecial)
            clMain.PensionReliefSpecial = clMain.PensionReliefSpecial / 100
            If clMain.PensionReliefSpecial > clMain.TAB2(clMain.LoopIndexJ) Then
                clMain.PensionReliefSpecial = clMain.TAB2(clMain.LoopIndexJ)
            End If
            ' The special supplement may exceed neither what remains of the combined base after
            ' the special relief nor TAB3.
            clMain.PensionReliefSupplementMaxSpecial = ((clMain.PensionBase + clMain.PensionBaseSpecial) / 100) - clMain.PensionReliefSpecial
            clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplement + (clMain.PensionBaseSpecial / 100)
            clMain.PensionReliefSupplementSpecial = Math.Ceiling(clMain.PensionReliefSupplementSpecial)
            If clMain.PensionReliefSupplementSpecial > clMain.PensionReliefSupplementMaxSpecial Then
                clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplementMaxSpecial
            End If
            If clMain.PensionReliefSupplementSpecial > clMain.TAB3(clMain.LoopIndexJ) Then
                clMain.PensionReliefSupplementSpecial = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' The ordinary supplement likewise may not exceed the pension left after the relief.
            clMain.PensionReliefSupplementMax = clMain.PensionBase / 100 - clMain.PensionRelief
            If clMain.PensionReliefSupplement > clMain.PensionReliefSupplementMax Then
                clMain.PensionReliefSupplement = clMain.PensionReliefSupplementMax
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            End If
        End If
        MRE4ALTE()
    End Sub

    ''' <summary>
    ''' ALTER1 of 0 gives no relief. Otherwise TAB4 is a rate on the gross without pension, rounded
    ''' up to a hundredth and capped by TAB5, with the same year-to-index mapping as MRE4 applied to
    ''' AgeReliefStartYear.
    ''' </summary>
    Private Shared Sub MRE4ALTE()
        If clMain.ALTER1 = 0 Then
            clMain.ALTE = 0.0
        Else
            If clMain.AgeReliefStartYear < 2006 Then
                clMain.LoopIndexK = 1
            Else
                If clMain.AgeReliefStartYear < 2040 Then
                    clMain.LoopIndexK = clMain.AgeReliefStartYear - 2004
                Else
                    clMain.LoopIndexK = 36
                End If
            End If
            clMain.AssessmentBase = clMain.AnnualTaxableGross - clMain.AnnualTaxablePension
            clMain.ALTE = clMain.AssessmentBase * clMain.TAB4(clMain.LoopIndexK)
            clMain.ALTE = clMain.ALTE * 100
            clMain.ALTE = Math.Ceiling(clMain.ALTE)
            clMain.ALTE = clMain.ALTE / 100
            clMain.HBALTE = clMain.TAB5(clMain.LoopIndexK)
            If clMain.ALTE > clMain.HBALTE Then
                clMain.ALTE = clMain.HBALTE
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds TaxableGrossWage and TaxablePension, each floored at 0, and resets
    ''' TaxableGrossWagePension to the gross, subtracting ENTSCH only when VmtIndicator is 2.
    ''' Because of that reset, callers subtract GrossWageEntry and SONSTENT after calling it.
    ''' </summary>
    Private Shared Sub MRE4ABZ()

        clMain.TaxableGrossWage = clMain.AnnualTaxableGross - clMain.PensionRelief - clMain.ALTE - clMain.AnnualWageTaxAllowance + clMain.AnnualWageTaxAddition
        If clMain.TaxableGrossWage < 0.0 Then
            clMain.TaxableGrossWage = 0.0
        End If
        clMain.TaxableGrossWagePension = clMain.AnnualTaxableGross
        If clMain.VmtIndicator = 2 Then
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - (clMain.ENTSCH / 100.0)
        End If
        clMain.TaxablePension = clMain.AnnualTaxablePension - clMain.PensionRelief
        If clMain.TaxablePension < 0.0 Then
            clMain.TaxablePension = 0
        End If
    End Sub

    Private Shared Sub MZTABFB()

        clMain.EmployeeLumpSum = 0

        ' Caps the supplement at the taxable pension.
        If clMain.TaxablePension >= 0.0 Then
            If clMain.TaxablePension < clMain.PensionReliefSupplement Then
                clMain.PensionReliefSupplement = clMain.TaxablePension
            End If
        End If
        ' For classes below 6 the lump sum is the pension left after the supplement (at most 102,
        ' rounded up) plus the wage above the pension (at most 1000). Example wage 800, pension 0:
        ' 800.
        If clMain.TaxClass < 6 Then
            If clMain.TaxablePension > 0.0 Then
                If clMain.TaxablePension - clMain.PensionReliefSupplement < 102.0 Then
                    clMain.EmployeeLumpSum = Math.Ceiling(clMain.TaxablePension - clMain.PensionReliefSupplement)
                Else
                    clMain.EmployeeLumpSum = 102
                End If
            End If
        Else
            ' Class 6 gets neither the supplement nor its special variant.
            clMain.PensionReliefSupplement = 0
            clMain.PensionReliefSupplementSpecial = 0
        End If
        If clMain.TaxClass < 6 Then
            If clMain.TaxableGrossWage > clMain.TaxablePension Then
                If clMain.TaxableGrossWage - clMain.TaxablePension < 1000.0 Then
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension
                    clMain.EmployeeLumpSum = Math.Ceiling(clMain.EmployeeLumpSum)
                Else
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 1000
                End If
            End If
        End If
        ' TariffCode 2 is used only for class 3; UPMLST divides income by it and UPTAB14
        ' multiplies tax by it.
        clMain.TariffCode = 1
        If clMain.TaxClass = 1 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
        Else
            If clMain.TaxClass = 2 Then
                clMain.SingleParentAllowance = 1308
                clMain.SpecialExpensesLumpSum = 36
                clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
            Else
                If clMain.TaxClass = 3 Then
                    clMain.TariffCode = 2
                    clMain.SpecialExpensesLumpSum = 36
                    clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
                Else
                    If clMain.TaxClass = 4 Then
                        clMain.SpecialExpensesLumpSum = 36
                        ' Class 4 uses half the per-child amount, so 2 children give 7008.
                        clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 3504
                    Else
                        If clMain.TaxClass = 5 Then
                            clMain.SpecialExpensesLumpSum = 36
                            clMain.ChildAllowanceTotal = 0.0
                        Else
                            clMain.ChildAllowanceTotal = 0.0
                        End If
                    End If
                End If
            End If
        End If
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement
    End Sub

    ''' <summary>
    ''' Computes Tax from TaxableIncome after UPEVP sets InsuranceLumpSum. With VmtIndicator 1 the
    ''' spread payments are taken out of income, re-added at one fifth, and five times the resulting
    ''' tax increase is added back.
    ''' </summary>
    Private Shared Sub MLSTJAHR()

        UPEVP()
        If clMain.VmtIndicator <> 1 Then
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
            UPMLST()
        Else
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum - (clMain.CompensationPayment / 100.0) - (clMain.VKAPA / 100.0)
            If clMain.TaxableIncome < 0.0 Then
                ' If income without the payments is negative, the whole amount is divided by 5,
                ' taxed, and the tax multiplied by 5; e.g. -1000 with payments worth 6000 taxes
                ' 1000, then Tax times 5.
                clMain.TaxableIncome = (clMain.TaxableIncome + (clMain.CompensationPayment / 100.0) + (clMain.VKAPA / 100.0)) / 5.0
                clMain.TaxableIncome = clMain.TaxableIncome * 100.0
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100.0
                UPMLST()
                clMain.Tax = clMain.Tax * 5.0
            Else
                UPMLST()
                ' Saved because the next UPMLST overwrites Tax.
                clMain.STOVMT = clMain.Tax
                ' The payments are in hundredths, so dividing by 500 adds one fifth in whole
                ' units. Example income 30000, payments 500000: Tax = (T(31000) - T(30000))*5 +
                ' T(30000).
                clMain.TaxableIncome = clMain.TaxableIncome + ((clMain.CompensationPayment + clMain.VKAPA) / 500.0)
                clMain.TaxableIncome = clMain.TaxableIncome * 100.0
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100.0
                UPMLST()
                clMain.Tax = ((clMain.Tax - clMain.STOVMT) * 5) + clMain.STOVMT
            End If
        End If
    End Sub

    Private Shared Sub UPVKVLZZ()

        UPVKV()
        clMain.AnnualTaxable = clMain.HealthInsuranceAmount
        UPANTEIL()
        clMain.HealthInsurancePeriod = clMain.ANTEIL1
    End Sub

    ''' <summary>
    ''' Reads InsuranceLumpSum2 and InsuranceLumpSum3 from the last UPEVP run, so it follows
    ''' MLSTJAHR; for a positive PrivateHealthFlag the larger one in hundredths is used, otherwise
    ''' 0.
    ''' </summary>
    Private Shared Sub UPVKV()

        If clMain.PrivateHealthFlag > 0 Then
            If clMain.InsuranceLumpSum2 > clMain.InsuranceLumpSum3 Then
                clMain.HealthInsuranceAmount = clMain.InsuranceLumpSum2 * 100.0
            Else
                clMain.HealthInsuranceAmount = clMain.InsuranceLumpSum3 * 100.0
            End If
        Else
            clMain.HealthInsuranceAmount = 0.0
        End If
    End Sub

    ''' <summary>
    ''' Converts the annual wage tax to hundredths, then to the pay period share via UPANTEIL.
    ''' </summary>
    Private Shared Sub UPLSTLZZ()

        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100.0
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1
    End Sub

    ''' <summary>
    ''' ZVEFAKTOR keeps the income before rounding and splitting. Amount is income per TariffCode
    ''' rounded down; classes 5 and 6 go through MST56 instead of the direct tariff.
    ''' </summary>
    Private Shared Sub UPMLST()

        clMain.ZVEFAKTOR = clMain.TaxableIncome
        ' Income below 1 gives Amount 0 and so zero tax on both paths.
        If clMain.TaxableIncome < 1.0 Then
            clMain.TaxableIncome = 0.0
            clMain.Amount = 0.0
        Else
            clMain.Amount = clMain.TaxableIncome / clMain.TariffCode
            clMain.Amount = Math.Floor(clMain.Amount)
        End If
        If clMain.TaxClass < 5 Then
            UPTAB14()
            Exit Sub
        End If
        MST56()
    End Sub

    ''' <summary>
    ''' The insurance lump sum is the larger of InsuranceLumpSumN and the MVSP value.
    ''' TaxableGrossWagePension is capped in place here and again inside MVSP at 48600, so
    ''' InsuranceLumpSum2 uses the first cap and MVSP the second.
    ''' </summary>
    Private Shared Sub UPEVP()
        ' Status 0 caps the base at 71400, status 1 at 60000; higher statuses get no
        ' InsuranceLumpSum1.
        If clMain.PensionInsuranceStatus <= 1 Then
            If clMain.PensionInsuranceStatus = 0 Then
                If clMain.TaxableGrossWagePension > 71400 Then
                    clMain.TaxableGrossWagePension = 71400
                End If
            Else
                If clMain.TaxableGrossWagePension > 60000 Then
                    clMain.TaxableGrossWagePension = 60000
                End If
            End If
            ' 56 percent of the base, then 9.45 percent of that, each truncated to a hundredth;
            ' 50000 gives 28000, then 2646.
            clMain.InsuranceLumpSum1 = 0.56 * clMain.TaxableGrossWagePension
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100.0
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100.0
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 0.0945
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100.0
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100.0
        Else
            clMain.InsuranceLumpSum1 = 0.0
        End If
        ' 12 percent truncated, capped at 3000 for class 3 and 1900 otherwise; 50000 gives 6000,
        ' capped to 1900.
        clMain.InsuranceLumpSum2 = 0.12 * clMain.TaxableGrossWagePension
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 * 100.0
        clMain.InsuranceLumpSum2 = Int(clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 / 100.0
        If clMain.TaxClass = 3 Then
            clMain.MaxInsuranceDeduction = 3000.0
        Else
            clMain.MaxInsuranceDeduction = 1900.0
        End If
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then
            clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        End If
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2
        clMain.InsuranceLumpSumN = Math.Ceiling(clMain.InsuranceLumpSumN)
        MVSP()
        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
        End If
    End Sub

    ''' <summary>
    ''' Sets InsuranceLumpSum3 from the private premium or from rates on the capped base, then
    ''' InsuranceLumpSum as its sum with InsuranceLumpSum1, rounded up.
    ''' </summary>
    Private Shared Sub MVSP()

        If clMain.TaxableGrossWagePension > 48600.0 Then
            clMain.TaxableGrossWagePension = 48600.0
        End If
        If clMain.PrivateHealthFlag > 0 Then
            If clMain.TaxClass = 6 Then
                clMain.InsuranceLumpSum3 = 0.0
            Else
                ' The premium in hundredths times 12 gives an annual amount in whole units,
                ' truncated to a hundredth.
                clMain.InsuranceLumpSum3 = (clMain.PrivateHealthPremium * 12) / 100.0
                clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100.0) / 100.0
                If clMain.PrivateHealthFlag = 2 Then
                    clMain.HealthRateEmployer = 0.07
                    If clMain.CareInsuranceState = 1 Then
                        clMain.CareRateEmployer = 0.00525
                    Else
                        clMain.CareRateEmployer = 0.01025
                    End If
                    ' With flag 2 the employer rate share of the capped base is subtracted.
                    clMain.InsuranceLumpSum3 = clMain.InsuranceLumpSum3 - (clMain.TaxableGrossWagePension * (clMain.HealthRateEmployer + clMain.CareRateEmployer))
                    clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100.0) / 100.0
                End If
            End If
        Else
            clMain.HealthRateEmployee = 0.079
            If clMain.CareInsuranceState = 1 Then
                clMain.CareRateEmployee = 0.01525
            Else
                clMain.CareRateEmployee = 0.01025
            End If
            If clMain.CareInsuranceSurcharge = 1 Then
                clMain.CareRateEmployee = clMain.CareRateEmployee + 0.0025
            End If
            ' Example base 48600, CareInsuranceState not 1, no surcharge: 48600*(0.079+0.01025) =
            ' 4337.55.
            clMain.InsuranceLumpSum3 = clMain.TaxableGrossWagePension * (clMain.HealthRateEmployee + clMain.CareRateEmployee)
            clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100.0) / 100.0
        End If
        clMain.InsuranceLumpSum = Math.Ceiling(clMain.InsuranceLumpSum3 + clMain.InsuranceLumpSum1)
    End Sub

    ''' <summary>
    ''' For classes 5 and 6. Up to 9763 the tax is UP56 of Amount; from 9763 to 26441 it is the
    ''' smaller of that and UP56(9763) plus 42 percent of the excess; above 26441 it is UP56(26441)
    ''' plus 42 percent up to 200584 and 45 percent beyond.
    ''' </summary>
    Private Shared Sub MST56()

        ' Keeps Amount because UP56 overwrites it.
        clMain.TaxRoundedX = clMain.Amount
        If clMain.TaxRoundedX > 26441.0 Then
            clMain.TaxRounded = 26441.0
            UP56()
            If clMain.TaxRoundedX > 200584.0 Then
                ' 73140.06 equals 0.42*(200584-26441), the whole 42 percent band, so both branches
                ' meet at 200584.
                clMain.Tax = clMain.Tax + 73140.06
                clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 200584.0) * 0.45
                clMain.Tax = Int(clMain.Tax)
            Else
                clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 26441.0) * 0.42
                clMain.Tax = Int(clMain.Tax)
            End If
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            If clMain.TaxRoundedX > 9763.0 Then
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 9763.0
                UP56()
                clMain.HOCH = clMain.Tax + (clMain.TaxRoundedX - 9763.0) * 0.42
                clMain.HOCH = Int(clMain.HOCH)
                If clMain.HOCH < clMain.VERGL Then
                    clMain.Tax = clMain.HOCH
                Else
                    clMain.Tax = clMain.VERGL
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tax is twice the tariff difference between 1.25 and 0.75 times TaxRounded, but at least 14
    ''' percent truncated; TariffCode is 1 here because only class 3 sets 2. Example 10000: T(12500)
    ''' = 747, T(7500) = 0, DIFF 1494 beats MIST 1400.
    ''' </summary>
    Private Shared Sub UP56()

        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB14()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount = clMain.Amount * 100.0
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100.0
        UPTAB14()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2.0
        clMain.MIST = clMain.TaxRounded * 0.14
        clMain.MIST = Int(clMain.MIST)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If
    End Sub

    ''' <summary>
    ''' Solidarity is 5.5 percent of AnnualAssessmentBase truncated to a hundredth, limited to 20
    ''' percent of the amount above 972 times TariffCode. Example base 1000, TariffCode 1: 55.00
    ''' versus 5.60, so 5.60.
    ''' </summary>
    Private Shared Sub MSOLZ()

        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            clMain.SolidarityAnnual = clMain.AnnualAssessmentBase * 5.5
            clMain.SolidarityAnnual = Int(clMain.SolidarityAnnual)
            clMain.SolidarityAnnual = clMain.SolidarityAnnual / 100.0
            clMain.SOLZMIN = ((clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20) / 100.0
            If clMain.SOLZMIN < clMain.SolidarityAnnual Then
                clMain.SolidarityAnnual = clMain.SOLZMIN
            End If
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100.0
            UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else
            clMain.SolidarityTaxPeriod = 0.0
        End If
        If clMain.ChurchTaxFlag > 0 Then
            ' The church-tax base is the period share of the assessment base, in hundredths.
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100.0
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0.0
        End If
    End Sub

    ''' <summary>
    ''' Reverses MRE4JL on annual hundredths: PayPeriod 1 keeps the value, others divide by 12, by
    ''' 360/7 or by 360 and truncate. Example 120050 with PayPeriod 2 gives 10004.
    ''' </summary>
    Private Shared Sub UPANTEIL()

        If clMain.PayPeriod = 1 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable
        End If

        If clMain.PayPeriod = 2 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 12.0
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If

        If clMain.PayPeriod = 3 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable * 7.0 / 360.0
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If

        If clMain.PayPeriod = 4 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 360.0
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If
    End Sub

    ''' <summary>
    ''' Extra tax on the other payment SONSTB is the difference between annual tax with and without
    ''' it, scaled and rounded down to a multiple of 100 hundredths, plus its solidarity and church
    ''' bases. It forces PayPeriod 1, so MRE4 prorates by PensionMonthCount and later helpers treat
    ''' values as annual.
    ''' </summary>
    Private Shared Sub MSONST()

        clMain.PayPeriod = 1
        ' A month count of 0 means a full year, so the proration in MRE4 leaves the caps whole.
        If clMain.PensionMonthCount = 0 Then
            clMain.PensionMonthCount = 12
        End If
        If clMain.SONSTB = 0.0 Then
            clMain.HealthInsuranceOther = 0.0
            clMain.LSTSO = 0
            clMain.TaxSupplement = 0.0
            clMain.SolidarityTaxSpecial = 0.0
            clMain.ChurchTaxBaseSpecial = 0.0
        Else
            ' MOSONST sets LSTOSO; the UPVKV snapshot taken next is subtracted later to give the
            ' health amount due to the payment.
            MOSONST()
            UPVKV()
            clMain.HealthInsuranceOther = clMain.HealthInsuranceAmount
            clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualGrossWage + clMain.SONSTB) / 100.0
            clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualPension + clMain.PensionExempt) / 100.0
            clMain.PensionBaseSpecial = clMain.STERBE
            MRE4SONST()
            MLSTJAHR()
            UPVKV()
            clMain.HealthInsuranceOther = clMain.HealthInsuranceAmount - clMain.HealthInsuranceOther
            clMain.LSTSO = clMain.Tax * 100.0
            ' Example LSTSO 500000, LSTOSO 420000, ScalingFactor 1: 80000.
            clMain.TaxSupplement = Math.Floor(((clMain.LSTSO - clMain.LSTOSO) * clMain.ScalingFactor) / 100) * 100
            If clMain.TaxSupplement < 0.0 Then
                clMain.TaxSupplement = 0.0
            End If
            clMain.SolidarityTaxSpecial = Int(clMain.TaxSupplement * 5.5 / 100.0)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement
            Else
                clMain.ChurchTaxBaseSpecial = 0.0
            End If
        End If
    End Sub
End Class
