''' <summary>
''' Computes a period wage tax, a solidarity amount and a church tax base from the wage, pension,
''' pay period, tax class and child data held in shared fields of clMain. CalculateWageTax1998 runs
''' the steps in a fixed order. The gross wage is reduced by capped reliefs, converted to an annual
''' figure and rounded down to a multiple of 54. Class-dependent allowances are then subtracted and
''' the result is run through the zoned tariff in UPTAB98. Every helper reads and writes only clMain
''' fields, so each step depends on values that the earlier steps left there.
''' </summary>
Public Class WageTaxCalculator1998


    ''' <summary>
    ''' The call order matters. MRE4 needs GrossWagePeriod from MRE4LZZ, and MLSTJAHR98 needs
    ''' TariffCode and TariffAllowance from MZTABFB98 plus GrossWageU and GrossWageOther from MRE4.
    ''' </summary>
    Public Shared Sub CalculateWageTax1998()
        Call clMain.InternClear()
        MRE4LZZ()
        MRE4()
        MZTABFB98()
        MLSTJAHR98()
        clMain.WageTaxAnnual = clMain.Tax
        ' The value is scaled by 100 so that the truncation inside UPANTEIL keeps hundredths. For
        ' example, with PayPeriod 2, 1000 becomes Int(100000 / 12) = 8333.
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        Call UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1

        ' The period tax has already been captured above. This second tariff run only adds the
        ' child allowance to produce the base used by MSOLZ98. TariffAllowance and Tax stay
        ' changed afterwards.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal
            MLSTJAHR98()
            clMain.AnnualAssessmentBase = clMain.Tax
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If

        MSOLZ98()

    End Sub

    ''' <summary>
    ''' TariffCode is 2 only for class 3 and 1 otherwise. Fields that a class does not assign keep
    ''' the values they had on entry, and all of them feed the sum at the end.
    ''' </summary>
    Private Shared Sub MZTABFB98()
        clMain.TariffCode = 1
        If clMain.TaxClass = 1 Then
            clMain.EmployeeLumpSum = 2000
            clMain.SpecialExpensesLumpSum = 108
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 6912
        End If
        If clMain.TaxClass = 2 Then
            clMain.HouseholdAllowance = 5616
            clMain.EmployeeLumpSum = 2000
            clMain.SpecialExpensesLumpSum = 108
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 6912
        End If
        If clMain.TaxClass = 3 Then
            clMain.TariffCode = 2
            clMain.EmployeeLumpSum = 2000
            clMain.SpecialExpensesLumpSum = 216
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 6912
        End If
        If clMain.TaxClass = 4 Then
            clMain.EmployeeLumpSum = 2000
            clMain.SpecialExpensesLumpSum = 108
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 3456
        End If
        If clMain.TaxClass = 5 Then
            clMain.EmployeeLumpSum = 2000
            clMain.ChildAllowanceTotal = 0
        End If
        If clMain.TaxClass = 6 Then
            clMain.Allowance = 2
            clMain.ChildAllowanceTotal = 0
        End If
        clMain.TariffAllowance = clMain.Allowance + clMain.HouseholdAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum
    End Sub

    ''' <summary>
    ''' For class 5 or above, no insurance deduction is made. The annual tax is then computed by
    ''' MST5698 instead of going straight to UPTAB98.
    ''' </summary>
    Private Shared Sub MLSTJAHR98()
        If clMain.TaxClass < 5 Then
            MVSP()
        Else
            clMain.InsuranceLumpSum = 0
        End If
        clMain.TaxableIncome = clMain.GrossWageU - clMain.TariffAllowance - clMain.InsuranceLumpSum
        If clMain.TaxableIncome < 0 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            ' The income is divided by TariffCode before rounding, and UPTAB98 multiplies the tax
            ' back. For example, 30000 with code 2 gives 15000, which rounds down to 277 * 54 =
            ' 14958.
            clMain.RUND = clMain.TaxableIncome / clMain.TariffCode
            Call UPRUND54()
            clMain.Amount = clMain.RUND
        End If
        If clMain.TaxClass < 5 Then
            Call UPTAB98()
        Else
            MST5698()
        End If
    End Sub

    ''' <summary>
    ''' The tax is the larger of two values: twice the tariff difference between 125% and 75% of the
    ''' capped amount, or 25.9% of that amount. Any part above 63342 is added at 0.53. TariffCode is
    ''' 1 for these classes, so the multiplication in UPTAB98 has no effect here.
    ''' </summary>
    Private Shared Sub MST5698()
        clMain.TaxRoundedX = clMain.Amount
        If clMain.Amount > 63342 Then
            clMain.TaxRounded = 63342
        Else
            clMain.TaxRounded = clMain.Amount
        End If
        clMain.Amount = Int(clMain.TaxRounded * 1.25 * 10) / 10
        Call UPTAB98()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = Int(clMain.TaxRounded * 0.75 * 10) / 10
        Call UPTAB98()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        clMain.MIST = Int(clMain.TaxRounded * 0.259)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If
        If clMain.TaxRoundedX > 63342 Then
            ' For example, an amount of 70000 adds (70000 - 63342) * 0.53 = 3528.74 before the
            ' total is truncated.
            clMain.Tax = Int(clMain.Tax + (clMain.TaxRoundedX - 63342) * 0.53)
        End If
    End Sub

    ''' <summary>
    ''' The free amount scales with TariffCode. Above it, the result is 5.5% truncated to
    ''' hundredths, capped at 20% of the excess. For example, a base of 2000 with code 1 gives
    ''' min(110, 32.8) = 32.8.
    ''' </summary>
    Private Shared Sub MSOLZ98()
        clMain.SolidarityFreeAmount = 1836 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            clMain.SolidarityAnnual = Int(clMain.AnnualAssessmentBase * 5.5) / 100
            clMain.SOLZMIN = (clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20 / 100
            If clMain.SOLZMIN < clMain.SolidarityAnnual Then clMain.SolidarityAnnual = clMain.SOLZMIN
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100
            Call UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else
            clMain.SolidarityTaxPeriod = 0
        End If
        ' The church tax base is the annual assessment base shared out to the period, and it is
        ' set only when the flag is positive.
        If clMain.ChurchTaxFlag > 0 Then
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            Call UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub

    ''' <summary>
    ''' The zones are tested with separate If statements whose ranges meet exactly, so only one zone
    ''' applies. Below 12366 the tax is 0. The result is finally multiplied by TariffCode.
    ''' </summary>
    Shared Sub UPTAB98()
        If clMain.Amount < 12366 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
            clMain.STGrenz = 0
        End If
        If clMain.Amount >= 12366 And clMain.Amount < 58644 Then
            ' The offset amount is scaled to units of 10000 and truncated to 5 decimals. For
            ' example, 20000 gives 0.7688, so Tax = Int((70.106 + 2590) * 0.7688) = 2045.
            clMain.AuxiliaryValue = Int((clMain.Amount - 12312) / 10000 * 100000) / 100000
            clMain.ComputedValue = clMain.AuxiliaryValue * 91.19
            clMain.ComputedValue = Int(clMain.ComputedValue * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 2590
            clMain.Tax = Int(clMain.ComputedValue * clMain.AuxiliaryValue)
            ' EStGrenz is the slope of this zone's formula divided by 100, and STGrenz is the same
            ' tax without truncation. 182.38 is twice 91.19.
            clMain.EStGrenz = (182.38 * clMain.AuxiliaryValue + 2590) / 100
            clMain.STGrenz = (91.19 * clMain.AuxiliaryValue + 2590) * clMain.AuxiliaryValue
        End If
        If clMain.Amount >= 58644 And clMain.Amount < 120042 Then
            clMain.AuxiliaryValue = Int((clMain.Amount - 58590) / 10000 * 100000) / 100000
            clMain.ComputedValue = clMain.AuxiliaryValue * 151.96
            clMain.ComputedValue = Int(clMain.ComputedValue * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 3434
            clMain.ComputedValue = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.ComputedValue = Int(clMain.ComputedValue * 1000) / 1000
            clMain.Tax = Int(clMain.ComputedValue + 13938)
            clMain.EStGrenz = (303.92 * clMain.AuxiliaryValue + 3434) / 100
            clMain.STGrenz = (151.96 * clMain.AuxiliaryValue + 3434) * clMain.AuxiliaryValue + 13938
        End If

        If clMain.Amount >= 120042 Then
            ' For example, an amount of 130000 gives Int(68900 - 22843) = 46057.
            clMain.Tax = Int(clMain.Amount * 0.53 - 22843)
            clMain.EStGrenz = 53
            clMain.STGrenz = clMain.Amount * 0.53 - 22843
        End If
        clMain.Tax = clMain.Tax * clMain.TariffCode
        clMain.STGrenz = clMain.STGrenz * clMain.TariffCode
    End Sub

    ''' <summary>
    ''' The period wage is in hundredths and is turned into an annual figure using the factors
    ''' 1/100, 12/100, 360/700 or 360/100. For example, 300000 with PayPeriod 2 gives 36000.08. That
    ''' is rounded down to a multiple of 54 after subtracting 2, so it ends as 35964 + 2 = 35966.
    ''' </summary>
    Private Shared Sub MRE4()
        If clMain.PayPeriod = 1 Then
            clMain.TaxableGrossWage = clMain.GrossWagePeriod / 100
        End If
        If clMain.PayPeriod = 2 Then
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.67) * 0.12
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage * 100) / 100
        End If
        If clMain.PayPeriod = 3 Then
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.89) * 3.6 / 7
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage * 100) / 100
        End If
        If clMain.PayPeriod = 4 Then
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.56) * 3.6
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage * 100) / 100
        End If
        clMain.RUND = clMain.TaxableGrossWage - 2
        If clMain.RUND < 0 Then
            clMain.RUND = 0
        Else
            Call UPRUND54()
        End If
        clMain.GrossWageU = clMain.RUND + 2
        clMain.GrossWageOther = clMain.GrossWageU + 53
        clMain.AnnualTaxable = clMain.GrossWageU * 100
        Call UPANTEIL()
        clMain.LZALUG = clMain.ANTEIL1
        clMain.TaxWeights(1) = 5399
        clMain.TaxWeights(2) = 449
        clMain.TaxWeights(3) = 104
        clMain.TaxWeights(4) = 14
        ' TaxWeights is indexed by PayPeriod, so only the values 1 to 4 are valid here.
        clMain.LZALOG = (clMain.LZALUG + clMain.TaxWeights(clMain.PayPeriod)) / 100
        clMain.AnnualTaxable = clMain.GrossWageU * 100
        Call UPANTEIL()
        clMain.LZALUG = clMain.ANTEIL1 / 100
    End Sub

    ''' <summary>
    ''' Splits an annual amount into the period's share. ANTEIL1 truncates the share, while ANTEIL2
    ''' rounds it up unless it is almost exact. For example, 3596600 over 12 gives 299716 and
    ''' 299717.
    ''' </summary>
    Private Shared Sub UPANTEIL()
        If clMain.PayPeriod = 1 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable
            clMain.ANTEIL2 = clMain.AnnualTaxable
        End If
        If clMain.PayPeriod = 2 Then
            clMain.ANTEIL1 = Int(clMain.AnnualTaxable / 12)
            clMain.ANTEIL2 = Int(clMain.AnnualTaxable / 12 + 0.99)
        End If
        If clMain.PayPeriod = 3 Then
            clMain.ANTEIL1 = Int(clMain.AnnualTaxable * 7 / 360)
            clMain.ANTEIL2 = Int(clMain.AnnualTaxable * 7 / 360 + 0.99)
        End If
        If clMain.PayPeriod = 4 Then
            clMain.ANTEIL1 = Int(clMain.AnnualTaxable / 360)
            clMain.ANTEIL2 = Int(clMain.AnnualTaxable / 360 + 0.99)
        End If
    End Sub

    ''' <summary>
    ''' Each relief is 40% of its base, rounded up to a whole unit and capped at the period share of
    ''' a fixed annual amount. With PayPeriod 2, the caps are 50000 and 31000.
    ''' </summary>
    Private Shared Sub MRE4LZZ()
        If clMain.Pension = 0 Then
            clMain.PensionRelief = 0
        Else
            clMain.PensionRelief = Int(clMain.Pension * 0.4 + 0.9)
            clMain.AnnualTaxable = 600000
            Call UPANTEIL()
            If clMain.PensionRelief > clMain.ANTEIL2 Then
                clMain.PensionRelief = clMain.ANTEIL2
            End If
        End If
        If clMain.ALTER1 = 0 Then
            clMain.ALTE = 0
        Else
            ' The relief under ALTER1 is based on the wage excluding pension, so the same pension
            ' is not counted twice.
            clMain.AssessmentBase = clMain.GrossWage - clMain.Pension
            clMain.ALTE = Int(clMain.AssessmentBase * 0.4 + 0.9)
            clMain.AnnualTaxable = 372000
            Call UPANTEIL()
            If clMain.ALTE > clMain.ANTEIL2 Then
                clMain.ALTE = clMain.ANTEIL2
            End If
        End If
        clMain.GrossWagePeriod = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE - clMain.WFUNDF + clMain.HINZUR
    End Sub

    ''' <summary>
    ''' VSPO is 20% of GrossWageOther, truncated to hundredths. All limits scale with TariffCode,
    ''' and the final deduction is rounded down to a multiple of 54.
    ''' </summary>
    Private Shared Sub MVSP()
        clMain.VSPO = Int(clMain.GrossWageOther * 0.2 * 100) / 100
        clMain.InsuranceLumpSumPrevious = 6000 * clMain.TariffCode
        clMain.InsuranceLumpSumMax1 = 2610 * clMain.TariffCode
        clMain.InsuranceLumpSumMax2 = 1305 * clMain.TariffCode
        clMain.InsuranceLumpSumShort = 2214 * clMain.TariffCode
        ' When the status is 1, the deduction is simply VSPO capped at the short limit. Any other
        ' status goes through the tiered calculation in UMVSP.
        If clMain.PensionInsuranceStatus = 1 Then
            If clMain.VSPO > clMain.InsuranceLumpSumShort Then
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSumShort
            Else
                clMain.InsuranceLumpSum = clMain.VSPO
            End If
        Else
            Call UMVSP()
        End If
        clMain.RUND = clMain.InsuranceLumpSum
        Call UPRUND54()
        clMain.InsuranceLumpSum = clMain.RUND
    End Sub

    ''' <summary>
    ''' Truncates RUND to a multiple of 54. For example, 1000 becomes 18 * 54 = 972.
    ''' </summary>
    Private Shared Sub UPRUND54()
        clMain.RUND = Int(clMain.RUND / 54) * 54
    End Sub

    ''' <summary>
    ''' VSPO is used in tiers. First it fills the reduced first limit, then up to
    ''' InsuranceLumpSumMax1 is taken in full, then half of what is left, capped at Max2. For
    ''' example, with code 1 and GrossWageOther 36019, the steps give 236.96 + 2610 + 1305 =
    ''' 4151.96, which MVSP rounds down to 4104.
    ''' </summary>
    Private Shared Sub UMVSP()
        clMain.InsuranceLumpSumPrevious -= clMain.GrossWageOther * 0.16
        clMain.InsuranceLumpSumPrevious = Int(clMain.InsuranceLumpSumPrevious * 100) / 100
        ' The reduction by 16% of GrossWageOther can exceed the starting amount, so the value is
        ' floored at 0.
        If clMain.InsuranceLumpSumPrevious < 0 Then clMain.InsuranceLumpSumPrevious = 0
        If clMain.VSPO > clMain.InsuranceLumpSumPrevious Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumPrevious
            clMain.VSPREST = clMain.VSPO - clMain.InsuranceLumpSumPrevious
            If clMain.VSPREST > clMain.InsuranceLumpSumMax1 Then
                clMain.InsuranceLumpSum += clMain.InsuranceLumpSumMax1
                clMain.VSPREST = (clMain.VSPREST - clMain.InsuranceLumpSumMax1) / 2
                ' The half is rounded up to hundredths. The + 0.9 only matters when the value has
                ' a fraction below one hundredth.
                clMain.VSPREST = Int(clMain.VSPREST * 100 + 0.9) / 100
                If clMain.VSPREST > clMain.InsuranceLumpSumMax2 Then
                    clMain.InsuranceLumpSum += clMain.InsuranceLumpSumMax2
                Else
                    clMain.InsuranceLumpSum += clMain.VSPREST
                End If
            Else
                clMain.InsuranceLumpSum += clMain.VSPREST
            End If
        Else
            clMain.InsuranceLumpSum = clMain.VSPO
        End If
    End Sub

    ''' <summary>
    ''' Works only on EStMaßstab and Splitting, independent of the flow above. It gives 0 at or
    ''' below the free amount and otherwise 5.5% capped at 20% of the excess. Here both the 5.5%
    ''' value and the cap are truncated to hundredths.
    ''' </summary>
    Shared Sub ComputeSolidarityTax1998()

        ' This uses the same free amount of 1836 per splitting factor as MSOLZ98.
        clMain.SolZ = Int(clMain.EStMaßstab * 5.5) / 100
        If clMain.EStMaßstab <= (1836 * clMain.Splitting) Then clMain.SolZ = 0
        If clMain.SolZ > Int((clMain.EStMaßstab - (clMain.Splitting * 1836)) * 20) / 100 Then clMain.SolZ = Int((clMain.EStMaßstab - (clMain.Splitting * 1836)) * 20) / 100
        ' The free-amount test above already sets the result to 0 whenever the excess is not
        ' positive, so this floor applies only as a guard.
        If clMain.SolZ < 0 Then clMain.SolZ = 0

    End Sub

End Class
