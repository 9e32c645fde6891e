''' <summary>
''' Computes the annual wage tax and then the per-period wage tax, solidarity surcharge, church-tax
''' base and tax on extra payments, with every value passed through shared fields of clMain.
''' CalculateWageTax is the only public entry: it turns the period inputs into annual euro amounts,
''' subtracts pension and age reliefs, builds the allowances, and then applies the tariff through
''' MLSTJAHR, which first works out the insurance lump sums. MSOLZ, MSONST and MVMT then run the
''' same chain again with SONSTB, CompensationPayment and VKAPA added. The tax on those payments is
''' the difference between the runs with and without them. Because each routine reads fields that
''' earlier ones left behind, and some routines overwrite fields such as PayPeriod, Amount and
''' TaxableGrossWagePension, the call order is part of the logic.
''' </summary>
Public Class WageTaxCalculator2011
    ''' <summary>
    ''' Maps clMain.Amount in whole euros to the annual Tax through five brackets. Each lower bound
    ''' equals the previous upper bound, so exactly one branch runs for any non-negative Amount.
    ''' EStGrenz receives the marginal rate in percent and Spitzensteuersatz the top rate.
    ''' </summary>
    Private Shared Sub UPTAB10()
        clMain.Spitzensteuersatz = 42
        If clMain.Amount < 8005 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
        End If
        If clMain.Amount >= 8005 And clMain.Amount < 13470 Then
            ' Example: Amount 10004 gives (10004-8004)/10000 = 0.2; ComputedValue =
            ' 0.2*912.17+1400 = 1582.434; Tax = Int(1582.434*0.2) = Int(316.4868) = 316. The next
            ' two lines cut the factor to six decimals before it is used.
            clMain.AuxiliaryValue = (clMain.Amount - 8004) / 10000
            clMain.AuxiliaryValue *= 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 912.17
            clMain.ComputedValue += 1400
            clMain.Tax = CDbl(clMain.ComputedValue * clMain.AuxiliaryValue)
            clMain.Tax = Int(clMain.Tax)
            ' 1824.34 is 2*912.17, so this is the slope of the bracket polynomial divided by 100,
            ' which gives the marginal rate in percent.
            clMain.EStGrenz = (1824.34 * clMain.AuxiliaryValue + 1400) / 100
        End If
        If clMain.Amount >= 13470 And clMain.Amount < 52882 Then
            ' Example: Amount 23469 gives a factor of 1.0, so Tax = Int((228.74+2397)*1+1038) =
            ' Int(3663.74) = 3663.
            clMain.AuxiliaryValue = (clMain.Amount - 13469) / 10000
            clMain.AuxiliaryValue *= 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue /= 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue += 2397
            clMain.ComputedValue *= clMain.AuxiliaryValue
            clMain.Tax = CDbl(clMain.ComputedValue + 1038)
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (457.48 * clMain.AuxiliaryValue + 2397) / 100
        End If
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
        ' UPMLST divides the income by TariffCode before this runs, so multiplying here taxes half
        ' the income twice when MZTABFB has set TariffCode to 2 for TaxClass 3; all other classes
        ' get 1.
        clMain.Tax *= clMain.TariffCode
    End Sub

    ''' <summary>
    ''' Taxes CompensationPayment and VKAPA (cents) as extra income. WageTaxPart1 is the baseline
    ''' tax without them. WageTaxPart3 taxes them in full, and WageTaxPart2 uses the one-fifth
    ''' spreading of MLSTJAHR. The smaller increment over the baseline becomes TaxVariable.
    ''' </summary>
    Private Shared Sub MVMT()
        ' Clamping keeps a negative VKAPA from lowering the sum tested below or the bases built
        ' from it.
        If clMain.VKAPA < 0 Then
            clMain.VKAPA = 0
        End If
        If clMain.CompensationPayment + clMain.VKAPA > 0 Then
            ' LSTSO is still zero when MSONST found no SONSTB, so the baseline without any extra
            ' payments is computed here through MOSONST.
            If clMain.LSTSO = 0 Then
                MOSONST()
                clMain.WageTaxPart1 = clMain.LSTOSO
            Else
                clMain.WageTaxPart1 = clMain.LSTSO
            End If
            clMain.PensionBaseSpecial = clMain.STERBE + clMain.VKAPA
            ' The annual gross wage here includes SONSTB and both payments. It is floored to whole
            ' cents and then converted to euros.
            clMain.AnnualTaxableGross = clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment + clMain.VKAPA
            clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualTaxableGross) / 100
            clMain.AnnualTaxablePension = clMain.AnnualPension + clMain.PensionExempt + clMain.VKAPA
            clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualTaxablePension) / 100
            ' With VmtIndicator 2, MRE4ABZ also subtracts ENTSCH from the insurance base and
            ' MLSTJAHR takes its plain path, so WageTaxPart3 is the tax with the payments counted
            ' in full.
            clMain.VmtIndicator = 2
            MRE4SONST()
            MLSTJAHR()
            clMain.WageTaxPart3 = clMain.Tax * 100
            ' MRE4ABZ resets TaxableGrossWagePension to the full gross. The deductions that
            ' MRE4SONST made must therefore be repeated before the second MLSTJAHR, and ENTSCH is
            ' subtracted again because VmtIndicator is still 2.
            MRE4ABZ()
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 - clMain.SONSTENT / 100
            ' VmtIndicator 1 makes MLSTJAHR take the payments out of the income, tax one fifth of
            ' them, and multiply that increment by five.
            clMain.VmtIndicator = 1
            MLSTJAHR()
            clMain.WageTaxPart2 = clMain.Tax * 100
            clMain.TaxVariable = clMain.WageTaxPart2 - clMain.WageTaxPart1
            clMain.WageTaxPart3 -= clMain.WageTaxPart1
            If clMain.WageTaxPart3 < clMain.TaxVariable Then clMain.TaxVariable = clMain.WageTaxPart3
            If clMain.TaxVariable < 0 Then
                clMain.TaxVariable = 0
            Else
                clMain.TaxVariable *= clMain.ScalingFactor
                ' Example: an increment of 12345 cents with ScalingFactor 1 becomes
                ' Floor(123.45)*100 = 12300, so cents are dropped to whole euros.
                clMain.TaxVariable = Math.Floor(clMain.TaxVariable / 100) * 100
            End If
            ' Unlike MSOLZ, there is no free amount here. Example: 12300*5.5/100 = 676.5, which
            ' floors to 676 cents.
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
    ''' Computes LSTOSO, the annual tax in cents on the annual wage and pension without other
    ''' payments. MSONST and MVMT use it as the baseline, and it overwrites the annual fields that
    ''' CalculateWageTax set earlier.
    ''' </summary>
    Private Shared Sub MOSONST()
        clMain.AnnualTaxableGross = clMain.AnnualGrossWage / 100
        clMain.AnnualTaxablePension = clMain.AnnualPension / 100
        clMain.AnnualWageTaxAllowance = clMain.JFREIB / 100
        clMain.AnnualWageTaxAddition = clMain.AnnualAddition / 100
        MRE4()

        MRE4ABZ()

        ' Mirrors the GrossWageEntry deduction of the other runs on the insurance base, so that
        ' the baseline and the runs with extra payments differ only in those payments.
        clMain.TaxableGrossWagePension -= clMain.GrossWageEntry / 100
        MZTABFB()
        MLSTJAHR()
        ' Tax is in euros; multiplying by 100 puts LSTOSO in cents, like LSTSO.
        clMain.LSTOSO = clMain.Tax * 100
    End Sub

    ''' <summary>
    ''' Same chain as MOSONST, but the plain reliefs are replaced with the Special variants that
    ''' MRE4 computed including PensionBaseSpecial. PensionRelief must be swapped before MRE4ABZ
    ''' reads it, and PensionReliefSupplement before MZTABFB adds it to TariffAllowance.
    ''' </summary>
    Private Shared Sub MRE4SONST()

        MRE4()
        clMain.PensionRelief = clMain.PensionReliefSpecial
        MRE4ABZ()
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 - clMain.SONSTENT / 100
        clMain.PensionReliefSupplement = clMain.PensionReliefSupplementSpecial
        MZTABFB()
    End Sub
    Public Shared Sub CalculateWageTax()

        MRE4JL()
        ' The regular run must leave out the pension part of other payments and use the plain
        ' tariff path. Both fields may still hold values from an earlier call.
        clMain.PensionBaseSpecial = 0
        clMain.VmtIndicator = 0
        MRE4()

        MRE4ABZ()

        MZTABFB()

        MLSTJAHR()
        ' ScalingFactor is 1 unless FactorMethodFlag is nonzero (see MRE4JL).
        clMain.WageTaxAnnual = clMain.Tax * clMain.ScalingFactor
        ' UPANTEIL expects cents; its rounded-down share becomes the period wage tax.
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1
        ' The child allowance only lowers the base for surcharge and church tax; WageTaxPeriod
        ' keeps the value computed without it. MRE4ABZ is rerun because UPEVP and MVSP capped
        ' TaxableGrossWagePension in place. Without the rerun, the second UPEVP would start from
        ' the 44550 value that MVSP left behind.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance += clMain.ChildAllowanceTotal
            MRE4ABZ()
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax * clMain.ScalingFactor
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If

        ' MSOLZ reads AnnualAssessmentBase and TariffCode and needs the original PayPeriod for
        ' UPANTEIL, so it must run before MSONST.
        MSOLZ()

        ' MSONST sets PayPeriod to 1 and rebuilds the annual fields, so no period split can follow
        ' it; MVMT then relies on the LSTSO it leaves behind.
        MSONST()


        MVMT()

    End Sub

    ''' <summary>
    ''' Converts per-period inputs in cents into annual euros. PayPeriod 1 only divides by 100, and
    ''' 2, 3 and 4 first multiply by 12, 360/7 and 360. Any other PayPeriod leaves the annual fields
    ''' unchanged. Example: PayPeriod 2 with 300000 cents gives 300000*12/100 = 36000.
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
            ' Only the 360/7 factor can leave a fraction of a cent, so this branch truncates to
            ' whole cents before dividing by 100. Example: 70000 cents gives exactly 3600000,
            ' which is 36000 euros.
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
        ' A nonzero FactorMethodFlag keeps the supplied ScalingFactor.
        If clMain.FactorMethodFlag = 0 Then clMain.ScalingFactor = 1
    End Sub

    ''' <summary>
    ''' Computes the pension relief as a TAB1 share of the pension base capped at TAB2, plus the
    ''' supplement from TAB3. The Special variants also include PensionBaseSpecial and are used only
    ''' by MRE4SONST. With no annual pension, all four results are zero.
    ''' </summary>
    Private Shared Sub MRE4()
        If clMain.AnnualTaxablePension = 0 Then
            clMain.PensionReliefSupplement = 0
            clMain.PensionRelief = 0
            clMain.PensionReliefSupplementSpecial = 0
            clMain.PensionReliefSpecial = 0
        Else
            ' The index depends on the start year: before 2006 it is 1, from 2006 to 2039 it is
            ' year-2004 (2006 gives 2, 2039 gives 35), and from 2040 on it is 36.
            If clMain.PensionStartYear < 2006 Then
                clMain.LoopIndexJ = 1
            ElseIf clMain.PensionStartYear < 2040 Then
                clMain.LoopIndexJ = clMain.PensionStartYear - 2004
            Else
                clMain.LoopIndexJ = 36
            End If
            If clMain.PayPeriod = 1 Then
                ' PensionBase stays in cents; the relief below divides by 100 after applying the
                ' rate.
                clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                ' For annual runs the cap and the supplement are scaled by PensionMonthCount /
                ' 12, and the supplement is rounded up to whole euros.
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            Else
                clMain.PensionBase = clMain.PensionMonth * 12 + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ)
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' The base in cents times the rate is rounded up to a whole cent and then divided by
            ' 100, so PensionRelief is in euros and never rounded down.
            clMain.PensionRelief = clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ)
            clMain.PensionRelief = Math.Ceiling(clMain.PensionRelief)
            clMain.PensionRelief /= 100
            If clMain.PensionRelief > clMain.PensionReliefMax Then clMain.PensionRelief = clMain.PensionReliefMax
            ' The special part is added in euros, rounded up to a cent, and capped by the full
            ' TAB2 value, not by the prorated PensionReliefMax.
            clMain.PensionReliefSpecial = clMain.PensionRelief + clMain.PensionBaseSpecial * clMain.TAB1(clMain.LoopIndexJ) / 100
            clMain.PensionReliefSpecial *= 100
            clMain.PensionReliefSpecial = Math.Ceiling(clMain.PensionReliefSpecial)
            clMain.PensionReliefSpecial = clMain.PensionReliefSpecial / 100
            If clMain.PensionReliefSpecial > clMain.TAB2(clMain.LoopIndexJ) Then clMain.PensionReliefSpecial = clMain.TAB2(clMain.LoopIndexJ)
            ' The supplement may not exceed what remains of the combined base after the relief, so
            ' relief plus supplement never exceed the pension.
            clMain.PensionReliefSupplementMaxSpecial = (clMain.PensionBase + clMain.PensionBaseSpecial) / 100 - clMain.PensionReliefSpecial
            clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplement + clMain.PensionBaseSpecial / 100
            clMain.PensionReliefSupplementSpecial = Math.Ceiling(clMain.PensionReliefSupplementSpecial)
            If clMain.PensionReliefSupplementSpecial > clMain.PensionReliefSupplementMaxSpecial Then clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplementMaxSpecial
            If clMain.PensionReliefSupplementSpecial > clMain.TAB3(clMain.LoopIndexJ) Then clMain.PensionReliefSupplementSpecial = clMain.TAB3(clMain.LoopIndexJ)
            clMain.PensionReliefSupplementMax = clMain.PensionBase / 100 - clMain.PensionRelief
            If clMain.PensionReliefSupplement > clMain.PensionReliefSupplementMax Then
                clMain.PensionReliefSupplement = clMain.PensionReliefSupplementMax
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            End If
        End If
        ' Age relief is computed on every call, whether or not there is a pension.
        MRE4ALTE()

    End Sub

    ''' <summary>
    ''' ALTE is the TAB4 share of the non-pension annual income, rounded up to a cent and capped by
    ''' TAB5. A zero ALTER1 gives no relief. Index K follows the same year mapping as J in MRE4.
    ''' </summary>
    Private Shared Sub MRE4ALTE()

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

            ' Example: an annual gross of 30000 with a 10000 pension leaves 20000 as the base for
            ' this relief.
            clMain.AssessmentBase = clMain.AnnualTaxableGross - clMain.AnnualTaxablePension
            clMain.ALTE = clMain.AssessmentBase * clMain.TAB4(clMain.LoopIndexK)
            clMain.ALTE *= 100
            clMain.ALTE = Math.Ceiling(clMain.ALTE)
            clMain.ALTE /= 100
            clMain.HBALTE = clMain.TAB5(clMain.LoopIndexK)
            If clMain.ALTE > clMain.HBALTE Then clMain.ALTE = clMain.HBALTE
        End If

    End Sub
    ''' <summary>
    ''' TaxableGrossWage is the annual gross less the reliefs and the allowance plus the addition,
    ''' floored at zero. TaxableGrossWagePension is reset to the full gross, which callers then
    ''' reduce and UPEVP and MVSP cap in place.
    ''' </summary>
    Private Shared Sub MRE4ABZ()
        clMain.TaxableGrossWage = clMain.AnnualTaxableGross - clMain.PensionRelief - clMain.ALTE - clMain.AnnualWageTaxAllowance + clMain.AnnualWageTaxAddition
        If clMain.TaxableGrossWage < 0 Then clMain.TaxableGrossWage = 0
        clMain.TaxableGrossWagePension = clMain.AnnualTaxableGross
        If clMain.VmtIndicator = 2 Then clMain.TaxableGrossWagePension -= clMain.ENTSCH / 100
        clMain.TaxablePension = clMain.AnnualTaxablePension - clMain.PensionRelief
        If clMain.TaxablePension < 0 Then clMain.TaxablePension = 0
    End Sub

    Private Shared Sub MZTABFB()
        clMain.EmployeeLumpSum = 0
        ' The supplement is limited to the pension that remains after relief, so it cannot push
        ' the pension part below zero.
        If clMain.TaxablePension >= 0 AndAlso clMain.TaxablePension < clMain.PensionReliefSupplement Then clMain.PensionReliefSupplement = clMain.TaxablePension
        If clMain.TaxClass < 6 Then
            If clMain.TaxablePension > 0 Then
                ' Example: with a taxable pension of 1000 and a supplement of 950, the remaining
                ' 50 is below 102, so EmployeeLumpSum is 50.
                If clMain.TaxablePension - clMain.PensionReliefSupplement < 102 Then
                    clMain.EmployeeLumpSum = Math.Ceiling(clMain.TaxablePension - clMain.PensionReliefSupplement)
                Else
                    clMain.EmployeeLumpSum = 102
                End If
            End If
        Else
            clMain.PensionReliefSupplement = 0
            clMain.PensionReliefSupplementSpecial = 0
        End If
        If clMain.TaxClass < 6 AndAlso clMain.TaxableGrossWage > clMain.TaxablePension Then
            ' Example: a wage of 30000 and a pension of 29500 leave 500, which is below 920, so
            ' 500 is added to whatever the pension step set.
            If clMain.TaxableGrossWage - clMain.TaxablePension < 920 Then
                clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension
                clMain.EmployeeLumpSum = Math.Ceiling(clMain.EmployeeLumpSum)
            Else
                clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 920
            End If
        End If
        clMain.TariffCode = 1
        ' ChildAllowanceTotal does not enter TariffAllowance here; CalculateWageTax adds it only
        ' for the assessment base. TaxClass 4 counts half the amount per child.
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
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement
    End Sub

    ''' <summary>
    ''' Turns TaxableGrossWage into the annual Tax in euros after subtracting TariffAllowance and
    ''' the insurance lump sum from UPEVP. With VmtIndicator 1, the tax on the payments is five
    ''' times the tax on one fifth of them.
    ''' </summary>
    Private Shared Sub MLSTJAHR()
        UPEVP()
        If clMain.VmtIndicator <> 1 Then
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
            UPMLST()
        Else
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum - clMain.CompensationPayment / 100 - clMain.VKAPA / 100
            If clMain.TaxableIncome < 0 Then
                ' When the income without the payments is negative, the whole base including the
                ' payments is divided by five and the tax is multiplied by five. Example: -1000
                ' plus payments of 60000 gives 11800.
                clMain.TaxableIncome = (clMain.TaxableIncome + clMain.CompensationPayment / 100 + clMain.VKAPA / 100) / 5
                clMain.TaxableIncome *= 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                clMain.Tax = clMain.Tax * 5
            Else
                UPMLST()
                clMain.STOVMT = clMain.Tax
                ' Cents divided by 500 is one fifth in euros. Example: 1000000 cents adds 2000.
                clMain.TaxableIncome = clMain.TaxableIncome + (clMain.CompensationPayment + clMain.VKAPA) / 500
                clMain.TaxableIncome *= 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                ' Example: an STOVMT of 5000 and a second tax of 5600 give (600)*5+5000 = 8000.
                clMain.Tax = (clMain.Tax - clMain.STOVMT) * 5 + clMain.STOVMT
            End If
        End If

    End Sub
    ''' <summary>
    ''' ZVEFAKTOR keeps the undivided income. Income below 1 is treated as zero. Otherwise Amount is
    ''' the income divided by TariffCode and floored, so class 3 with 40001.50 gives 20000. Classes
    ''' 1 to 4 use UPTAB10 directly; higher classes use MST56.
    ''' </summary>
    Private Shared Sub UPMLST()
        clMain.ZVEFAKTOR = clMain.TaxableIncome
        If clMain.TaxableIncome < 1 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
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
    ''' InsuranceLumpSum1 applies 0.44 and then 0.0995 to the insurance base, truncating to cents at
    ''' each step. The base is capped at 66000 for status 0 and at 57600 for status 1, and a status
    ''' above 1 gives zero. Example: 50000 at status 0 gives 22000, then 2189.
    ''' </summary>
    Private Shared Sub UPEVP()
        If clMain.PensionInsuranceStatus > 1 Then
            clMain.InsuranceLumpSum1 = 0
        Else
            If clMain.PensionInsuranceStatus = 0 Then
                If clMain.TaxableGrossWagePension > 66000 Then clMain.TaxableGrossWagePension = 66000
            Else
                If clMain.TaxableGrossWagePension > 57600 Then clMain.TaxableGrossWagePension = 57600
            End If
            clMain.InsuranceLumpSum1 = 0.44 * clMain.TaxableGrossWagePension
            clMain.InsuranceLumpSum1 *= 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 /= 100
            clMain.InsuranceLumpSum1 *= 0.0995
            clMain.InsuranceLumpSum1 *= 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 /= 100
        End If
        clMain.InsuranceLumpSum2 = 0.12 * clMain.TaxableGrossWagePension
        clMain.InsuranceLumpSum2 *= 100
        clMain.InsuranceLumpSum2 = Int(clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 /= 100
        If clMain.TaxClass = 3 Then
            clMain.MaxInsuranceDeduction = 3000
        Else
            clMain.MaxInsuranceDeduction = 1900
        End If
        ' Example: 12% of 50000 is 6000, capped at 1900 outside TaxClass 3, so InsuranceLumpSumN
        ' becomes Ceiling(2189+1900) = 4089.
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2
        clMain.InsuranceLumpSumN = Math.Ceiling(clMain.InsuranceLumpSumN)
        ' MVSP adds InsuranceLumpSum1 into its own result, so it must run after that field is set.
        ' The larger of the two lump sums is kept.
        MVSP()
        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
    End Sub

    ''' <summary>
    ''' Computes InsuranceLumpSum from health and care contributions on a base capped at 44550, with
    ''' the cap written back into TaxableGrossWagePension. A positive PrivateHealthFlag uses the
    ''' private premium, reduced by the employer rates when the flag is 2; TaxClass 6 gets zero in
    ''' that case.
    ''' </summary>
    Private Shared Sub MVSP()
        If clMain.TaxableGrossWagePension > 44550 Then clMain.TaxableGrossWagePension = 44550
        If clMain.PrivateHealthFlag > 0 Then
            If clMain.TaxClass = 6 Then
                clMain.InsuranceLumpSum = 0
            Else
                ' The premium is in cents per month: times 12 and divided by 100 gives annual
                ' euros, truncated to cents on the next line.
                clMain.InsuranceLumpSum = (clMain.PrivateHealthPremium * 12) / 100
                clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum * 100) / 100

                If clMain.PrivateHealthFlag = 2 Then
                    clMain.HealthRateEmployer = 0.07
                    If clMain.CareInsuranceState = 1 Then
                        clMain.CareRateEmployer = 0.00475
                    Else
                        clMain.CareRateEmployer = 0.00975
                    End If
                    clMain.InsuranceLumpSum -= clMain.TaxableGrossWagePension * (clMain.HealthRateEmployer + clMain.CareRateEmployer)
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
                clMain.CareRateEmployee += 0.0025
            End If
            ' Example: a base of 40000 with the 0.00975 care rate and no surcharge gives
            ' 40000*0.08875 = 3550, before InsuranceLumpSum1 is added and the sum is rounded up.
            clMain.InsuranceLumpSum = clMain.TaxableGrossWagePension * (clMain.HealthRateEmployee + clMain.CareRateEmployee)
        End If
        clMain.InsuranceLumpSum = Math.Ceiling(clMain.InsuranceLumpSum + clMain.InsuranceLumpSum1)
    End Sub
    ''' <summary>
    ''' Tax for classes 5 and 6. UP56 applies up to 26441, with 0.42 on the excess above that and
    ''' 0.45 above 200584. Between 9429 and 26441, the result is the smaller of UP56 on the full
    ''' amount and UP56(9429) plus 0.42 on the excess.
    ''' </summary>
    Private Shared Sub MST56()
        clMain.TaxRoundedX = clMain.Amount
        If clMain.TaxRoundedX > 26441 Then
            clMain.TaxRounded = 26441
            UP56()
            If clMain.TaxRoundedX > 200584 Then
                ' 73140.06 equals (200584-26441)*0.42, the 0.42 slice between the two bounds, so
                ' only the excess above 200584 is taxed at 0.45.
                clMain.Tax += 73140.06
                clMain.Tax += (clMain.TaxRoundedX - 200584) * 0.45
                clMain.Tax = Int(clMain.Tax)
            Else
                clMain.Tax += (clMain.TaxRoundedX - 26441) * 0.42
                clMain.Tax = Int(clMain.Tax)
            End If
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            If clMain.TaxRoundedX > 9429 Then
                ' UP56 overwrites Amount and Tax, so the first result is saved in VERGL before the
                ' second UP56 call.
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
    ''' Tax is twice the UPTAB10 difference between 1.25 and 0.75 times TaxRounded, but at least 14%
    ''' of TaxRounded truncated. Amount is overwritten. Example: 10000 gives Tax1 = 813 at 12500,
    ''' Tax2 = 0 at 7500, and DIFF = 1626, which beats MIST 1400.
    ''' </summary>
    Private Shared Sub UP56()
        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount *= 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount /= 100
        UPTAB10()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount *= 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount /= 100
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
    ''' The surcharge applies only above 972 times TariffCode. It is the lesser of 5.5% of the base
    ''' and 20% of the excess. Example: a base of 1000 with TariffCode 1 gives min(55.00, 5.6) =
    ''' 5.6.
    ''' </summary>
    Private Shared Sub MSOLZ()
        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            ' The base times 5.5 is in cents; Int truncates and the division returns euros.
            clMain.SolidarityAnnual = clMain.AnnualAssessmentBase * 5.5
            clMain.SolidarityAnnual = Int(clMain.SolidarityAnnual)
            clMain.SolidarityAnnual /= 100
            clMain.SOLZMIN = (clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20 / 100
            If clMain.SOLZMIN < clMain.SolidarityAnnual Then clMain.SolidarityAnnual = clMain.SOLZMIN
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100
            UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else
            clMain.SolidarityTaxPeriod = 0
        End If
        If clMain.ChurchTaxFlag > 0 Then
            ' The church-tax base is the annual assessment base, split by period through the same
            ' UPANTEIL rounding.
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub
    ''' <summary>
    ''' Splits AnnualTaxable in cents into a per-period share. ANTEIL1 rounds down, and ANTEIL2
    ''' rounds up by adding just under one before Int. Example: monthly 100000 gives 8333 and 8334.
    ''' This class reads only ANTEIL1.
    ''' </summary>
    Private Shared Sub UPANTEIL()
        If clMain.PayPeriod = 1 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable
            clMain.ANTEIL2 = clMain.AnnualTaxable
        End If
        If clMain.PayPeriod = 2 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 12
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable / 12 + 0.999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
        If clMain.PayPeriod = 3 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable * 7 / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable * 7 / 360 + 0.9999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
        If clMain.PayPeriod = 4 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable / 360 + 0.9999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
    End Sub
    Private Shared Sub MSONST()
        ' With PayPeriod 1, MRE4 prorates the pension relief caps by PensionMonthCount months. A
        ' zero month count would make those caps zero, so it is treated as 12.
        clMain.PayPeriod = 1
        If clMain.PensionMonthCount = 0 Then clMain.PensionMonthCount = 12

        ' With no SONSTB, LSTSO stays zero, which MVMT takes as the signal to compute its own
        ' baseline.
        If clMain.SONSTB = 0 Then
            clMain.LSTSO = 0
            clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = 0
            clMain.ChurchTaxBaseSpecial = 0
        Else
            MOSONST()
            ' MOSONST left the annual fields without extras; they are rebuilt here with SONSTB and
            ' PensionExempt for the second run.
            clMain.AnnualTaxableGross = (clMain.AnnualGrossWage + clMain.SONSTB) / 100
            clMain.AnnualTaxablePension = (clMain.AnnualPension + clMain.PensionExempt) / 100
            clMain.PensionBaseSpecial = clMain.STERBE
            MRE4SONST()
            MLSTJAHR()
            clMain.LSTSO = clMain.Tax * 100
            ' Example: LSTSO 500000 and LSTOSO 420000 with factor 1 give Floor(800)*100 = 80000
            ' cents, with cents dropped to whole euros. A negative difference is clamped to zero
            ' next.
            clMain.TaxSupplement = Math.Floor((clMain.LSTSO - clMain.LSTOSO) * clMain.ScalingFactor / 100) * 100
            If clMain.TaxSupplement < 0 Then clMain.TaxSupplement = 0
            ' As in MVMT, the surcharge is 5.5% of the increment, truncated to whole cents, with
            ' no free amount.
            clMain.SolidarityTaxSpecial = Int(clMain.TaxSupplement * 5.5 / 100)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement
            Else
                clMain.ChurchTaxBaseSpecial = 0
            End If
        End If
    End Sub
End Class
