''' <summary>
''' Computes annual and per-period wage tax, a 5.5 % surcharge and a church tax base, reading its
''' inputs from shared clMain fields and writing every intermediate value and result back to them.
''' CalculateWageTax is the only public entry. It annualises the period inputs (MRE4JL), derives
''' reliefs and allowances (MRE4, MRE4ABZ, MZTABFB), runs the tariff through MLSTJAHR and converts
''' the results back to the pay period, then handles the extra payments in MSONST and MVMT. The
''' helpers pass data only through clMain, so call order matters: each step reads what the previous
''' one left. Several steps overwrite fields in place, such as TaxableGrossWagePension,
''' TariffAllowance and PayPeriod. Amounts held in hundredth units are divided by 100 when
''' annualised and multiplied by 100 again for outputs.
''' </summary>
Public Class WageTaxCalculator2012
    ''' <summary>
    ''' Maps Amount to Tax band by band and sets EStGrenz to the marginal rate in percent. Only one
    ''' band can match, because the ranges do not overlap.
    ''' </summary>
    Private Shared Sub UPTAB10()
        ' Reset on every call, so only the top band leaves 45 behind.
        clMain.Spitzensteuersatz = 42
        If clMain.Amount < 8005 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
        End If
        ' Quadratic band. The offset share is truncated to six decimals before use, so Tax moves
        ' in steps, not continuously.
        If clMain.Amount >= 8005 And clMain.Amount < 13470 Then
            clMain.AuxiliaryValue = (clMain.Amount - 8004) / 10000
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 912.17
            clMain.ComputedValue += 1400
            clMain.Tax = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = Int(clMain.Tax)
            ' 1824.34 is 2 × 912.17, so EStGrenz is the slope of this band's tax formula times
            ' 100.
            clMain.EStGrenz = (1824.34 * clMain.AuxiliaryValue + 1400) / 100
        End If
        ' Worked example: Amount 20000 gives share 0.6531, then (0.6531·228.74 + 2397)·0.6531 +
        ' 1038 ≈ 2701.05, truncated to 2701.
        If clMain.Amount >= 13470 And clMain.Amount < 52882 Then
            clMain.AuxiliaryValue = (clMain.Amount - 13469) / 10000
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue = clMain.AuxiliaryValue / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue += 2397
            clMain.ComputedValue = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = clMain.ComputedValue + 1038
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (457.48 * clMain.AuxiliaryValue + 2397) / 100
        End If
        ' Linear band. For example, 60000·0.42 − 8172 = 17028. EStGrenz is simply the constant
        ' rate.
        If clMain.Amount >= 52882 And clMain.Amount < 250731 Then
            clMain.Tax = clMain.Amount * 0.42 - 8172
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 42
        End If
        If clMain.Amount >= 250731 Then
            clMain.Tax = clMain.Amount * 0.45 - 15694
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 45
            clMain.Spitzensteuersatz = 45
        End If
        ' UPMLST divided the income by TariffCode before the lookup. Multiplying back doubles the
        ' tax when TariffCode is 2 (tax class 3).
        clMain.Tax = clMain.Tax * clMain.TariffCode
    End Sub
    ''' <summary>
    ''' Computes the extra tax on CompensationPayment and VKAPA. It compares an undiluted
    ''' calculation with a one-fifth spread calculation and keeps the smaller increase over the
    ''' baseline WageTaxPart1.
    ''' </summary>
    Private Shared Sub MVMT()
        If clMain.VKAPA < 0 Then clMain.VKAPA = 0
        If (clMain.CompensationPayment + clMain.VKAPA) > 0 Then
            ' LSTSO stays 0 when MSONST found no SONSTB. In that case the baseline is recomputed
            ' by MOSONST. Otherwise the tax already computed with SONSTB is the baseline.
            If clMain.LSTSO = 0 Then
                MOSONST()
                clMain.WageTaxPart1 = clMain.LSTOSO
            Else
                clMain.WageTaxPart1 = clMain.LSTSO
            End If
            clMain.PensionBaseSpecial = clMain.STERBE + clMain.VKAPA
            clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment + clMain.VKAPA) / 100
            clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualPension + clMain.PensionExempt + clMain.VKAPA) / 100
            ' With indicator 2, MRE4ABZ also subtracts ENTSCH/100, while MLSTJAHR still takes its
            ' normal path, because only indicator 1 triggers the spread calculation.
            clMain.VmtIndicator = 2
            MRE4SONST()
            MLSTJAHR()
            ' WageTaxPart3 is the annual tax with the whole payment in the base, kept in hundredth
            ' units.
            clMain.WageTaxPart3 = clMain.Tax * 100
            ' Rerun because UPEVP and MVSP capped TaxableGrossWagePension in place during the
            ' previous MLSTJAHR.
            MRE4ABZ()
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 - clMain.SONSTENT / 100
            ' Indicator 1 makes MLSTJAHR spread CompensationPayment and VKAPA over five, as
            ' explained there.
            clMain.VmtIndicator = 1
            MLSTJAHR()
            clMain.WageTaxPart2 = clMain.Tax * 100
            clMain.TaxVariable = clMain.WageTaxPart2 - clMain.WageTaxPart1
            clMain.WageTaxPart3 = clMain.WageTaxPart3 - clMain.WageTaxPart1
            ' Takes whichever increase over the baseline is smaller.
            If clMain.WageTaxPart3 < clMain.TaxVariable Then
                clMain.TaxVariable = clMain.WageTaxPart3
            End If
            If clMain.TaxVariable < 0 Then
                clMain.TaxVariable = 0
            Else
                clMain.TaxVariable = clMain.TaxVariable * clMain.ScalingFactor
                ' Rounds down to a multiple of 100, e.g. 12345 becomes 12300.
                clMain.TaxVariable = Math.Floor(clMain.TaxVariable / 100) * 100
            End If
            ' 5.5 % of the result, floored; 12300 gives 676.
            clMain.SolidarityTaxVariable = Math.Floor(clMain.TaxVariable * 5.5 / 100)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseLevy = clMain.TaxVariable
            Else
                clMain.ChurchTaxBaseLevy = 0
            End If
        Else
            clMain.TaxVariable = 0
            clMain.SolidarityTaxVariable = 0
            clMain.ChurchTaxBaseLevy = 0
        End If
    End Sub
    ''' <summary>
    ''' Computes the annual tax without other payments from the annual input fields and stores it
    ''' ×100 in LSTOSO. It runs the full relief, allowance and tariff chain in order, because each
    ''' step feeds the next.
    ''' </summary>
    Private Shared Sub MOSONST()
        clMain.AnnualTaxableGross = clMain.AnnualGrossWage / 100
        clMain.AnnualTaxablePension = clMain.AnnualPension / 100
        clMain.AnnualWageTaxAllowance = clMain.JFREIB / 100
        clMain.AnnualWageTaxAddition = clMain.AnnualAddition / 100
        MRE4()
        MRE4ABZ()
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100
        MZTABFB()
        MLSTJAHR()
        clMain.LSTOSO = clMain.Tax * 100
    End Sub
    ''' <summary>
    ''' Rebuilds reliefs and allowances for a calculation that includes special amounts. The caller
    ''' must set PensionBaseSpecial and the annual totals beforehand.
    ''' </summary>
    Private Shared Sub MRE4SONST()
        MRE4()
        ' Must follow MRE4, which recomputes both relief variants, and precede MRE4ABZ, which
        ' subtracts PensionRelief.
        clMain.PensionRelief = clMain.PensionReliefSpecial
        MRE4ABZ()
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 - clMain.SONSTENT / 100
        ' Swapped before MZTABFB, because that method caps the supplement and adds it into
        ' TariffAllowance.
        clMain.PensionReliefSupplement = clMain.PensionReliefSupplementSpecial
        MZTABFB()
    End Sub
    Public Shared Sub CalculateWageTax()
        MRE4JL()
        ' Both are reset so that MRE4 builds no special relief and MRE4ABZ and MLSTJAHR take the
        ' plain path.
        clMain.PensionBaseSpecial = 0
        clMain.VmtIndicator = 0
        MRE4()
        MRE4ABZ()
        MZTABFB()
        MLSTJAHR()
        ' ScalingFactor is forced to 1 in MRE4JL unless FactorMethodFlag is set.
        clMain.WageTaxAnnual = clMain.Tax * clMain.ScalingFactor
        UPLSTLZZ()
        UPVKVLZZ()
        ' Children only affect the base for the surcharge and the church tax. WageTaxAnnual has
        ' already been fixed above. TariffAllowance is enlarged in place, and later MZTABFB calls
        ' rebuild it.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal
            ' Restores TaxableGrossWagePension, which the last MLSTJAHR capped.
            MRE4ABZ()
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax * clMain.ScalingFactor
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If
        ' MSOLZ must run before MSONST, because MSONST switches PayPeriod to 1 and so changes how
        ' UPANTEIL divides.
        MSOLZ()
        MSONST()
        MVMT()
    End Sub
    ''' <summary>
    ''' Annualises the period inputs according to PayPeriod. 1 means the values are already annual,
    ''' 2 means ×12, 3 means ×360/7 truncated, and 4 means ×360. Any other PayPeriod leaves the
    ''' annual fields untouched.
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
            ' Example: GrossWage 70000 gives 70000·360/7 = 3600000, truncated, then /100 = 36000.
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
        If clMain.FactorMethodFlag = 0 Then
            clMain.ScalingFactor = 1
        End If
    End Sub
    ''' <summary>
    ''' Sets the pension relief and its supplement from tables TAB1–TAB3, indexed by start year, and
    ''' also the special variants that include PensionBaseSpecial. Without an annual pension, all
    ''' four are zeroed.
    ''' </summary>
    Private Shared Sub MRE4()
        If clMain.AnnualTaxablePension = 0 Then
            clMain.PensionReliefSupplement = 0
            clMain.PensionRelief = 0
            clMain.PensionReliefSupplementSpecial = 0
            clMain.PensionReliefSpecial = 0
        Else
            ' The index runs from 1 to 36. For example, 2010 gives 6, any year before 2006 gives 1
            ' and any year from 2040 gives 36.
            If clMain.PensionStartYear < 2006 Then
                clMain.LoopIndexJ = 1
            ElseIf clMain.PensionStartYear < 2040 Then
                clMain.LoopIndexJ = clMain.PensionStartYear - 2004
            Else
                clMain.LoopIndexJ = 36
            End If
            If clMain.PayPeriod = 1 Then
                clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                ' With PayPeriod 1 the caps are prorated by PensionMonthCount months, and the
                ' supplement is rounded up to whole euros.
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            Else
                clMain.PensionBase = clMain.PensionMonth * 12 + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ)
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' Rounded up, then scaled by 1/100, and capped at the possibly prorated
            ' PensionReliefMax.
            clMain.PensionRelief = clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ)
            clMain.PensionRelief = Math.Ceiling(clMain.PensionRelief)
            clMain.PensionRelief = clMain.PensionRelief / 100
            If clMain.PensionRelief > clMain.PensionReliefMax Then
                clMain.PensionRelief = clMain.PensionReliefMax
            End If
            ' Adds the share for PensionBaseSpecial, rounds up to two decimals and caps at the
            ' full, unprorated TAB2 value.
            clMain.PensionReliefSpecial = clMain.PensionRelief + clMain.PensionBaseSpecial * clMain.TAB1(clMain.LoopIndexJ) / 100
            clMain.PensionReliefSpecial = clMain.PensionReliefSpecial * 100
            clMain.PensionReliefSpecial = Math.Ceiling(clMain.PensionReliefSpecial)
            clMain.PensionReliefSpecial = clMain.PensionReliefSpecial / 100
            If clMain.PensionReliefSpecial > clMain.TAB2(clMain.LoopIndexJ) Then
                clMain.PensionReliefSpecial = clMain.TAB2(clMain.LoopIndexJ)
            End If
            ' The special supplement is capped first by what remains of the combined base after
            ' the special relief, then by TAB3.
            clMain.PensionReliefSupplementMaxSpecial = (clMain.PensionBase + clMain.PensionBaseSpecial) / 100 - clMain.PensionReliefSpecial
            clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplement + clMain.PensionBaseSpecial / 100
            clMain.PensionReliefSupplementSpecial = Math.Ceiling(clMain.PensionReliefSupplementSpecial)
            If clMain.PensionReliefSupplementSpecial > clMain.PensionReliefSupplementMaxSpecial Then
                clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplementMaxSpecial
            End If
            If clMain.PensionReliefSupplementSpecial > clMain.TAB3(clMain.LoopIndexJ) Then
                clMain.PensionReliefSupplementSpecial = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' Capping keeps relief plus supplement from exceeding the pension base.
            clMain.PensionReliefSupplementMax = clMain.PensionBase / 100 - clMain.PensionRelief
            If clMain.PensionReliefSupplement > clMain.PensionReliefSupplementMax Then
                clMain.PensionReliefSupplement = clMain.PensionReliefSupplementMax
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            End If
        End If
        ' Runs in both branches, so ALTE is refreshed whenever MRE4 runs.
        MRE4ALTE()
    End Sub
    Private Shared Sub MRE4ALTE()
        ' ALTER1 = 0 switches this relief off.
        If clMain.ALTER1 = 0 Then
            clMain.ALTE = 0
        Else
            If clMain.AgeReliefStartYear < 2006 Then
                clMain.LoopIndexK = 1
            ElseIf clMain.AgeReliefStartYear < 2040 Then
                clMain.LoopIndexK = clMain.AgeReliefStartYear - 2004
            Else
                clMain.LoopIndexK = 36
            End If
            ' The relief applies only to the gross income minus the pension. That amount is
            ' multiplied by TAB4, rounded up to hundredths and capped at TAB5.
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
    ''' Derives the taxable wage and pension from the annual figures and the current reliefs.
    ''' Negative results are floored at 0.
    ''' </summary>
    Private Shared Sub MRE4ABZ()
        clMain.TaxableGrossWage = clMain.AnnualTaxableGross - clMain.PensionRelief - clMain.ALTE - clMain.AnnualWageTaxAllowance + clMain.AnnualWageTaxAddition
        If clMain.TaxableGrossWage < 0 Then
            clMain.TaxableGrossWage = 0
        End If
        ' Reset to the full gross on every call. This is what undoes the in-place caps applied by
        ' UPEVP and MVSP.
        clMain.TaxableGrossWagePension = clMain.AnnualTaxableGross
        If clMain.VmtIndicator = 2 Then
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.ENTSCH / 100
        End If
        clMain.TaxablePension = clMain.AnnualTaxablePension - clMain.PensionRelief
        If clMain.TaxablePension < 0 Then
            clMain.TaxablePension = 0
        End If
    End Sub
    ''' <summary>
    ''' Builds the lump sums, TariffCode, the child allowance and TariffAllowance from TaxClass.
    ''' EmployeeLumpSum is rebuilt from 0 on each call.
    ''' </summary>
    Private Shared Sub MZTABFB()
        clMain.EmployeeLumpSum = 0
        ' The supplement can never exceed the taxable pension.
        If clMain.TaxablePension >= 0 AndAlso clMain.TaxablePension < clMain.PensionReliefSupplement Then
            clMain.PensionReliefSupplement = clMain.TaxablePension
        End If
        If clMain.TaxClass < 6 Then
            ' The pension part of the lump sum is the remainder after the supplement, rounded up
            ' and capped at 102.
            If clMain.TaxablePension > 0 Then
                If clMain.TaxablePension - clMain.PensionReliefSupplement < 102 Then
                    clMain.EmployeeLumpSum = Math.Ceiling(clMain.TaxablePension - clMain.PensionReliefSupplement)
                Else
                    clMain.EmployeeLumpSum = 102
                End If
            End If
        Else
            ' Class 6 receives neither the supplement nor any lump sum.
            clMain.PensionReliefSupplement = 0
            clMain.PensionReliefSupplementSpecial = 0
        End If
        If clMain.TaxClass < 6 Then
            ' The wage part is wage minus pension, capped at 1000. For example, 800 gives 800, and
            ' 5000 gives 1000.
            If clMain.TaxableGrossWage > clMain.TaxablePension Then
                If clMain.TaxableGrossWage - clMain.TaxablePension < 1000 Then
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension
                    clMain.EmployeeLumpSum = Math.Ceiling(CDec(clMain.EmployeeLumpSum))
                Else
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 1000
                End If
            End If
        End If
        ' Defaults to 1; only class 3 switches to 2, which halves the income in UPMLST.
        clMain.TariffCode = 1
        If clMain.TaxClass = 1 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
        ElseIf clMain.TaxClass = 2 Then
            clMain.SingleParentAllowance = 1308
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
        ElseIf clMain.TaxClass = 3 Then
            clMain.TariffCode = 2
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
        ElseIf clMain.TaxClass = 4 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 3504
        ElseIf clMain.TaxClass = 5 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = 0
        Else
            clMain.ChildAllowanceTotal = 0
        End If
        ' The total amount subtracted from the taxable wage in MLSTJAHR.
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement
    End Sub
    ''' <summary>
    ''' Computes Tax for the current annual figures. UPEVP runs first to refresh InsuranceLumpSum.
    ''' </summary>
    Private Shared Sub MLSTJAHR()
        UPEVP()
        If clMain.VmtIndicator <> 1 Then 'keine Vergleichsberechnung
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
            UPMLST()
        Else 'Vergleichsberechnung
            ' Indicator 1: CompensationPayment and VKAPA are first removed from the income.
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum - clMain.CompensationPayment / 100 - clMain.VKAPA / 100
            If clMain.TaxableIncome < 0 Then
                ' If the rest is negative, a fifth of the combined amount is taxed and the result
                ' is multiplied by five. For example, −2000 + 10000 gives 1600, and Tax(1600) is
                ' then taken ×5.
                clMain.TaxableIncome = (clMain.TaxableIncome + clMain.CompensationPayment / 100 + clMain.VKAPA / 100) / 5
                clMain.TaxableIncome = clMain.TaxableIncome * 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                clMain.Tax = clMain.Tax * 5
            Else
                UPMLST()
                ' Otherwise, the base tax is stored in STOVMT and a fifth of the payments is
                ' added. With a base of 30000 and payments of 10000: Tax = (Tax(32000) −
                ' Tax(30000))·5 + Tax(30000).
                clMain.STOVMT = clMain.Tax
                clMain.TaxableIncome = clMain.TaxableIncome + (clMain.CompensationPayment + clMain.VKAPA) / 500
                clMain.TaxableIncome = clMain.TaxableIncome * 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                clMain.Tax = ((clMain.Tax - clMain.STOVMT) * 5) + clMain.STOVMT
            End If
        End If
    End Sub
    ''' <summary>
    ''' Converts the health insurance amount from UPVKV into the pay-period value in
    ''' HealthInsurancePeriod.
    ''' </summary>
    Private Shared Sub UPVKVLZZ()
        UPVKV()
        clMain.AnnualTaxable = clMain.HealthInsuranceAmount
        UPANTEIL()
        clMain.HealthInsurancePeriod = clMain.ANTEIL1
    End Sub
    ''' <summary>
    ''' Depends on InsuranceLumpSum2 and InsuranceLumpSum3 as the latest UPEVP and MVSP run left
    ''' them. It takes the larger of the two, ×100, and only when PrivateHealthFlag is set.
    ''' </summary>
    Private Shared Sub UPVKV()
        If clMain.PrivateHealthFlag > 0 Then
            If clMain.InsuranceLumpSum2 > clMain.InsuranceLumpSum3 Then
                clMain.HealthInsuranceAmount = clMain.InsuranceLumpSum2 * 100
            Else
                clMain.HealthInsuranceAmount = clMain.InsuranceLumpSum3 * 100
            End If
        Else
            clMain.HealthInsuranceAmount = 0
        End If
    End Sub
    ''' <summary>
    ''' Turns WageTaxAnnual, scaled ×100, into WageTaxPeriod.
    ''' </summary>
    Private Shared Sub UPLSTLZZ()
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1
    End Sub
    ''' <summary>
    ''' Prepares Amount from TaxableIncome and picks the tariff: UPTAB10 for classes below 5, MST56
    ''' otherwise. ZVEFAKTOR keeps the unrounded income.
    ''' </summary>
    Private Shared Sub UPMLST()
        clMain.ZVEFAKTOR = clMain.TaxableIncome
        If clMain.TaxableIncome < 1 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            ' Example: class 3 with 40001.50 gives floor(20000.75) = 20000, then Tax = 2701·2 =
            ' 5402.
            clMain.Amount = clMain.TaxableIncome / clMain.TariffCode
            clMain.Amount = Math.Floor(clMain.Amount)
        End If
        If clMain.TaxClass < 5 Then
            UPTAB10()
        Else
            MST56()
        End If
    End Sub
    ''' <summary>
    ''' Computes InsuranceLumpSumN and raises InsuranceLumpSum to it if InsuranceLumpSumN is larger.
    ''' It caps TaxableGrossWagePension in place (67200 or 57600), and MVSP lowers it further.
    ''' </summary>
    Private Shared Sub UPEVP()
        If clMain.PensionInsuranceStatus > 1 Then
            clMain.InsuranceLumpSum1 = 0
        Else
            If clMain.PensionInsuranceStatus = 0 Then
                If clMain.TaxableGrossWagePension > 67200 Then
                    clMain.TaxableGrossWagePension = 67200
                End If
            Else
                If clMain.TaxableGrossWagePension > 57600 Then
                    clMain.TaxableGrossWagePension = 57600
                End If
            End If
            ' Example with a wage of 40000: 0.48·40000 = 19200, then ×0.098 = 1881.60, truncated
            ' to hundredths at each step.
            clMain.InsuranceLumpSum1 = 0.24 * 2 * clMain.TaxableGrossWagePension
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 0.098
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
        End If
        clMain.InsuranceLumpSum2 = 0.12 * clMain.TaxableGrossWagePension
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 * 100
        clMain.InsuranceLumpSum2 = Int(clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 / 100
        ' With 40000, 12 % is 4800, which is capped to 1900, or to 3000 in class 3.
        If clMain.TaxClass = 3 Then
            clMain.MaxInsuranceDeduction = 3000
        Else
            clMain.MaxInsuranceDeduction = 1900
        End If
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then
            clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        End If
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2
        ' 1881.60 + 1900 = 3781.60, rounded up to 3782.
        clMain.InsuranceLumpSumN = Math.Ceiling(clMain.InsuranceLumpSumN)
        MVSP()
        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
        End If
    End Sub
    ''' <summary>
    ''' Computes InsuranceLumpSum3 from either the private premium or the statutory rates. It runs
    ''' after InsuranceLumpSum1 and InsuranceLumpSum2 are fixed, so the 45900 cap affects only this
    ''' part.
    ''' </summary>
    Private Shared Sub MVSP()
        If clMain.TaxableGrossWagePension > 45900 Then
            clMain.TaxableGrossWagePension = 45900
        End If
        If clMain.PrivateHealthFlag > 0 Then
            If clMain.TaxClass = 6 Then
                clMain.InsuranceLumpSum3 = 0
            Else
                clMain.InsuranceLumpSum3 = (clMain.PrivateHealthPremium * 12) / 100
                clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100) / 100
                ' PrivateHealthFlag 2 deducts the employer shares from the annual premium.
                If clMain.PrivateHealthFlag = 2 Then
                    clMain.HealthRateEmployer = 0.07
                    If clMain.CareInsuranceState = 1 Then
                        clMain.CareRateEmployer = 0.00475
                    Else
                        clMain.CareRateEmployer = 0.00975
                    End If
                    clMain.InsuranceLumpSum3 = clMain.InsuranceLumpSum3 - (clMain.TaxableGrossWagePension * (clMain.HealthRateEmployer + clMain.CareRateEmployer))
                    clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100) / 100
                End If
            End If
        Else
            clMain.HealthRateEmployee = 0.079
            If clMain.CareInsuranceState = 1 Then
                clMain.CareRateEmployee = 0.01475
            Else
                clMain.CareRateEmployee = 0.00975
            End If
            If clMain.CareInsuranceSurcharge = 1 Then
                clMain.CareRateEmployee = clMain.CareRateEmployee + 0.0025
            End If
            ' Example: 40000·(0.079 + 0.00975) = 3550. Adding InsuranceLumpSum1 of 1881.60 and
            ' rounding up gives 5432, which beats 3782 in UPEVP.
            clMain.InsuranceLumpSum3 = clMain.TaxableGrossWagePension * (clMain.HealthRateEmployee + clMain.CareRateEmployee)
            clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100) / 100
        End If
        clMain.InsuranceLumpSum = Math.Ceiling(clMain.InsuranceLumpSum3 + clMain.InsuranceLumpSum1)
    End Sub
    ''' <summary>
    ''' Tariff for classes 5 and 6, built on UP56. Above 26441 each extra unit costs 42 %, and above
    ''' 200584 it costs 45 %.
    ''' </summary>
    Private Shared Sub MST56()
        clMain.TaxRoundedX = clMain.Amount
        If clMain.TaxRoundedX > 26441 Then
            clMain.TaxRounded = 26441
            UP56()
            If clMain.TaxRoundedX > 200584 Then
                ' 73140.06 equals 0.42·(200584 − 26441), the full 42 % span, and is added before
                ' the 45 % part.
                clMain.Tax = clMain.Tax + 73140.06
                clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 200584) * 0.45
                clMain.Tax = Int(clMain.Tax)
            Else
                clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 26441) * 0.42
                clMain.Tax = Int(clMain.Tax)
            End If
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            ' Between 9429 and 26441, the result is the smaller of UP56(X) and UP56(9429) plus 42
            ' % of the excess.
            If clMain.TaxRoundedX > 9429 Then
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 9429
                UP56()
                clMain.HOCH = clMain.Tax + (clMain.TaxRoundedX - 9429) * 0.42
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
    ''' Taxes 1.25× and 0.75× the base with UPTAB10 and doubles the difference, but never returns
    ''' less than 14 %. This overwrites Amount. Example: base 10000 gives Tax(12500) = 813 and
    ''' Tax(7500) = 0, so DIFF = 1626 beats 1400.
    ''' </summary>
    Private Shared Sub UP56()
        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB10()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB10()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        clMain.MIST = clMain.TaxRounded * 0.14
        clMain.MIST = Int(clMain.MIST)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If
    End Sub
    ''' <summary>
    ''' Computes the 5.5 % surcharge above a free amount, with a 20 % phase-in, and the church tax
    ''' base, both per period.
    ''' </summary>
    Private Shared Sub MSOLZ()
        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            clMain.SolidarityAnnual = clMain.AnnualAssessmentBase * 5.5
            clMain.SolidarityAnnual = Int(clMain.SolidarityAnnual)
            clMain.SolidarityAnnual = clMain.SolidarityAnnual / 100
            ' Example with base 1000 and TariffCode 1: 5.5 % is 55.00, but (1000 − 972)·0.2 =
            ' 5.60, so 5.60 is used.
            clMain.SOLZMIN = (clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20 / 100
            If clMain.SOLZMIN < clMain.SolidarityAnnual Then
                clMain.SolidarityAnnual = clMain.SOLZMIN
            End If
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100
            UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else
            clMain.SolidarityTaxPeriod = 0
        End If
        ' The church tax base is the whole AnnualAssessmentBase, scaled ×100 and taken per period.
        If clMain.ChurchTaxFlag > 0 Then
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub
    ''' <summary>
    ''' Divides AnnualTaxable into the current pay period, truncating. For example, 270100 monthly
    ''' becomes 22508. Any other PayPeriod leaves ANTEIL1 unchanged.
    ''' </summary>
    Private Shared Sub UPANTEIL()
        If clMain.PayPeriod = 1 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable
        End If
        If clMain.PayPeriod = 2 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 12
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If
        If clMain.PayPeriod = 3 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable * 7 / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If
        If clMain.PayPeriod = 4 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If
    End Sub
    ''' <summary>
    ''' Computes the extra tax caused by SONSTB as the difference between the annual tax with it and
    ''' without it (LSTOSO).
    ''' </summary>
    Private Shared Sub MSONST()
        ' Forced to annual. This persists, so MVMT, which runs next, also works annually.
        clMain.PayPeriod = 1
        If clMain.PensionMonthCount = 0 Then
            clMain.PensionMonthCount = 12
        End If
        ' Zeroing LSTSO here later tells MVMT to compute its own baseline.
        If clMain.SONSTB = 0 Then
            clMain.HealthInsuranceOther = 0
            clMain.LSTSO = 0
            clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = 0
            clMain.ChurchTaxBaseSpecial = 0
        Else
            MOSONST()
            UPVKV()
            clMain.HealthInsuranceOther = clMain.HealthInsuranceAmount
            ' Adds SONSTB and PensionExempt to the annual input figures before the relief is
            ' rebuilt.
            clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualGrossWage + clMain.SONSTB) / 100
            clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualPension + clMain.PensionExempt) / 100
            clMain.PensionBaseSpecial = clMain.STERBE
            MRE4SONST()
            MLSTJAHR()
            UPVKV()
            ' The difference between the health amounts with and without SONSTB.
            clMain.HealthInsuranceOther = clMain.HealthInsuranceAmount - clMain.HealthInsuranceOther
            clMain.LSTSO = clMain.Tax * 100
            ' Example: (350000 − 300000)·1/100 = 500, ×100 = 50000. The surcharge is then
            ' Int(50000·5.5/100) = 2750.
            clMain.TaxSupplement = Math.Floor((clMain.LSTSO - clMain.LSTOSO) * clMain.ScalingFactor / 100) * 100
            If clMain.TaxSupplement < 0 Then
                clMain.TaxSupplement = 0
            End If
            clMain.SolidarityTaxSpecial = Int(clMain.TaxSupplement * 5.5 / 100)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement
            Else
                clMain.ChurchTaxBaseSpecial = 0
            End If
        End If
    End Sub
End Class
