' Computes annual and per-period wage tax, plus the solidarity and church tax bases, from input
' fields on the shared clMain object. ComputeWageTax annualises the period inputs, derives pension
' and age reliefs, nets them into taxable wage, and sets allowances and TariffCode. It then runs
' MLSTJAHR, which picks the tariff path, and shares the annual result out to the pay period with
' UPANTEIL. MSOLZ, MSONST and MVMT follow, and the latter two repeat the same chain with extra
' payments included. Methods communicate only through clMain fields set by earlier calls, so call
' order matters. Inputs arrive in hundredths and are divided by 100, and results are multiplied
' back by 100.
Partial Public Class WageTaxCalculator2010
    Private Shared Sub MRE4JL()
        ' PayPeriod 1 takes the inputs as annual values; 2 multiplies them by 12, 3 by 360/7 and 4
        ' by 360. Any other value leaves the annual fields unchanged.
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
            ' Weekly values are truncated before the final division. Example: 70000 × 360 / 7 =
            ' 3600000, giving 36000.
            clMain.AnnualTaxableGross = (clMain.GrossWage * 360) / 7
            clMain.AnnualTaxableGross = Int(clMain.AnnualTaxableGross)
            clMain.AnnualTaxableGross /= 100
            clMain.AnnualTaxablePension = (clMain.Pension * 360) / 7
            clMain.AnnualTaxablePension = Int(clMain.AnnualTaxablePension)
            clMain.AnnualTaxablePension /= 100
            clMain.AnnualWageTaxAllowance = (clMain.PeriodAllowance * 360) / 7
            clMain.AnnualWageTaxAllowance = Int(clMain.AnnualWageTaxAllowance)
            clMain.AnnualWageTaxAllowance /= 100
            clMain.AnnualWageTaxAddition = (clMain.PeriodAddition * 360) / 7
            clMain.AnnualWageTaxAddition = Int(clMain.AnnualWageTaxAddition)
            clMain.AnnualWageTaxAddition /= 100
        End If

        If clMain.PayPeriod = 4 Then
            clMain.AnnualTaxableGross = (clMain.GrossWage * 360) / 100
            clMain.AnnualTaxablePension = (clMain.Pension * 360) / 100
            clMain.AnnualWageTaxAllowance = (clMain.PeriodAllowance * 360) / 100
            clMain.AnnualWageTaxAddition = (clMain.PeriodAddition * 360) / 100
        End If

        ' With the factor method off, the tax multiplier is forced to 1; otherwise the existing
        ' ScalingFactor stays in use.
        If clMain.FactorMethodFlag = 0 Then clMain.ScalingFactor = 1
    End Sub

    Private Shared Sub MRE4SONST()
        ' The special relief figures include PensionBaseSpecial. They are swapped in after MRE4
        ' and before the step that consumes each one. MZTABFB may still cut the supplement
        ' further.
        MRE4()
        clMain.PensionRelief = clMain.PensionReliefSpecial
        MRE4ABZ()
        clMain.PensionReliefSupplement = clMain.PensionReliefSupplementSpecial
        MZTABFB()
    End Sub

    Private Shared Sub MRE4()
        If clMain.AnnualTaxablePension = 0 Then
            clMain.PensionReliefSupplement = 0
            clMain.PensionRelief = 0
            clMain.PensionReliefSupplementSpecial = 0
            clMain.PensionReliefSpecial = 0
        Else

            ' Start years before 2006 use index 1, years 2006 to 2039 use the year minus 2004
            ' (2006 gives 2), and later years use 36.
            If clMain.PensionStartYear < 2006 Then
                clMain.LoopIndexJ = 1
            Else
                If clMain.PensionStartYear < 2040 Then
                    clMain.LoopIndexJ = clMain.PensionStartYear - 2004
                Else
                    clMain.LoopIndexJ = 36
                End If
            End If
            If clMain.PayPeriod = 1 Then
                clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                ' In annual mode the caps are prorated by PensionMonthCount months, so 6 months
                ' gives half the table value.
                clMain.PensionReliefMax = (clMain.TAB2(clMain.LoopIndexJ) / 12) * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = (clMain.TAB3(clMain.LoopIndexJ) / 12) * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            Else
                clMain.PensionBase = clMain.PensionMonth * 12 + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ)
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' The product is rounded up before dividing by 100, so the relief never falls short by
            ' a fraction of a cent. It is then capped by PensionReliefMax.
            clMain.PensionRelief = clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ)
            clMain.PensionRelief = Math.Ceiling(clMain.PensionRelief)
            clMain.PensionRelief /= 100
            If clMain.PensionRelief > clMain.PensionReliefMax Then clMain.PensionRelief = clMain.PensionReliefMax
            ' The special variant adds the share of PensionBaseSpecial and rounds up to a
            ' hundredth. It is capped by the unprorated TAB2 value rather than by
            ' PensionReliefMax.
            clMain.PensionReliefSpecial = clMain.PensionRelief + (clMain.PensionBaseSpecial * clMain.TAB1(clMain.LoopIndexJ)) / 100
            clMain.PensionReliefSpecial *= 100

            clMain.PensionReliefSpecial = Math.Ceiling(clMain.PensionReliefSpecial)
            clMain.PensionReliefSpecial /= 100

            If clMain.PensionReliefSpecial > clMain.TAB2(clMain.LoopIndexJ) Then clMain.PensionReliefSpecial = clMain.TAB2(clMain.LoopIndexJ)
            ' The special supplement may not exceed what remains of the combined pension base
            ' after the special relief, nor the TAB3 value.
            clMain.PensionReliefSupplementMaxSpecial = (clMain.PensionBase + clMain.PensionBaseSpecial) / 100 - clMain.PensionReliefSpecial
            clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplement + clMain.PensionBaseSpecial / 100

            clMain.PensionReliefSupplementSpecial = Math.Ceiling(clMain.PensionReliefSupplementSpecial)

            If clMain.PensionReliefSupplementSpecial > clMain.PensionReliefSupplementMaxSpecial Then clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplementMaxSpecial
            If clMain.PensionReliefSupplementSpecial > clMain.TAB3(clMain.LoopIndexJ) Then clMain.PensionReliefSupplementSpecial = clMain.TAB3(clMain.LoopIndexJ)
            ' The regular supplement is likewise limited to the pension base left after the
            ' relief.
            clMain.PensionReliefSupplementMax = clMain.PensionBase / 100 - clMain.PensionRelief
            If clMain.PensionReliefSupplement > clMain.PensionReliefSupplementMax Then
                clMain.PensionReliefSupplement = clMain.PensionReliefSupplementMax

                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            End If
        End If
        ' Runs in both branches, so the age relief is refreshed even when there is no pension.
        MRE4ALTE()
    End Sub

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
            ' The age relief applies only to the non-pension part of gross wage. It is rounded up
            ' to a hundredth and capped by TAB5.
            clMain.AssessmentBase = clMain.AnnualTaxableGross - clMain.AnnualTaxablePension

            clMain.ALTE = clMain.AssessmentBase * clMain.TAB4(clMain.LoopIndexK)

            clMain.ALTE *= 100

            clMain.ALTE = Math.Ceiling(clMain.ALTE)

            clMain.ALTE /= 100
            clMain.HBALTE = clMain.TAB5(clMain.LoopIndexK)
            If clMain.ALTE > clMain.HBALTE Then clMain.ALTE = clMain.HBALTE
        End If
    End Sub

    Private Shared Sub MRE4ABZ()
        ' Taxable wage is gross minus both reliefs and the allowance, plus the addition, and never
        ' goes below zero. The pension-insurance base is reset from gross on every call. That
        ' reset undoes the in-place caps applied by UPEVP and MVSP.
        clMain.TaxableGrossWage = clMain.AnnualTaxableGross - clMain.PensionRelief - clMain.ALTE - clMain.AnnualWageTaxAllowance + clMain.AnnualWageTaxAddition
        If clMain.TaxableGrossWage < 0 Then clMain.TaxableGrossWage = 0
        clMain.TaxableGrossWagePension = clMain.AnnualTaxableGross
        ' Only when VmtIndicator is 2 is ENTSCH removed from the insurance base.
        If clMain.VmtIndicator = 2 Then clMain.TaxableGrossWagePension -= clMain.ENTSCH / 100
        clMain.TaxablePension = clMain.AnnualTaxablePension - clMain.PensionRelief
        If clMain.TaxablePension < 0 Then clMain.TaxablePension = 0
    End Sub

    Private Shared Sub MZTABFB()
        clMain.EmployeeLumpSum = 0
        ' The pension supplement can never exceed the taxable pension itself.
        If clMain.TaxablePension >= 0 AndAlso clMain.TaxablePension < clMain.PensionReliefSupplement Then clMain.PensionReliefSupplement = clMain.TaxablePension
        If clMain.TaxClass < 6 Then
            If clMain.TaxablePension > 0 Then
                ' The pension lump sum is the pension left after the supplement, capped at 102 and
                ' rounded up. Example: 50.2 left gives 51.
                If clMain.TaxablePension - clMain.PensionReliefSupplement < 102 Then
                    clMain.EmployeeLumpSum = Math.Ceiling(clMain.TaxablePension - clMain.PensionReliefSupplement)

                Else
                    clMain.EmployeeLumpSum = 102
                End If
            End If
        Else
            ' Class 6 gets no pension supplement and no lump sums.
            clMain.PensionReliefSupplement = 0
            clMain.PensionReliefSupplementSpecial = 0
        End If
        ' The wage lump sum applies to the non-pension wage, capped at 920. Example: 500 of
        ' non-pension wage adds 500, and 5000 adds 920.
        If clMain.TaxClass < 6 AndAlso clMain.TaxableGrossWage > clMain.TaxablePension Then
            If clMain.TaxableGrossWage - clMain.TaxablePension < 920 Then
                clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension

                clMain.EmployeeLumpSum = Math.Ceiling(clMain.EmployeeLumpSum)

            Else
                clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 920
            End If
        End If
        ' TariffCode is 2 only for class 3, which halves the income and doubles the tax in UPMLST
        ' and UPTAB10. Child allowances are 7008 per child in classes 1 to 3, 3504 in class 4 and
        ' 0 otherwise.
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
                        clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 3504
                    Else
                        If clMain.TaxClass = 5 Then
                            clMain.SpecialExpensesLumpSum = 36
                            clMain.ChildAllowanceTotal = 0
                        Else
                            clMain.ChildAllowanceTotal = 0
                        End If
                    End If
                End If
            End If
        End If
        ' TariffAllowance holds the allowances that are deducted before the tariff. ComputeWageTax
        ' later adds child allowances to it.
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement
    End Sub

    Private Shared Sub MLSTJAHR()
        ' UPEVP must run first because both income formulas subtract InsuranceLumpSum.
        UPEVP()
        If clMain.VmtIndicator <> 1 Then
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
            UPMLST()
        Else
            ' With VmtIndicator 1, the payments are taxed under a one-fifth rule. If income
            ' without them is negative, one fifth of the total is taxed and the result multiplied
            ' by 5. Otherwise the tax on the base, STOVMT, is kept. The extra tax caused by adding
            ' one fifth of the payments is multiplied by 5 and added to it.
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum - clMain.CompensationPayment / 100 - clMain.VKAPA / 100
            If clMain.TaxableIncome < 0 Then
                clMain.TaxableIncome = (clMain.TaxableIncome + (clMain.CompensationPayment / 100) + (clMain.VKAPA / 100)) / 5
                clMain.TaxableIncome *= 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                clMain.Tax *= 5
            Else
                UPMLST()
                clMain.STOVMT = clMain.Tax
                ' Dividing by 500 converts the payments from hundredths and takes one fifth of
                ' them. Example: with STOVMT 2000 and a new tax of 2300, Tax becomes 300 × 5 +
                ' 2000 = 3500.
                clMain.TaxableIncome += ((clMain.CompensationPayment + clMain.VKAPA)) / 500
                clMain.TaxableIncome *= 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                clMain.Tax = (clMain.Tax - clMain.STOVMT) * 5 + clMain.STOVMT
            End If
        End If
    End Sub

    Private Shared Sub UPMLST()
        ' ZVEFAKTOR keeps the unrounded income. Amount is floored after division by TariffCode,
        ' and income below 1 is taxed as zero.
        clMain.ZVEFAKTOR = clMain.TaxableIncome
        If clMain.TaxableIncome < 1 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            clMain.Amount = clMain.TaxableIncome / clMain.TariffCode
            clMain.Amount = Math.Floor(clMain.Amount)
        End If
        ' Classes below 5 use the plain tariff; higher classes go through MST56.
        If clMain.TaxClass < 5 Then
            UPTAB10()
        Else
            MST56()
        End If
    End Sub

    Private Shared Sub UPEVP()
        ' Status above 1 drops the first insurance part. Otherwise the base is capped in place at
        ' 66000 for status 0 and at 55800 for other statuses. Example: 50000 gives 40% = 20000,
        ' then × 0.0995 = 1990.
        If clMain.PensionInsuranceStatus > 1 Then
            clMain.InsuranceLumpSum1 = 0
        Else
            If clMain.PensionInsuranceStatus = 0 Then
                If clMain.TaxableGrossWagePension > 66000 Then clMain.TaxableGrossWagePension = 66000
            Else
                If clMain.TaxableGrossWagePension > 55800 Then clMain.TaxableGrossWagePension = 55800
            End If
            clMain.InsuranceLumpSum1 = 0.4 * clMain.TaxableGrossWagePension
            clMain.InsuranceLumpSum1 *= 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 /= 100
            clMain.InsuranceLumpSum1 *= 0.0995
            clMain.InsuranceLumpSum1 *= 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 /= 100
        End If
        ' The second part is 12% of the base, truncated to cents and capped at 3000 for class 3 or
        ' 1900 otherwise. Example: a base of 50000 gives 6000, which is capped to 1900.
        clMain.InsuranceLumpSum2 = 0.12 * clMain.TaxableGrossWagePension
        clMain.InsuranceLumpSum2 *= 100
        clMain.InsuranceLumpSum2 = Int(clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 /= 100
        If clMain.TaxClass = 3 Then
            clMain.MaxInsuranceDeduction = 3000
        Else
            clMain.MaxInsuranceDeduction = 1900
        End If
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2

        ' The sum is rounded up to a whole number. MVSP then computes the alternative into
        ' InsuranceLumpSum, and the larger of the two is kept.
        clMain.InsuranceLumpSumN = Math.Ceiling(clMain.InsuranceLumpSumN)

        MVSP()
        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
    End Sub

    Private Shared Sub MVSP()
        ' This cap also mutates the shared base, so later code in the same chain sees at most
        ' 45000.
        If clMain.TaxableGrossWagePension > 45000 Then clMain.TaxableGrossWagePension = 45000
        If clMain.PrivateHealthFlag > 0 Then
            If clMain.TaxClass = 6 Then
                clMain.InsuranceLumpSum = 0
            Else
                ' Private premiums are annualised from hundredths and floored to cents. With flag
                ' 2, employer-share rates applied to the base are subtracted.
                clMain.InsuranceLumpSum = clMain.PrivateHealthPremium * 12 / 100
                clMain.InsuranceLumpSum = Math.Floor(clMain.InsuranceLumpSum * 100) / 100
                If clMain.PrivateHealthFlag = 2 Then
                    clMain.HealthRateEmployer = 0.067
                    If clMain.CareInsuranceState = 1 Then
                        clMain.CareRateEmployer = 0.00475
                    Else
                        clMain.CareRateEmployer = 0.00975
                    End If
                    clMain.InsuranceLumpSum -= clMain.TaxableGrossWagePension * (clMain.HealthRateEmployer + clMain.CareRateEmployer)
                    clMain.InsuranceLumpSum = Math.Floor(clMain.InsuranceLumpSum * 100) / 100
                End If
            End If
        Else
            ' Statutory rates combine 7.6% health with a care rate, plus 0.25% when the surcharge
            ' flag is 1. Example: a base of 45000 with care rate 0.975% gives 3858.75.
            clMain.HealthRateEmployee = 0.076
            If clMain.CareInsuranceState = 1 Then
                clMain.CareRateEmployee = 0.01475
            Else
                clMain.CareRateEmployee = 0.00975
            End If
            If clMain.CareInsuranceSurcharge = 1 Then clMain.CareRateEmployee += 0.0025
            clMain.InsuranceLumpSum = clMain.TaxableGrossWagePension * (clMain.HealthRateEmployee + clMain.CareRateEmployee)
            clMain.InsuranceLumpSum = Math.Floor(clMain.InsuranceLumpSum * 100) / 100
        End If
        ' InsuranceLumpSum1 is added here, and the total is rounded up to a whole number.
        clMain.InsuranceLumpSum = Math.Ceiling(clMain.InsuranceLumpSum + clMain.InsuranceLumpSum1)
    End Sub

    Private Shared Sub MVMT()
        ' A negative VKAPA is treated as zero. WageTaxPart1 reuses the LSTSO set by MSONST, or
        ' recomputes the tax without extra payments when LSTSO is zero.
        If clMain.VKAPA < 0 Then clMain.VKAPA = 0
        If clMain.CompensationPayment + clMain.VKAPA > 0 Then
            If clMain.LSTSO = 0 Then
                MOSONST()
                clMain.WageTaxPart1 = clMain.LSTOSO
            Else
                clMain.WageTaxPart1 = clMain.LSTSO
            End If
            clMain.PensionBaseSpecial = clMain.STERBE + clMain.VKAPA
            clMain.AnnualTaxableGross = clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment + clMain.VKAPA
            clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualTaxableGross) / 100
            clMain.AnnualTaxablePension = clMain.AnnualPension + clMain.PensionExempt + clMain.VKAPA
            clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualTaxablePension) / 100
            ' The first pass, with VmtIndicator 2, taxes the payments normally. After MRE4ABZ
            ' resets the capped insurance base, the second pass, with VmtIndicator 1, applies the
            ' one-fifth rule.
            clMain.VmtIndicator = 2
            MRE4SONST()
            MLSTJAHR()
            clMain.WageTaxPart3 = clMain.Tax * 100
            MRE4ABZ()
            clMain.VmtIndicator = 1
            MLSTJAHR()
            clMain.WageTaxPart2 = clMain.Tax * 100
            ' The lower of the two results, minus the tax without payments, is the additional tax.
            ' It is floored at zero, otherwise scaled, and solidarity is 5.5% of it, floored.
            clMain.TaxVariable = clMain.WageTaxPart2 - clMain.WageTaxPart1
            clMain.WageTaxPart3 -= clMain.WageTaxPart1
            If clMain.WageTaxPart3 < clMain.TaxVariable Then clMain.TaxVariable = clMain.WageTaxPart3

            If clMain.TaxVariable < 0 Then
                clMain.TaxVariable = 0
            Else
                clMain.TaxVariable *= clMain.ScalingFactor
            End If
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

    Private Shared Sub MSONST()
        ' From here on clMain.PayPeriod stays 1, which is why ComputeWageTax runs MSOLZ before
        ' this method. A month count of zero means a full year.
        clMain.PayPeriod = 1
        If clMain.PensionMonthCount = 0 Then clMain.PensionMonthCount = 12
        If clMain.SONSTB = 0 Then
            clMain.LSTSO = 0
            clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = 0
            clMain.ChurchTaxBaseSpecial = 0
        Else
            MOSONST()
            clMain.AnnualTaxableGross = (clMain.AnnualGrossWage + clMain.SONSTB) / 100
            clMain.AnnualTaxablePension = (clMain.AnnualPension + clMain.PensionExempt) / 100
            clMain.PensionBaseSpecial = clMain.STERBE
            MRE4SONST()
            MLSTJAHR()
            clMain.LSTSO = clMain.Tax * 100
            ' The difference is scaled and truncated to a whole hundred in the hundredths unit.
            ' Example: LSTSO 523456, LSTOSO 500000 and factor 1 give 23400, and solidarity
            ' Int(23400 × 5.5 / 100) = 1287.
            clMain.TaxSupplement = Math.Floor((clMain.LSTSO - clMain.LSTOSO) * clMain.ScalingFactor / 100) * 100
            If clMain.TaxSupplement < 0 Then clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = Int(clMain.TaxSupplement * 5.5 / 100)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement
            Else
                clMain.ChurchTaxBaseSpecial = 0
            End If
        End If
    End Sub

    Private Shared Sub MOSONST()
        ' Uses the annual inputs directly, skipping the PayPeriod conversion, and stores the tax
        ' without extra payments in hundredths.
        clMain.AnnualTaxableGross = clMain.AnnualGrossWage / 100
        clMain.AnnualTaxablePension = clMain.AnnualPension / 100
        clMain.AnnualWageTaxAllowance = clMain.JFREIB / 100
        clMain.AnnualWageTaxAddition = clMain.AnnualAddition / 100
        MRE4()
        MRE4ABZ()
        MZTABFB()
        MLSTJAHR()
        clMain.LSTOSO = clMain.Tax * 100
    End Sub

    Private Shared Sub MSOLZ()
        ' The free amount scales with TariffCode. Solidarity is 5.5% of the base truncated to
        ' cents, limited to 20% of the excess over the free amount. Example: base 1100 with
        ' TariffCode 1 gives 60.50 against 25.6, so 25.6 is used.
        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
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
            ' The church tax base is the assessment base, including the child-allowance effect,
            ' shared out to the period.
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub

    Private Shared Sub UPANTEIL()
        ' ANTEIL1 truncates the period share and ANTEIL2 rounds it up. Example: 100001 monthly
        ' gives 8333 and 8334. A PayPeriod outside 1 to 4 leaves both unchanged.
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

    Public Shared Sub ComputeWageTax()
        MRE4JL()
        ' Clearing these stops special-payment values from an earlier run leaking into the regular
        ' calculation.
        clMain.PensionBaseSpecial = 0
        clMain.VmtIndicator = 0
        MRE4()
        MRE4ABZ()
        MZTABFB()
        MLSTJAHR()
        clMain.WageTaxAnnual = clMain.Tax * clMain.ScalingFactor
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1
        ' With children, the allowances are added and the tax is recomputed. MRE4ABZ resets the
        ' insurance base that UPEVP capped. The resulting tax feeds only the solidarity and church
        ' bases, not the wage tax.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance += clMain.ChildAllowanceTotal
            MRE4ABZ()
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax * clMain.ScalingFactor
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If
        ' MSOLZ must run before MSONST, which forces PayPeriod to 1. MVMT relies on the LSTSO
        ' value that MSONST sets.
        MSOLZ()
        MSONST()
        MVMT()
    End Sub
End Class
