''' <summary>
''' Computes an annual tax from wage and pension inputs given in cents, and derives per-period wage
''' tax, SolidarityTaxPeriod and ChurchTaxBase, plus separate amounts for SONSTB (MSONST) and for
''' CompensationPayment/VKAPA (MVMT). All state lives in shared clMain fields, so each step reads
''' what earlier steps wrote, and CalculateWageTax is the single public entry that fixes the order.
''' Along that path, MPARA sets rates and MRE4JL scales period amounts to annual euros. MRE4 and
''' MRE4ALTE then derive reliefs, MRE4ABZ and MZTABFB build the taxable base and allowances, and
''' MLSTJAHR subtracts insurance lump sums (UPEVP, MVSP) before applying the tariff through UPMLST.
''' UPANTEIL converts annual cents back to the pay period. Routines overwrite shared fields such as
''' Tax, Amount, TaxableGrossWagePension and PayPeriod, so reordering calls changes results.
''' </summary>
Public Class WageTaxCalculator2015

    ''' <summary>
    ''' Tariff on the whole-euro Amount, in zones by value; the zone polynomial uses the excess over
    ''' the zone start in units of 10000, truncated to six decimals. The result is multiplied by
    ''' TariffCode at the end, undoing the division in UPMLST (for TariffCode 2, half the income is
    ''' taxed and the tax doubled).
    ''' </summary>
    Private Shared Sub UPTAB14()
        clMain.Spitzensteuersatz = 42
        If clMain.Amount < 8355 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
        End If
        ' Example: Amount 10354 gives AuxiliaryValue 0.2, ComputedValue 0.2*974.58+1400 =
        ' 1594.916, Tax Int(318.98) = 318, EStGrenz (389.832+1400)/100 = 17.89832.
        If clMain.Amount >= 8355 And clMain.Amount < 13470 Then
            clMain.AuxiliaryValue = (clMain.Amount - 8354) / 10000
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 974.58
            clMain.ComputedValue = clMain.ComputedValue + 1400
            clMain.Tax = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (1949.16 * clMain.AuxiliaryValue + 1400) / 100
        End If
        ' Example: Amount 23469 gives AuxiliaryValue 1.0, so Tax = Int(228.74+2397+971) = 3596.
        If clMain.Amount >= 13470 And clMain.Amount < 52882 Then
            clMain.AuxiliaryValue = (clMain.Amount - 13469) / 10000
            clMain.AuxiliaryValue = (clMain.AuxiliaryValue * 1000000)
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue = clMain.AuxiliaryValue / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue = clMain.ComputedValue + 2397
            clMain.ComputedValue = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = clMain.ComputedValue + 971
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (457.48 * clMain.AuxiliaryValue + 2397) / 100
        End If
        ' Linear zones: Amount 60000 gives 25200-8239 = 16961. Only the top zone raises
        ' Spitzensteuersatz to 45.
        If clMain.Amount >= 52882 And clMain.Amount < 250731 Then
            clMain.Tax = clMain.Amount * 0.42 - 8239
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 42
        End If
        If clMain.Amount >= 250731 Then
            clMain.Tax = clMain.Amount * 0.45 - 15761
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 45
            clMain.Spitzensteuersatz = 45
        End If
        clMain.Tax = clMain.Tax * clMain.TariffCode
    End Sub
    ''' <summary>
    ''' Computes the extra tax on CompensationPayment and VKAPA as the smaller of two differences
    ''' against the tax without them (WageTaxPart1): tax with the payments under the normal tariff
    ''' (WageTaxPart3, VmtIndicator 2) and under the fifth rule in MLSTJAHR (WageTaxPart2,
    ''' VmtIndicator 1).
    ''' </summary>
    Private Shared Sub MVMT()
        If clMain.VKAPA < 0 Then clMain.VKAPA = 0
        If clMain.CompensationPayment + clMain.VKAPA > 0 Then
            ' LSTSO is nonzero only when MSONST processed a SONSTB amount; otherwise the baseline
            ' is recomputed here by MOSONST.
            If clMain.LSTSO = 0 Then
                MOSONST()
                clMain.WageTaxPart1 = clMain.LSTOSO
            Else
                clMain.WageTaxPart1 = clMain.LSTSO
            End If
            clMain.PensionBaseSpecial = clMain.STERBE + clMain.VKAPA
            ' Annual amounts arrive in cents, so the sum is floored to whole cents and divided by
            ' 100 into euros.
            clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment + clMain.VKAPA) / 100
            clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualPension + clMain.PensionExempt + clMain.VKAPA) / 100
            ' VmtIndicator 2 makes MRE4ABZ subtract ENTSCH from the pension-insurance base, and
            ' makes MLSTJAHR use the plain tariff.
            clMain.VmtIndicator = 2
            MRE4SONST()
            MLSTJAHR()
            clMain.WageTaxPart3 = clMain.Tax * 100
            ' Still runs with VmtIndicator 2, so ENTSCH is subtracted again after MRE4ABZ resets
            ' TaxableGrossWagePension; the entries must be subtracted after this reset or they
            ' would be lost.
            MRE4ABZ()
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 - clMain.SONSTENT / 100
            clMain.VmtIndicator = 1
            MLSTJAHR()
            clMain.WageTaxPart2 = clMain.Tax * 100
            clMain.TaxVariable = clMain.WageTaxPart2 - clMain.WageTaxPart1
            clMain.WageTaxPart3 = clMain.WageTaxPart3 - clMain.WageTaxPart1
            ' Keeps the smaller increase, then drops negatives; positive values are scaled and
            ' floored to a multiple of 100 cents (whole euros).
            If clMain.WageTaxPart3 < clMain.TaxVariable Then clMain.TaxVariable = clMain.WageTaxPart3
            If clMain.TaxVariable < 0 Then
                clMain.TaxVariable = 0
            Else
                clMain.TaxVariable = clMain.TaxVariable * clMain.ScalingFactor
                clMain.TaxVariable = Math.Floor(clMain.TaxVariable / 100) * 100
            End If
            ' Example: TaxVariable 12300 cents gives Floor(676.5) = 676 cents.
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
    ''' Tax on the annual amounts without SONSTB or the MVMT payments; inputs are cents converted to
    ''' euros, and the result LSTOSO is stored back in cents. MVMT and MSONST use it as the
    ''' baseline.
    ''' </summary>
    Private Shared Sub MOSONST()
        clMain.AnnualTaxableGross = clMain.AnnualGrossWage / 100
        clMain.AnnualTaxablePension = clMain.AnnualPension / 100
        clMain.AnnualWageTaxAllowance = clMain.JFREIB / 100
        clMain.AnnualWageTaxAddition = clMain.AnnualAddition / 100
        MRE4()
        MRE4ABZ()
        ' Subtracted after MRE4ABZ, which resets TaxableGrossWagePension to the gross; the reverse
        ' order would drop the subtraction.
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100
        MZTABFB()
        MLSTJAHR()
        clMain.LSTOSO = clMain.Tax * 100
    End Sub
    ''' <summary>
    ''' Same sequence as the regular path, but swaps in the Special relief variants that include
    ''' PensionBaseSpecial. PensionRelief is replaced before MRE4ABZ uses it, and the supplement is
    ''' replaced before MZTABFB builds TariffAllowance from it.
    ''' </summary>
    Private Shared Sub MRE4SONST()
        MRE4()
        clMain.PensionRelief = clMain.PensionReliefSpecial
        MRE4ABZ()
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 - clMain.SONSTENT / 100
        clMain.PensionReliefSupplement = clMain.PensionReliefSupplementSpecial
        MZTABFB()
    End Sub

    ''' <summary>
    ''' Order matters: period results (UPLSTLZZ, UPVKVLZZ, MSOLZ) are produced before MSONST, which
    ''' sets PayPeriod to 1 for the remaining steps.
    ''' </summary>
    Public Shared Sub CalculateWageTax()
        MPARA()
        MRE4JL()
        ' Regular run: no special pension base and the plain tariff (VmtIndicator 0).
        clMain.PensionBaseSpecial = 0
        clMain.VmtIndicator = 0
        MRE4()
        MRE4ABZ()
        MZTABFB()
        MLSTJAHR()
        ' ScalingFactor is forced to 1 only when FactorMethodFlag is 0. Otherwise the value set
        ' beforehand applies.
        clMain.WageTaxAnnual = clMain.Tax * clMain.ScalingFactor
        UPLSTLZZ()
        ' UPVKV reads InsuranceLumpSum2 and InsuranceLumpSum3 as left by the MLSTJAHR just above,
        ' so it must follow that call.
        UPVKVLZZ()
        ' Child allowances are not part of TariffAllowance from MZTABFB. They lower only
        ' AnnualAssessmentBase, which feeds MSOLZ, while WageTaxAnnual stays without them. MRE4ABZ
        ' is rerun because UPEVP and MVSP capped TaxableGrossWagePension in place.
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
    ''' Sets insurance ceilings and rates used by UPEVP and MVSP. The pension values are set only
    ''' for PensionInsuranceStatus 0 or 1, the same cases in which UPEVP reads them.
    ''' </summary>
    Private Shared Sub MPARA()
        If clMain.PensionInsuranceStatus < 2 Then
            If clMain.PensionInsuranceStatus = 0 Then
                clMain.AssessmentCeilingPensionPap = 72600
            Else
                clMain.AssessmentCeilingPensionPap = 62400
            End If
            clMain.RVSATZAN = 0.0935
            clMain.TaxBenefitPreInsurance = 0.6
        End If
        clMain.AssessmentCeilingHealthCare = 49500
        ' Example: HealthSurcharge 0.9 gives 0.009+0.07 = 0.079.
        clMain.HealthRateEmployee = clMain.HealthSurcharge / 100 + 0.07
        clMain.HealthRateEmployer = 0.07
        If clMain.CareInsuranceState = 1 Then
            clMain.CareRateEmployee = 0.01675
            clMain.CareRateEmployer = 0.00675
        Else
            clMain.CareRateEmployee = 0.01175
            clMain.CareRateEmployer = 0.01175
        End If
        If clMain.CareInsuranceSurcharge = 1 Then clMain.CareRateEmployee = clMain.CareRateEmployee + 0.0025
    End Sub

    ''' <summary>
    ''' Converts period inputs in cents to annual euros by PayPeriod: code 1 takes them as annual, 2
    ''' multiplies by 12, 3 by 360/7 truncated to whole cents, 4 by 360. Other codes leave the
    ''' annual fields unchanged.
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
            ' Example: 70000 cents gives 70000*360/7 = 3600000, which is 36000.00 euros.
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
        If clMain.FactorMethodFlag = 0 Then clMain.ScalingFactor = 1
    End Sub
    ''' <summary>
    ''' Derives the pension relief and its supplement from TAB1-TAB3, indexed by the start year.
    ''' Special variants add PensionBaseSpecial and are capped by the full-year table values. With
    ''' no pension, all four are zeroed and only the age relief is computed.
    ''' </summary>
    Private Shared Sub MRE4()
        If clMain.AnnualTaxablePension = 0 Then
            clMain.PensionReliefSupplement = 0
            clMain.PensionRelief = 0
            clMain.PensionReliefSupplementSpecial = 0
            clMain.PensionReliefSpecial = 0
            GoTo m30
        End If
        ' Index mapping: before 2006 gives 1, 2006 to 2039 gives year-2004 (2006 gives 2, 2039
        ' gives 35), later gives 36.
        If clMain.PensionStartYear < 2006 Then
            clMain.LoopIndexJ = 1
        Else : If clMain.PensionStartYear < 2040 Then
                clMain.LoopIndexJ = clMain.PensionStartYear - 2004
            Else
                clMain.LoopIndexJ = 36
            End If
        End If
        ' With PayPeriod 1, the caps and supplement are pro-rated by PensionMonthCount/12 and the
        ' supplement is rounded up to a whole euro.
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
        ' PensionBase is in cents; the product is rounded up to a whole cent and then turned into
        ' euros before the cap.
        clMain.PensionRelief = (clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ))
        clMain.PensionRelief = Math.Ceiling(clMain.PensionRelief)
        clMain.PensionRelief = clMain.PensionRelief / 100
        If clMain.PensionRelief > clMain.PensionReliefMax Then clMain.PensionRelief = clMain.PensionReliefMax
        clMain.PensionReliefSpecial = clMain.PensionRelief + (clMain.PensionBaseSpecial * clMain.TAB1(clMain.LoopIndexJ)) / 100
        clMain.PensionReliefSpecial = clMain.PensionReliefSpecial * 100
        clMain.PensionReliefSpecial = Math.Ceiling(clMain.PensionReliefSpecial)
        clMain.PensionReliefSpecial = clMain.PensionReliefSpecial / 100
        If clMain.PensionReliefSpecial > clMain.TAB2(clMain.LoopIndexJ) Then clMain.PensionReliefSpecial = clMain.TAB2(clMain.LoopIndexJ)
        clMain.PensionReliefSupplementMaxSpecial = (clMain.PensionBase + clMain.PensionBaseSpecial) / 100 - clMain.PensionReliefSpecial
        clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplement + (clMain.PensionBaseSpecial / 100)
        clMain.PensionReliefSupplementSpecial = Math.Ceiling(clMain.PensionReliefSupplementSpecial)
        If clMain.PensionReliefSupplementSpecial > clMain.PensionReliefSupplementMaxSpecial Then clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplementMaxSpecial
        If clMain.PensionReliefSupplementSpecial > clMain.TAB3(clMain.LoopIndexJ) Then clMain.PensionReliefSupplementSpecial = clMain.TAB3(clMain.LoopIndexJ)
        ' The supplement may not exceed the pension left after PensionRelief, so relief plus
        ' supplement never exceed the base.
        clMain.PensionReliefSupplementMax = clMain.PensionBase / 100 - clMain.PensionRelief
        If clMain.PensionReliefSupplement > clMain.PensionReliefSupplementMax Then
            clMain.PensionReliefSupplement = clMain.PensionReliefSupplementMax
            clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
        End If
m30:
        MRE4ALTE()
    End Sub

    ''' <summary>
    ''' Age relief: ALTER1 = 0 gives none; otherwise it is a TAB4 share of the gross minus pension,
    ''' rounded up to the cent and capped at TAB5, using the same year-to-index mapping as MRE4. It
    ''' runs on every MRE4 call, so ALTE is always refreshed.
    ''' </summary>
    Private Shared Sub MRE4ALTE()
        If clMain.ALTER1 = 0 Then
            clMain.ALTE = 0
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
            If clMain.ALTE > clMain.HBALTE Then clMain.ALTE = clMain.HBALTE
        End If
    End Sub

    ''' <summary>
    ''' Builds the taxable wage, floored at 0, and the pension part after relief. It also resets
    ''' TaxableGrossWagePension to the gross, because UPEVP and MVSP cap that field in place and
    ''' callers subtract entries from it afterwards.
    ''' </summary>
    Private Shared Sub MRE4ABZ()
        clMain.TaxableGrossWage = clMain.AnnualTaxableGross - clMain.PensionRelief - clMain.ALTE - clMain.AnnualWageTaxAllowance + clMain.AnnualWageTaxAddition
        If clMain.TaxableGrossWage < 0 Then clMain.TaxableGrossWage = 0
        clMain.TaxableGrossWagePension = clMain.AnnualTaxableGross
        If clMain.VmtIndicator = 2 Then clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - (clMain.ENTSCH / 100)
        clMain.TaxablePension = clMain.AnnualTaxablePension - clMain.PensionRelief
        If clMain.TaxablePension < 0 Then clMain.TaxablePension = 0
    End Sub

    ''' <summary>
    ''' Computes the lump sums and TariffCode from TaxClass. TariffCode becomes 2 only for class 3,
    ''' so UPMLST halves the income and UPTAB14 doubles the tax. Class 6 gets no employee lump sum
    ''' and no pension supplement.
    ''' </summary>
    Private Shared Sub MZTABFB()
        clMain.EmployeeLumpSum = 0
        ' The pension supplement is limited to the taxable pension before the 102 lump sum is
        ' measured against the remainder.
        If clMain.TaxablePension >= 0 And clMain.TaxablePension < clMain.PensionReliefSupplement Then clMain.PensionReliefSupplement = clMain.TaxablePension
        If clMain.TaxClass < 6 Then
            If clMain.TaxablePension > 0 Then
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
        If clMain.TaxClass < 6 Then
            ' Example: TaxableGrossWage 1500, TaxablePension 800, supplement 0 gives 102 plus
            ' min(700, 1000), so EmployeeLumpSum is 802.
            If clMain.TaxableGrossWage > clMain.TaxablePension Then
                If clMain.TaxableGrossWage - clMain.TaxablePension < 1000 Then
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension
                    clMain.EmployeeLumpSum = Math.Ceiling(clMain.EmployeeLumpSum)
                Else
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 1000
                End If
            End If
        End If
        ' ChildAllowanceTotal is computed here but added to TariffAllowance only in
        ' CalculateWageTax.
        clMain.TariffCode = 1
        If clMain.TaxClass = 1 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
        Else : If clMain.TaxClass = 2 Then
                clMain.SingleParentAllowance = 1308
                clMain.SpecialExpensesLumpSum = 36
                clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
            Else : If clMain.TaxClass = 3 Then
                    clMain.TariffCode = 2
                    clMain.SpecialExpensesLumpSum = 36
                    clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
                Else : If clMain.TaxClass = 4 Then
                        clMain.SpecialExpensesLumpSum = 36
                        clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 3504
                    Else : If clMain.TaxClass = 5 Then
                            clMain.SpecialExpensesLumpSum = 36
                            clMain.ChildAllowanceTotal = 0
                        Else
                            clMain.ChildAllowanceTotal = 0
                        End If
                    End If
                End If
            End If
        End If
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement
    End Sub

    ''' <summary>
    ''' Taxable income is the wage minus TariffAllowance and InsuranceLumpSum. With VmtIndicator 1,
    ''' CompensationPayment and VKAPA (cents) are taxed by the fifth rule: the base is taxed, one
    ''' fifth of the payments is added, and the tax difference is multiplied by 5.
    ''' </summary>
    Private Shared Sub MLSTJAHR()
        UPEVP()
        If clMain.VmtIndicator <> 1 Then
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
            UPMLST()
        Else
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum - (clMain.CompensationPayment / 100) - (clMain.VKAPA / 100)
            ' When the base without the payments is negative, the whole income is divided by 5,
            ' floored to the cent, taxed, and the tax multiplied by 5.
            If clMain.TaxableIncome < 0 Then
                clMain.TaxableIncome = (clMain.TaxableIncome + (clMain.CompensationPayment / 100) + (clMain.VKAPA / 100)) / 5
                clMain.TaxableIncome = clMain.TaxableIncome * 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                clMain.Tax = clMain.Tax * 5
            Else
                UPMLST()
                clMain.STOVMT = clMain.Tax
                ' Dividing cents by 500 gives one fifth in euros. Example: base 30000 and payments
                ' 1000000 cents give 32000, and Tax = (T(32000)-T(30000))*5 + T(30000).
                clMain.TaxableIncome = clMain.TaxableIncome + ((clMain.CompensationPayment + clMain.VKAPA) / 500)
                clMain.TaxableIncome = clMain.TaxableIncome * 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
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
    ''' Private health (flag above 0) uses the larger of InsuranceLumpSum2 and InsuranceLumpSum3,
    ''' converted to cents. These fields come from the last UPEVP run, so callers must run MLSTJAHR
    ''' first.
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
    ''' WageTaxAnnual in euros is turned into cents and then into the pay-period share.
    ''' </summary>
    Private Shared Sub UPLSTLZZ()
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1
    End Sub

    ''' <summary>
    ''' ZVEFAKTOR keeps the income before TariffCode splitting. Incomes below 1 are taxed as 0.
    ''' Classes 1-4 use UPTAB14; classes 5 and 6 use MST56.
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
            UPTAB14()
        Else
            MST56()
        End If
    End Sub

    ''' <summary>
    ''' Insurance lump sum: pension part (zero for PensionInsuranceStatus above 1) plus 12% capped
    ''' at 1900 (3000 for class 3), rounded up. The larger of this and the MVSP result is kept.
    ''' </summary>
    Private Shared Sub UPEVP()
        If clMain.PensionInsuranceStatus > 1 Then
            clMain.InsuranceLumpSum1 = 0
        Else
            ' Caps TaxableGrossWagePension in place; MVSP then applies the lower health cap, so
            ' InsuranceLumpSum2 is computed before that second cap.
            If clMain.TaxableGrossWagePension > clMain.AssessmentCeilingPensionPap Then clMain.TaxableGrossWagePension = clMain.AssessmentCeilingPensionPap
            ' Example: base 40000 gives 24000, then 2244 (times 0.0935), plus 0.12*40000 = 4800
            ' capped at 1900, so InsuranceLumpSumN = 4144.
            clMain.InsuranceLumpSum1 = clMain.TaxBenefitPreInsurance * clMain.TaxableGrossWagePension
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * clMain.RVSATZAN
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
        End If
        clMain.InsuranceLumpSum2 = 0.12 * clMain.TaxableGrossWagePension
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 * 100
        clMain.InsuranceLumpSum2 = Int(clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 / 100
        If clMain.TaxClass = 3 Then
            clMain.MaxInsuranceDeduction = 3000
        Else
            clMain.MaxInsuranceDeduction = 1900
        End If
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2
        clMain.InsuranceLumpSumN = Math.Ceiling(clMain.InsuranceLumpSumN)
        MVSP()
        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
    End Sub

    ''' <summary>
    ''' InsuranceLumpSum3 is the statutory employee share (health plus care rates on the capped
    ''' base), or the private premium. PrivateHealthPremium is monthly cents, so *12/100 gives
    ''' annual euros. Flag 2 deducts the employer rates. Class 6 gets 0 in the private case.
    ''' </summary>
    Private Shared Sub MVSP()
        If clMain.TaxableGrossWagePension > clMain.AssessmentCeilingHealthCare Then clMain.TaxableGrossWagePension = clMain.AssessmentCeilingHealthCare
        If clMain.PrivateHealthFlag > 0 Then
            If clMain.TaxClass = 6 Then
                clMain.InsuranceLumpSum3 = 0
            Else
                clMain.InsuranceLumpSum3 = (clMain.PrivateHealthPremium * 12) / 100
                clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100) / 100
                If clMain.PrivateHealthFlag = 2 Then
                    clMain.InsuranceLumpSum3 = clMain.InsuranceLumpSum3 - clMain.TaxableGrossWagePension * (clMain.HealthRateEmployer + clMain.CareRateEmployer)
                    clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100) / 100
                End If
            End If
        Else
            clMain.InsuranceLumpSum3 = clMain.TaxableGrossWagePension * (clMain.HealthRateEmployee + clMain.CareRateEmployee)
            clMain.InsuranceLumpSum3 = Math.Floor(clMain.InsuranceLumpSum3 * 100) / 100
        End If
        clMain.InsuranceLumpSum = Math.Ceiling(clMain.InsuranceLumpSum3 + clMain.InsuranceLumpSum1)
    End Sub

    ''' <summary>
    ''' Tariff for classes 5 and 6 built from UP56. Above 26441, tax at 26441 plus 42% of the
    ''' excess, or 73140.06 plus 45% beyond 200584. Between 9763 and 26441, the result is the
    ''' smaller of UP56 itself and UP56(9763) plus 42% of the excess.
    ''' </summary>
    Private Shared Sub MST56()
        clMain.TaxRoundedX = clMain.Amount
        If clMain.TaxRoundedX > 26441 Then
            clMain.TaxRounded = 26441
            UP56()
            If clMain.TaxRoundedX > 200584 Then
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
            If clMain.TaxRoundedX > 9763 Then
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 9763
                UP56()
                clMain.HOCH = clMain.Tax + (clMain.TaxRoundedX - 9763) * 0.42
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
    ''' Doubles the UPTAB14 tax difference between 1.25 and 0.75 times TaxRounded, with at least
    ''' 14%. Example: 8000 gives T(10000) = 256 and T(6000) = 0, so DIFF is 512, MIST is 1120 and
    ''' Tax is 1120. This overwrites Amount and relies on TariffCode being 1.
    ''' </summary>
    Private Shared Sub UP56()
        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB14()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB14()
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
    ''' The 5.5% amount applies only above 972 times TariffCode and is limited to 20% of the excess.
    ''' Example: base 1000 with TariffCode 1 gives min(55, 5.6) = 5.6.
    ''' </summary>
    Private Shared Sub MSOLZ()
        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            clMain.SolidarityAnnual = clMain.AnnualAssessmentBase * 5.5
            clMain.SolidarityAnnual = Int(clMain.SolidarityAnnual)
            clMain.SolidarityAnnual = clMain.SolidarityAnnual / 100
            clMain.SOLZMIN = (clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20 / 100
            If clMain.SOLZMIN < clMain.SolidarityAnnual Then clMain.SolidarityAnnual = clMain.SOLZMIN
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100
            UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else
            clMain.SolidarityTaxPeriod = 0
        End If
        ' The church tax base is the assessment base (with child allowances) in cents, per pay
        ' period.
        If clMain.ChurchTaxFlag > 0 Then
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub

    ''' <summary>
    ''' Inverse of MRE4JL on cents: code 2 divides by 12, code 3 takes 7/360, code 4 takes 1/360,
    ''' each truncated. Example: 100000 gives 8333. Other codes leave ANTEIL1 unchanged.
    ''' </summary>
    Private Shared Sub UPANTEIL()
        If clMain.PayPeriod = 1 Then clMain.ANTEIL1 = clMain.AnnualTaxable
        If clMain.PayPeriod = 2 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 12
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If
        If clMain.PayPeriod = 3 Then
            clMain.ANTEIL1 = (clMain.AnnualTaxable * 7) / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If
        If clMain.PayPeriod = 4 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
        End If
    End Sub

    ''' <summary>
    ''' Tax on SONSTB is the difference between tax with SONSTB and PensionExempt added and the
    ''' MOSONST baseline. It is scaled, floored to whole euros in cents and not negative. PayPeriod
    ''' 1 stays set for MVMT.
    ''' </summary>
    Private Shared Sub MSONST()
        clMain.PayPeriod = 1
        ' With PayPeriod 1, MRE4 pro-rates pensions by PensionMonthCount months, so 0 is treated
        ' as a full year.
        If clMain.PensionMonthCount = 0 Then clMain.PensionMonthCount = 12
        If clMain.SONSTB = 0 Then
            clMain.HealthInsuranceOther = 0
            clMain.LSTSO = 0
            clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = 0
            clMain.ChurchTaxBaseSpecial = 0
            GoTo m56
        End If
        MOSONST()
        ' Records the insurance amount before SONSTB, so HealthInsuranceOther later holds only the
        ' increase caused by it.
        UPVKV()
        clMain.HealthInsuranceOther = clMain.HealthInsuranceAmount
        clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualGrossWage + clMain.SONSTB) / 100
        clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualPension + clMain.PensionExempt) / 100
        clMain.PensionBaseSpecial = clMain.STERBE
        MRE4SONST()
        MLSTJAHR()
        UPVKV()
        clMain.HealthInsuranceOther = clMain.HealthInsuranceAmount - clMain.HealthInsuranceOther
        clMain.LSTSO = clMain.Tax * 100
        clMain.TaxSupplement = Math.Floor((clMain.LSTSO - clMain.LSTOSO) * clMain.ScalingFactor / 100) * 100
        If clMain.TaxSupplement < 0 Then clMain.TaxSupplement = 0
        clMain.SolidarityTaxSpecial = Int(clMain.TaxSupplement * 5.5 / 100)
        If clMain.ChurchTaxFlag > 0 Then
            clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement
        Else
            clMain.ChurchTaxBaseSpecial = 0
        End If
m56:
    End Sub

End Class
