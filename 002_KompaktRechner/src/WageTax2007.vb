''' <summary>
''' Computes period wage tax, solidarity surcharge and church-tax bases from the fields of clMain,
''' which is the only state: every method reads and overwrites shared clMain fields instead of
''' taking parameters or returning values. CalculateWageTax2007 is the entry point. It derives
''' reliefs and the annualized taxable amounts (MRE4LZZ, MRE4) and the tariff allowances (MZTABFB),
''' then gets the annual tax from MLSTJAHR, which applies the insurance lump sum (UPEVP) and the
''' tariff (UPTAB07, or MST56 for classes 5 and up). UPANTEIL converts annual values to the pay
''' period. MSONST and MVMT rerun the chain as annual computations to price extra payments, so
''' scratch fields such as AnnualTaxable, Amount and Tax are overwritten repeatedly and the call
''' order matters.
''' </summary>
Public Class WageTax2007

    ''' <summary>
    ''' Maps the whole-unit income in Amount to an annual tax in Tax through five zones tested as
    ''' separate, mutually exclusive Ifs, and sets EStGrenz to the marginal rate in percent at that
    ''' point. Tax is truncated in each zone and finally multiplied by TariffCode, so callers must
    ''' divide the income by TariffCode beforehand, as MLSTJAHR does.
    ''' </summary>
    Public Shared Sub UPTAB07()

        '                       2007

        clMain.Spitzensteuersatz = 42
        ' Below the first threshold there is no tax; this also covers Amount 0 from MLSTJAHR and
        ' fractional amounts from UP56 that fall below it.
        If clMain.Amount < 7665 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
        End If

        If clMain.Amount >= 7665 And clMain.Amount < 12740 Then
            ' y is the excess over the zone start in units of 10000, truncated to six decimals by
            ' the next two lines; e.g. Amount 10000 gives y = 0.2336 and tax (883.74*y + 1500)*y =
            ' 398.62, truncated to 398.
            clMain.AuxiliaryValue = (clMain.Amount - 7664) / 10000
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 883.74
            clMain.ComputedValue = clMain.ComputedValue + 1500
            clMain.Tax = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = Int(clMain.Tax)
            ' Derivative of the zone polynomial (2*883.74*y + 1500) divided by 100, which is the
            ' marginal rate in percent: 15 at the zone start.
            clMain.EStGrenz = (1767.48 * clMain.AuxiliaryValue + 1500) / 100
        End If

        If clMain.Amount >= 12740 And clMain.Amount < 52152 Then
            ' Same scheme on the excess over 12739, plus a base of 989: Amount 20000 gives y =
            ' 0.7261 and (228.74*y + 2397)*y + 989 = 2850.06, so Tax is 2850.
            clMain.AuxiliaryValue = (clMain.Amount - 12739) / 10000
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue = clMain.AuxiliaryValue / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue = clMain.ComputedValue + 2397
            clMain.ComputedValue = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = clMain.ComputedValue + 989
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (457.48 * clMain.AuxiliaryValue + 2397) / 100
        End If

        ' Linear zone: Amount 60000 gives 25200 - 7914 = 17286.
        If clMain.Amount >= 52152 And clMain.Amount < 250001 Then
            clMain.Tax = clMain.Amount * 0.42 - 7914
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 42
        End If

        ' The top zone also raises Spitzensteuersatz, which every call resets to 42 on entry.
        If clMain.Amount >= 250001 Then
            clMain.Tax = clMain.Amount * 0.45 - 15414
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 45
            clMain.Spitzensteuersatz = 45
        End If

        ' With TariffCode 2 the tax on the halved income is doubled: an income of 40000 gives
        ' Amount 20000, tax 2850 and a result of 5700.
        clMain.Tax = clMain.Tax * clMain.TariffCode

    End Sub

    ''' <summary>
    ''' Taxes the payment in CompensationPayment plus VKAPA by spreading it over five years. It
    ''' prices the annual wage without the payment (WageTaxPart1), with the whole payment
    ''' (WageTaxPart3) and with a fifth of it (WageTaxPart2), then takes five times the fifth's
    ''' extra tax, capped at the full extra tax. It leaves PayPeriod at 1, StatusIndicator at 1 and
    ''' CompensationPayment increased by VKAPA.
    ''' </summary>
    Private Shared Sub MVMT()

        ' A negative VKAPA is treated as zero for every use below.
        If clMain.VKAPA < 0 Then
            clMain.VKAPA = 0
        End If

        If clMain.CompensationPayment + clMain.VKAPA > 0 Then
            ' Everything below is an annual computation; the period split in CalculateWageTax2007
            ' has already been done.
            clMain.PayPeriod = 1

            ' Baseline: annual wage and pension including SONSTB, but without the payment.
            clMain.Pension = clMain.AnnualPension + clMain.PensionExempt
            clMain.GrossWage = clMain.AnnualGrossWage + clMain.SONSTB
            MRE4LZZ()
            MRE4LZZ2()
            MLSTJAHR()
            ' Scaled by 100, as CalculateWageTax2007 scales the annual tax into AnnualTaxable.
            clMain.WageTaxPart1 = clMain.Tax * 100
            ' VKAPA is added to the payment, to the pension special part and to the pension, so
            ' the full run sees it as both wage and pension; only the pension fields are restored
            ' afterwards.
            clMain.CompensationPayment = clMain.CompensationPayment + clMain.VKAPA
            clMain.PensionSpecial = clMain.PensionSpecial + clMain.VKAPA
            clMain.Pension = clMain.Pension + clMain.VKAPA
            clMain.GrossWage = clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment
            MRE4LZZ()
            MRE4LZZ2()
            ' StatusIndicator 1 makes MVSP and UMVSP use TaxableGrossWagePension1 for every later
            ' MLSTJAHR call here; the copy is taken before UPEVP caps TaxableGrossWagePension at
            ' 63000.
            clMain.StatusIndicator = 1
            clMain.TaxableGrossWagePension1 = clMain.TaxableGrossWagePension
            MLSTJAHR()
            clMain.WageTaxPart3 = clMain.Tax * 100
            ' Restores the pension fields to the baseline before the fifth-rule run.
            clMain.Pension = clMain.Pension - clMain.VKAPA
            clMain.PensionSpecial = clMain.PensionSpecial - clMain.VKAPA

            clMain.GrossWage = clMain.AnnualGrossWage + clMain.SONSTB

            MRE4LZZ()
            ' If JFREIB and AnnualAddition would push the wage below zero, the negative remainder
            ' is folded into GrossWage and both are zeroed so MRE4LZZ2 does not subtract them
            ' again; the fifth is then taken of wage and payment together, and the baseline tax is
            ' not subtracted.
            If clMain.GrossWage - clMain.JFREIB + clMain.AnnualAddition < 0 Then
                clMain.GrossWage = clMain.GrossWage - clMain.JFREIB + clMain.AnnualAddition
                clMain.JFREIB = 0
                clMain.AnnualAddition = 0
                clMain.GrossWage = (clMain.GrossWage + clMain.CompensationPayment) / 5
                MRE4LZZ2()
                MLSTJAHR()
                clMain.WageTaxPart2 = clMain.Tax * 100
                clMain.TaxVariable = clMain.WageTaxPart2 * 5
            Else
                ' Normal case: add a fifth of the payment; e.g. WageTaxPart1 500000 and
                ' WageTaxPart2 560000 give TaxVariable 60000 * 5 = 300000.
                clMain.GrossWage = clMain.GrossWage + clMain.CompensationPayment / 5
                MRE4LZZ2()
                MLSTJAHR()
                clMain.WageTaxPart2 = clMain.Tax * 100
                clMain.TaxVariable = (clMain.WageTaxPart2 - clMain.WageTaxPart1) * 5
            End If
            ' Full extra tax of the payment; e.g. WageTaxPart3 750000 gives 250000, which then
            ' caps the 300000 above.
            clMain.WageTaxPart3 = clMain.WageTaxPart3 - clMain.WageTaxPart1
            If clMain.WageTaxPart3 < clMain.TaxVariable Then
                clMain.TaxVariable = clMain.WageTaxPart3
            End If
            ' 5.5 percent, truncated: 250000 gives 13750.
            clMain.SolidarityTaxVariable = clMain.TaxVariable * 5.5 / 100
            clMain.SolidarityTaxVariable = Int(clMain.SolidarityTaxVariable)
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
    ''' Entry point. It sets up the period reliefs, taxes the annualized wage, splits the annual tax
    ''' to the pay period in WageTaxPeriod, and then computes the solidarity surcharge, the
    ''' church-tax base, the tax on SONSTB and the tax on the spread payment. It reads PayPeriod,
    ''' TaxClass and the wage and pension inputs from clMain.
    ''' </summary>
    Public Shared Sub CalculateWageTax2007()

        '                       2007


        MRE4LZZ()
        ' StatusIndicator 0 makes MVSP and UMVSP use the current TaxableGrossWagePension; only
        ' MVMT sets it to 1.
        clMain.StatusIndicator = 0

        ' WFUNDF and HINZUR enter only the wage used for the tariff; GrossWagePeriodV, used for
        ' the insurance lump sum, leaves them out.
        clMain.GrossWagePeriod = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE - clMain.WFUNDF + clMain.HINZUR
        clMain.GrossWagePeriodV = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE

        MRE4()
        MZTABFB()
        MLSTJAHR()

        ' Annual tax in whole units; AnnualTaxable scales it by 100 and UPANTEIL truncates it to
        ' the pay-period share in ANTEIL1.
        clMain.WageTaxAnnual = clMain.Tax
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1

        ' Child allowances reduce only the assessment base for the solidarity surcharge and church
        ' tax, not the wage tax; the extra MLSTJAHR run changes Tax and Amount, but WageTaxPeriod
        ' is already stored.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If

        ' MSOLZ runs before MSONST and MVMT because those can set PayPeriod to 1, after which
        ' UPANTEIL would return annual instead of period amounts.
        MSOLZ()
        MSONST()
        MVMT()

        ' Clamps the insurance lump sum that the last MLSTJAHR run left in clMain.
        If clMain.InsuranceLumpSum < 0 Then
            clMain.InsuranceLumpSum = 0
        End If

    End Sub

    ''' <summary>
    ''' Computes the pension relief PensionRelief, its supplement PensionReliefSupplement and the
    ''' age relief ALTE for the current pay period. Each relief is a base times a rate from TAB1 or
    ''' TAB4, rounded up, capped by a TAB2 or TAB5 limit scaled by 100, and converted to the period
    ''' through UPANTEIL's rounded-up share ANTEIL2. It overwrites AnnualTaxable as scratch.
    ''' </summary>
    Private Shared Sub MRE4LZZ()

        If clMain.Pension = 0 Then
            clMain.PensionReliefSupplement = 0
            clMain.PensionRelief = 0
        Else
            ' The start year picks a table row clamped to 1..36; earlier years share row 1 and
            ' later years share row 36.
            If clMain.PensionStartYear < 2006 Then
                clMain.LoopIndexJ = 1
            ElseIf clMain.PensionStartYear < 2040 Then
                clMain.LoopIndexJ = clMain.PensionStartYear - 2004
            Else
                clMain.LoopIndexJ = 36
            End If
            ' PayPeriod 1 is an annual computation, so the monthly pension is multiplied by the
            ' months actually paid.
            If clMain.PayPeriod = 1 Then

                ' In an annual run with STERBE or VKAPA the full-year caps apply. Otherwise they
                ' are scaled by the months in PensionMonthCount and the supplement is rounded up.
                If clMain.STERBE + clMain.VKAPA > 0 Then      '--  Sterbequartal
                    clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                    clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) * 100
                    clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
                Else

                    clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                    clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount * 100
                    clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount

                    ' Adding 0.99999999 before Int rounds up: 1000/12*7 = 583.33 becomes 584.
                    clMain.PensionReliefSupplement = clMain.PensionReliefSupplement + 0.99999999
                    clMain.PensionReliefSupplement = Int(clMain.PensionReliefSupplement)
                End If
            Else
                ' Other pay periods project the monthly pension to twelve months and use the
                ' full-year limits.
                clMain.PensionBase = clMain.PensionMonth * 12 + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) * 100
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
            End If

            ' Rounded up, then capped; e.g. a base of 1000000 at a rate of 0.4 gives 400000, and
            ' with a TAB2 entry of 3000 the cap of 300000 applies.
            clMain.PensionRelief = clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ)
            clMain.PensionRelief = clMain.PensionRelief + 0.9999999
            clMain.PensionRelief = Int(clMain.PensionRelief)

            If clMain.PensionRelief > clMain.PensionReliefMax Then
                clMain.PensionRelief = clMain.PensionReliefMax
            End If

            ' The annual relief becomes the period share, rounded up; for PayPeriod 1 ANTEIL2
            ' equals the annual value.
            clMain.AnnualTaxable = clMain.PensionRelief
            UPANTEIL()
            clMain.PensionRelief = clMain.ANTEIL2

        End If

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

            ' The age-relief base excludes the pension, so only the active wage counts.
            clMain.AssessmentBase = clMain.GrossWage - clMain.Pension
            clMain.ALTE = clMain.AssessmentBase * clMain.TAB4(clMain.LoopIndexK)
            clMain.ALTE = clMain.ALTE + 0.99999999
            clMain.ALTE = Int(clMain.ALTE)
            ' The cap is TAB5 scaled by 100 and converted to a period share before the comparison.
            clMain.AnnualTaxable = clMain.TAB5(clMain.LoopIndexK) * 100
            UPANTEIL()
            If clMain.ALTE > clMain.ANTEIL2 Then
                clMain.ALTE = clMain.ANTEIL2
            End If
        End If

    End Sub

    ''' <summary>
    ''' Annualizes GrossWagePeriod, GrossWagePeriodV and pension minus relief, and converts them
    ''' from hundredths to whole units with two decimals, truncating at each step. PayPeriod 1
    ''' divides by 100, 2 multiplies by 12/100, 3 by 360/7/100, and any other value by 360/100;
    ''' periods other than 1 first add a small constant.
    ''' </summary>
    Private Shared Sub MRE4()

        If clMain.PayPeriod = 1 Then
            clMain.GrossWagePeriod = Int(clMain.GrossWagePeriod)
            clMain.TaxableGrossWage = clMain.GrossWagePeriod / 100
            clMain.GrossWagePeriodV = Int(clMain.GrossWagePeriodV)
            clMain.TaxableGrossWagePension = clMain.GrossWagePeriodV / 100
            ' Dividing, multiplying by 100 and truncating leaves the value cut to two decimals.
            clMain.TaxablePension = (clMain.Pension - clMain.PensionRelief) / 100
            clMain.TaxablePension = clMain.TaxablePension * 100
            clMain.TaxablePension = Int(clMain.TaxablePension)

            clMain.TaxablePension = clMain.TaxablePension / 100
        ElseIf clMain.PayPeriod = 2 Then
            ' e.g. a monthly 300000 gives 300000.67 * 0.12 = 36000.0804, truncated to 36000.08.
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.67) * 0.12
            clMain.TaxableGrossWage = clMain.TaxableGrossWage * 100
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage)
            clMain.TaxableGrossWage = clMain.TaxableGrossWage / 100
            clMain.TaxableGrossWagePension = (clMain.GrossWagePeriodV + 0.67) * 0.12
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension * 100
            clMain.TaxableGrossWagePension = Int(clMain.TaxableGrossWagePension)
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension / 100
            clMain.TaxablePension = (clMain.Pension - clMain.PensionRelief + 0.67) * 0.12
            clMain.TaxablePension = clMain.TaxablePension * 100
            clMain.TaxablePension = Int(clMain.TaxablePension)
            clMain.TaxablePension = clMain.TaxablePension / 100
        ElseIf clMain.PayPeriod = 3 Then
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.89) * 3.6 / 7
            clMain.TaxableGrossWage = clMain.TaxableGrossWage * 100
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage)
            clMain.TaxableGrossWage = clMain.TaxableGrossWage / 100
            clMain.TaxableGrossWagePension = (clMain.GrossWagePeriodV + 0.89) * 3.6 / 7
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension * 100
            clMain.TaxableGrossWagePension = Int(clMain.TaxableGrossWagePension)
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension / 100
            clMain.TaxablePension = (clMain.Pension - clMain.PensionRelief + 0.89) * 3.6 / 7
            clMain.TaxablePension = clMain.TaxablePension * 100
            clMain.TaxablePension = Int(clMain.TaxablePension)
            clMain.TaxablePension = clMain.TaxablePension / 100
        Else
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.56) * 3.6
            clMain.TaxableGrossWage = clMain.TaxableGrossWage * 100
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage)
            clMain.TaxableGrossWage = clMain.TaxableGrossWage / 100
            clMain.TaxableGrossWagePension = (clMain.GrossWagePeriodV + 0.56) * 3.6
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension * 100
            clMain.TaxableGrossWagePension = Int(clMain.TaxableGrossWagePension)
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension / 100
            clMain.TaxablePension = (clMain.Pension - clMain.PensionRelief + 0.56) * 3.6
            clMain.TaxablePension = clMain.TaxablePension * 100
            clMain.TaxablePension = Int(clMain.TaxablePension)
            clMain.TaxablePension = clMain.TaxablePension / 100
        End If

        ' Negative period amounts give zero instead of a negative annual figure.
        If clMain.GrossWagePeriod < 0 Then
            clMain.TaxableGrossWage = 0
        End If

        If clMain.GrossWagePeriodV < 0 Then
            clMain.TaxableGrossWagePension = 0
        End If

        ' Zeroes the pension part when there is no pension, or when the relief exceeds the
        ' pension.
        If clMain.Pension = 0 Then
            If clMain.PensionRelief = 0 Then
                clMain.TaxablePension = 0
            End If
        Else
            If clMain.Pension - clMain.PensionRelief < 0 Then
                clMain.TaxablePension = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds TariffAllowance from the lump sums and sets TariffCode and ChildAllowanceTotal by
    ''' TaxClass. The employee lump sum has a pension part capped at 102 and a wage part, on wage
    ''' above pension, capped at 920; classes 6 and up get neither. E.g. TaxablePension 5000 with a
    ''' supplement of 300 and TaxableGrossWage 30000 give 102 + 920 = 1022.
    ''' </summary>
    Private Shared Sub MZTABFB()

        clMain.EmployeeLumpSum = 0
        ' The supplement cannot exceed the taxable pension: a pension of 200 limits it to 200.
        If clMain.TaxablePension >= 0 Then
            If clMain.TaxablePension < clMain.PensionReliefSupplement Then
                clMain.PensionReliefSupplement = clMain.TaxablePension
            End If
        End If
        If clMain.TaxClass < 6 Then
            If clMain.TaxablePension > 0 Then
                If clMain.TaxablePension - clMain.PensionReliefSupplement < 102 Then
                    clMain.EmployeeLumpSum = clMain.TaxablePension - clMain.PensionReliefSupplement
                Else
                    clMain.EmployeeLumpSum = 102
                End If
            End If
        End If

        If clMain.TaxClass < 6 Then
            If clMain.TaxableGrossWage > clMain.TaxablePension Then
                If clMain.TaxableGrossWage - clMain.TaxablePension < 920 Then
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension
                Else
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 920
                End If
            End If
        End If

        ' TariffCode is 1 except for class 3, where 2 makes MLSTJAHR halve the income and UPTAB07
        ' double the tax.
        clMain.TariffCode = 1
        If clMain.TaxClass = 1 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 5808
        ElseIf clMain.TaxClass = 2 Then
            clMain.SingleParentAllowance = 1308
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 5808
        ElseIf clMain.TaxClass = 3 Then
            clMain.TariffCode = 2
            clMain.SpecialExpensesLumpSum = 72
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 5808
        ElseIf clMain.TaxClass = 4 Then
            clMain.SpecialExpensesLumpSum = 36
            ' Class 4 counts half the per-child amount used by classes 1 to 3.
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 2904
        Else
            ' Classes 5 and up get no child allowance, and TariffCode stays 1.
            clMain.ChildAllowanceTotal = 0
        End If
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement

    End Sub

    ''' <summary>
    ''' Turns TaxableGrossWage into the annual tax in Tax. It subtracts TariffAllowance and the
    ''' insurance lump sum, divides by TariffCode into Amount, and applies UPTAB07 for classes 1 to
    ''' 4 or MST56 otherwise; MZTABFB must have set TariffAllowance and TariffCode first.
    ''' </summary>
    Private Shared Sub MLSTJAHR()

        If clMain.TaxClass < 5 Then
            UPEVP()
        Else
            clMain.InsuranceLumpSum = 0
        End If
        clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
        ' Income below 1 gives Amount 0 and therefore a tax of 0.
        If clMain.TaxableIncome < 1 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            ' e.g. an income of 40000.75 with TariffCode 2 gives Amount 20000.
            clMain.Amount = clMain.TaxableIncome / clMain.TariffCode
            clMain.Amount = Int(clMain.Amount)
        End If
        If clMain.TaxClass < 5 Then
            UPTAB07()
        Else
            MST56()
        End If

    End Sub

    ''' <summary>
    ''' Computes InsuranceLumpSumN from two parts, each cut to hundredths, and rounds their sum up;
    ''' then it keeps the larger of that and the value MVSP leaves in InsuranceLumpSum. E.g.
    ''' TaxableGrossWagePension 40000: part 1 is 11200 * 0.0995 = 1114.40 and part 2 is 4400 capped
    ''' at 1500, giving 2615; MVSP gives 2001, so 2615 is kept.
    ''' </summary>
    Private Shared Sub UPEVP()

        If clMain.PensionInsuranceStatus = 1 Then
            clMain.InsuranceLumpSum1 = 0
        Else
            ' The cap overwrites TaxableGrossWagePension in clMain, so later readers see the
            ' capped value.
            If clMain.TaxableGrossWagePension > 63000 Then
                clMain.TaxableGrossWagePension = 63000
            End If
            clMain.InsuranceLumpSum1 = 0.28 * clMain.TaxableGrossWagePension
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 0.0995
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
        End If

        clMain.InsuranceLumpSum2 = 0.11 * clMain.TaxableGrossWagePension
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 * 100
        clMain.InsuranceLumpSum2 = Int(clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 / 100

        ' The part-2 cap doubles with TariffCode 2.
        clMain.MaxInsuranceDeduction = 1500 * clMain.TariffCode
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then
            clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        End If

        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSumN + 0.9999999
        clMain.InsuranceLumpSumN = Int(clMain.InsuranceLumpSumN)
        ' MVSP overwrites InsuranceLumpSum, so it has to run before the comparison below.
        MVSP()

        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
        End If

    End Sub

    ''' <summary>
    ''' Computes the alternative lump sum in InsuranceLumpSum from VSPO, which is 20 percent of the
    ''' wage cut to hundredths; every limit scales with TariffCode. For PensionInsuranceStatus 1 it
    ''' is VSPO capped at InsuranceLumpSumShort; otherwise UMVSP applies the tiered scheme.
    ''' </summary>
    Private Shared Sub MVSP()

        ' StatusIndicator 1, set in MVMT, uses the wage copied from the full-payment run.
        If clMain.StatusIndicator = 1 Then
            clMain.VSPO = clMain.TaxableGrossWagePension1 * 0.2
            clMain.VSPO = clMain.VSPO * 100
            clMain.VSPO = Int(clMain.VSPO)
            clMain.VSPO = clMain.VSPO / 100
        Else
            clMain.VSPO = clMain.TaxableGrossWagePension * 0.2
            clMain.VSPO = clMain.VSPO * 100
            clMain.VSPO = Int(clMain.VSPO)
            clMain.VSPO = clMain.VSPO / 100
        End If
        clMain.InsuranceLumpSumPrevious = 3068 * clMain.TariffCode
        clMain.InsuranceLumpSumMax1 = 1334 * clMain.TariffCode
        clMain.InsuranceLumpSumMax2 = 667 * clMain.TariffCode
        clMain.InsuranceLumpSumShort = 1134 * clMain.TariffCode
        If clMain.PensionInsuranceStatus = 1 Then
            If clMain.VSPO > clMain.InsuranceLumpSumShort Then
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSumShort
            Else
                clMain.InsuranceLumpSum = clMain.VSPO
                clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
            End If
        Else
            UMVSP()
        End If

    End Sub

    ''' <summary>
    ''' Tax for classes 5 and up on Amount, kept in TaxRoundedX because UP56 overwrites Amount.
    ''' Above 25812 the tax on 25812 is extended at 42 percent, or, above 200000, by a fixed amount
    ''' plus 45 percent of the excess. Up to 25812, an amount above 9144 gets the lesser of UP56 on
    ''' the full amount and UP56 on 9144 plus 42 percent of the excess.
    ''' </summary>
    Private Shared Sub MST56()

        clMain.TaxRoundedX = clMain.Amount
        If clMain.TaxRoundedX > 25812 Then

            clMain.TaxRounded = 25812
            UP56()
            If clMain.TaxRoundedX > 200000 Then
                clMain.Tax = clMain.Tax + 73158.95999999999
                clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 200000) * 0.45
                clMain.Tax = Int(clMain.Tax)
            Else
                clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 25812) * 0.42
                clMain.Tax = Int(clMain.Tax)
            End If

        Else

            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            ' e.g. if VERGL is 3000 and HOCH is 2800, Tax becomes 2800.
            If clMain.TaxRoundedX > 9144 Then
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 9144
                UP56()
                clMain.HOCH = clMain.Tax + (clMain.TaxRoundedX - 9144) * 0.42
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
    ''' Tax on TaxRounded for classes 5 and up: twice the difference between the tariff at 1.25 and
    ''' at 0.75 times the amount, each cut to hundredths, but at least 15 percent. E.g. TaxRounded
    ''' 8000: the tariff gives 398 on 10000 and 0 on 6000, so DIFF is 796 against MIST 1200, and Tax
    ''' is 1200. Through UPTAB07 it overwrites Amount, Tax, EStGrenz and Spitzensteuersatz.
    ''' </summary>
    Private Shared Sub UP56()

        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB07()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB07()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2

        clMain.MIST = clMain.TaxRounded * 0.15
        clMain.MIST = Int(clMain.MIST)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If

    End Sub

    ''' <summary>
    ''' Solidarity surcharge on AnnualAssessmentBase: 5.5 percent cut to hundredths, limited to 20
    ''' percent of the excess over 972 * TariffCode, then split to the pay period. E.g. base 1000
    ''' with TariffCode 1: 55 against (1000 - 972) * 0.2 = 5.6, so 5.6, which goes to UPANTEIL as
    ''' 560.
    ''' </summary>
    Private Shared Sub MSOLZ()

        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then

            clMain.SolidarityAnnual = clMain.AnnualAssessmentBase * 5.5
            clMain.SolidarityAnnual = Int(clMain.SolidarityAnnual)
            clMain.SolidarityAnnual = clMain.SolidarityAnnual / 100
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

        If clMain.ChurchTaxFlag > 0 Then
            ' The church-tax base is the assessment base scaled by 100 and cut to the period
            ' share.
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If

    End Sub

    ''' <summary>
    ''' Tiered lump sum. The first tier, 3068 * TariffCode less 16 percent of the wage and floored
    ''' at 0, counts in full; the excess of VSPO counts up to InsuranceLumpSumMax1, and half of any
    ''' further excess counts up to InsuranceLumpSumMax2. E.g. wage 40000: VSPO 8000, first tier 0,
    ''' then 1334 plus min(3333, 667), for a total of 2001.
    ''' </summary>
    Private Shared Sub UMVSP()

        If clMain.StatusIndicator = 1 Then
            clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious - clMain.TaxableGrossWagePension1 * 0.16
        Else
            clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious - clMain.TaxableGrossWagePension * 0.16
        End If
        If clMain.InsuranceLumpSumPrevious < 0 Then
            clMain.InsuranceLumpSumPrevious = 0
        End If

        If clMain.VSPO > clMain.InsuranceLumpSumPrevious Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumPrevious
            clMain.VSPREST = clMain.VSPO - clMain.InsuranceLumpSumPrevious
            If clMain.VSPREST > clMain.InsuranceLumpSumMax1 Then
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.InsuranceLumpSumMax1
                clMain.VSPREST = (clMain.VSPREST - clMain.InsuranceLumpSumMax1) / 2
                ' Rounds the halved rest up to hundredths.
                clMain.VSPREST = clMain.VSPREST * 100 + 0.99999999
                clMain.VSPREST = Int(clMain.VSPREST)
                clMain.VSPREST = clMain.VSPREST / 100
                If clMain.VSPREST > clMain.InsuranceLumpSumMax2 Then
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.InsuranceLumpSumMax2
                    clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
                Else
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.VSPREST
                    clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
                End If
            Else
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.VSPREST
                clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
            End If
        Else
            clMain.InsuranceLumpSum = clMain.VSPO
            clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
        End If

    End Sub

    ''' <summary>
    ''' Splits AnnualTaxable into pay-period shares, with ANTEIL1 truncated and ANTEIL2 rounded up.
    ''' PayPeriod 2 divides by 12, 3 takes 7/360 and 4 takes 1/360; for PayPeriod 1 both equal the
    ''' annual value, and any other value leaves both unchanged. E.g. 100001 with PayPeriod 2 gives
    ''' 8333 and 8334.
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

    ''' <summary>
    ''' Taxes SONSTB as the difference between two annual runs, one without it and one with it (the
    ''' second also adds STERBE to the pension special part), both scaled by 100. It leaves
    ''' PayPeriod at 1, Pension and GrossWage including the extra amounts, and PensionSpecial raised
    ''' by STERBE, and MVMT starts from that state.
    ''' </summary>
    Private Shared Sub MSONST()

        If clMain.SONSTB = 0 Then
            clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = 0
            clMain.ChurchTaxBaseSpecial = 0
        Else
            clMain.PayPeriod = 1
            ' The first run uses the plain annual amounts; MRE4LZZ recomputes the reliefs for them
            ' because PayPeriod is now 1.
            clMain.Pension = clMain.AnnualPension
            clMain.GrossWage = clMain.AnnualGrossWage
            MRE4LZZ()
            MRE4LZZ2()
            MLSTJAHR()
            clMain.WageTaxPart1 = clMain.Tax * 100
            clMain.Pension = clMain.AnnualPension + clMain.PensionExempt
            clMain.GrossWage = clMain.AnnualGrossWage + clMain.SONSTB
            clMain.PensionSpecial = clMain.PensionSpecial + clMain.STERBE
            MRE4LZZ()
            MRE4LZZ2()
            MLSTJAHR()
            clMain.WageTaxPart2 = clMain.Tax * 100
            clMain.TaxSupplement = clMain.WageTaxPart2 - clMain.WageTaxPart1
            ' e.g. 420000 without and 400000 with gives -20000, which is set to 0.
            If clMain.SONSTB > 0 AndAlso clMain.TaxSupplement < 0 Then
                clMain.TaxSupplement = 0
            End If
            clMain.SolidarityTaxSpecial = clMain.TaxSupplement * 5.5
            clMain.SolidarityTaxSpecial = clMain.SolidarityTaxSpecial / 100
            clMain.SolidarityTaxSpecial = Int(clMain.SolidarityTaxSpecial)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement
            Else
                clMain.ChurchTaxBaseSpecial = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the period wage after MRE4LZZ, using JFREIB and AnnualAddition where
    ''' CalculateWageTax2007 uses WFUNDF and HINZUR, then reruns MRE4 and MZTABFB so that MLSTJAHR
    ''' can follow.
    ''' </summary>
    Private Shared Sub MRE4LZZ2()

        '                       2007
        clMain.GrossWagePeriod = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE - clMain.JFREIB + clMain.AnnualAddition
        clMain.GrossWagePeriodV = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE
        MRE4()
        MZTABFB()

    End Sub

End Class
