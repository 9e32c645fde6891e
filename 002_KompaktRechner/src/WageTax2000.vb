''' <summary>
''' Computes a period wage tax, a solidarity amount and a church tax base entirely through shared
''' fields on clMain, with no parameters or return values. CalculateWageTax2000 drives a fixed
''' chain. MRE4LZZ reduces the period gross wage by two reliefs, and MRE4 projects it to a rounded
''' annual figure. MZTABFB98 sets the allowances and TariffCode for TaxClass, and MLSTJAHR00 turns
''' the remaining income into an annual Tax through UPTAB00 or MST5600. UPANTEIL converts annual
''' amounts back to the pay period wherever a figure changes scale. Each step reads fields the
''' previous one wrote, so the call order must stay as it is and PayPeriod and TaxClass must be set
''' beforehand.
''' </summary>
Public Class WageTax2000
    ''' <summary>
    ''' Inputs such as PayPeriod, TaxClass, GrossWage, Pension, ALTER1 and ChildAllowanceCount must
    ''' already be on clMain. Results end up in WageTaxPeriod, SolidarityTaxPeriod and
    ''' ChurchTaxBase.
    ''' </summary>
    Public Shared Sub CalculateWageTax2000()
        MRE4LZZ()
        MRE4()
        ' Must run before MLSTJAHR00, which divides by TariffCode and subtracts TariffAllowance.
        MZTABFB98()
        MLSTJAHR00()
        clMain.WageTaxAnnual = clMain.Tax
        ' Annual Tax is scaled by 100 so the period share comes out in hundredths. For example,
        ' Tax 1605 with PayPeriod 2 gives Int(160500 / 12) = 13375.
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        ' Taken before the child branch, because the second MLSTJAHR00 run overwrites Tax.
        clMain.WageTaxPeriod = clMain.ANTEIL1
        ' With children, TariffAllowance is raised by the child allowances and the annual tax is
        ' recomputed. That result feeds only the solidarity and church bases, while WageTaxAnnual
        ' keeps the first one. TariffAllowance stays raised afterwards.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal
            MLSTJAHR00()
            clMain.AnnualAssessmentBase = clMain.Tax
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If
        MSOLZ98()
    End Sub
    ''' <summary>
    ''' Turns GrossWageU into an annual Tax by subtracting the allowances and, for classes below 5,
    ''' the insurance lump sum. The result is divided by TariffCode and rounded down to a multiple
    ''' of 54 before the tariff runs. Classes 5 and up get no insurance deduction and go through
    ''' MST5600.
    ''' </summary>
    Private Shared Sub MLSTJAHR00()
        If clMain.TaxClass < 5 Then
            MVSP()
        Else
            clMain.InsuranceLumpSum = 0
        End If
        clMain.TaxableIncome = clMain.GrossWageU - clMain.TariffAllowance - clMain.InsuranceLumpSum
        ' Negative income is clamped, so either tariff sees Amount 0 and yields Tax 0.
        If clMain.TaxableIncome < 0 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            ' TariffCode 2 (class 3) halves the income here, and UPTAB00 multiplies the tax back
            ' by TariffCode, giving twice the tax on half the income.
            clMain.RUND = clMain.TaxableIncome / clMain.TariffCode
            UPRUND54()
            clMain.Amount = clMain.RUND
        End If
        If clMain.TaxClass < 5 Then
            UPTAB00()
        Else
            MST5600()
        End If
    End Sub
    ''' <summary>
    ''' Amount is saved in TaxRoundedX first because UP5600 overwrites Amount. Above 57348, the tax
    ''' at 57348 is extended by 51 percent of the excess and truncated.
    ''' </summary>
    Private Shared Sub MST5600()
        clMain.TaxRoundedX = clMain.Amount
        If clMain.TaxRoundedX > 57348 Then
            clMain.TaxRounded = 57348
            UP5600()
            clMain.Tax = Int(clMain.Tax + (clMain.TaxRoundedX - 57348) * 0.51)
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP5600()
            ' Between 17118 and 57348, the direct result (VERGL) is compared with the tax at 17118
            ' plus 51 percent of the excess (HOCH), and the smaller wins. At or below 17118 the
            ' direct result stands.
            If clMain.TaxRoundedX > 17118 Then
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 17118
                UP5600()
                clMain.HOCH = Int(clMain.Tax + (clMain.TaxRoundedX - 17118) * 0.51)
                If clMain.HOCH < clMain.VERGL Then
                    clMain.Tax = clMain.HOCH
                Else
                    clMain.Tax = clMain.VERGL
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs UPTAB00 at 1.25 and 0.75 times TaxRounded, each truncated to one decimal, and doubles
    ''' the difference. Tax is the larger of that and 22.9 percent of TaxRounded truncated.
    ''' TariffCode is 1 for classes 5 and 6, so UPTAB00's multiplication changes nothing. Example:
    ''' TaxRounded 10000 gives amounts 12500 and 7500, both below 13500, so DIFF is 0 and Tax is
    ''' 2290.
    ''' </summary>
    Private Shared Sub UP5600()
        clMain.Amount = Int(clMain.TaxRounded * 1.25 * 10) / 10
        UPTAB00()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = Int(clMain.TaxRounded * 0.75 * 10) / 10
        UPTAB00()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        clMain.MIST = Int(clMain.TaxRounded * 0.229)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If
    End Sub
    ''' <summary>
    ''' Annual tariff in four bands: zero below 13500, two quadratic bands in AuxiliaryValue (the
    ''' distance above the band offset in ten-thousands, truncated to five decimals), and a linear
    ''' top band. The If blocks cover disjoint ranges, so exactly one sets Tax. EStGrenz is the band
    ''' formula's slope divided by 100 and STGrenz its untruncated value. Only Tax and STGrenz are
    ''' multiplied by TariffCode.
    ''' </summary>
    Public Shared Sub UPTAB00()
        If clMain.Amount < 13500 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
            clMain.STGrenz = 0
        End If
        If clMain.Amount >= 13500 And clMain.Amount < 17496 Then
            clMain.AuxiliaryValue = Int((clMain.Amount - 13446) / 10000 * 100000) / 100000
            clMain.ComputedValue = Int(clMain.AuxiliaryValue * 262.76 * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 2290
            clMain.Tax = Int(clMain.ComputedValue * clMain.AuxiliaryValue)
            clMain.EStGrenz = (525.52 * clMain.AuxiliaryValue + 2290) / 100
            clMain.STGrenz = (262.76 * clMain.AuxiliaryValue + 2290) * clMain.AuxiliaryValue
        End If
        ' Example Amount 20000: AuxiliaryValue 0.2558, ComputedValue 34.21 + 2500 = 2534.21, times
        ' 0.2558 truncated to 648.25, then Tax Int(648.25 + 957) = 1605.
        If clMain.Amount >= 17496 And clMain.Amount < 114696 Then
            clMain.AuxiliaryValue = Int((clMain.Amount - 17442) / 10000 * 100000) / 100000
            clMain.ComputedValue = clMain.AuxiliaryValue * 133.74
            clMain.ComputedValue = Int(clMain.ComputedValue * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 2500
            clMain.ComputedValue = Int(clMain.ComputedValue * clMain.AuxiliaryValue * 1000) / 1000
            clMain.Tax = Int(clMain.ComputedValue + 957)
            clMain.EStGrenz = (267.48 * clMain.AuxiliaryValue + 2500) / 100
            clMain.STGrenz = (133.74 * clMain.AuxiliaryValue + 2500) * clMain.AuxiliaryValue + 957
        End If
        If clMain.Amount >= 114696 Then
            clMain.Tax = Int(clMain.Amount * 0.51 - 20575)
            clMain.EStGrenz = 51
            clMain.STGrenz = clMain.Amount * 0.51 - 20575
        End If
        clMain.Tax = clMain.Tax * clMain.TariffCode
        clMain.STGrenz = clMain.STGrenz * clMain.TariffCode
    End Sub
    ''' <summary>
    ''' Each relief is 40 percent of its base, with the +0.9 rounding a fraction of 0.1 or more up.
    ''' It is capped at ANTEIL2, the rounded-up period share of a fixed annual ceiling. Example:
    ''' Pension 200000 with PayPeriod 2 gives 80000, capped at Int(600000 / 12 + 0.99) = 50000.
    ''' </summary>
    Private Shared Sub MRE4LZZ()
        If clMain.Pension = 0 Then
            clMain.PensionRelief = 0
        Else
            clMain.PensionRelief = Int(clMain.Pension * 0.4 + 0.9)
            clMain.AnnualTaxable = 600000
            UPANTEIL()
            If clMain.PensionRelief > clMain.ANTEIL2 Then
                clMain.PensionRelief = clMain.ANTEIL2
            End If
        End If
        If clMain.ALTER1 = 0 Then
            clMain.ALTE = 0
        Else
            ' The second relief applies only to the part of GrossWage that is not Pension.
            clMain.AssessmentBase = clMain.GrossWage - clMain.Pension
            clMain.ALTE = Int(clMain.AssessmentBase * 0.4 + 0.9)
            clMain.AnnualTaxable = 372000
            UPANTEIL()
            If clMain.ALTE > clMain.ANTEIL2 Then
                clMain.ALTE = clMain.ANTEIL2
            End If
        End If
        ' WFUNDF and HINZUR are applied after both reliefs, so neither enters a relief base.
        clMain.GrossWagePeriod = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE - clMain.WFUNDF + clMain.HINZUR
    End Sub
    ''' <summary>
    ''' TariffCode is reset to 1 and becomes 2 only for class 3. Child allowances are per child:
    ''' 6912 for classes 1 to 3, 3456 for class 4, and none for 5 and 6. TariffAllowance sums four
    ''' fields, and a branch that does not assign one of them leaves that field's earlier value in
    ''' the sum.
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
    ''' PayPeriod 1 divides by 100, while 2, 3 and 4 add a small constant and multiply by 0.12, 3.6
    ''' / 7 and 3.6, giving an annual figure truncated to hundredths. Example: PayPeriod 2 with
    ''' 500000 gives 60000.08, RUND 59998.08 rounds to 59994, GrossWageU is 59996 and GrossWageOther
    ''' is 60049.
    ''' </summary>
    Private Shared Sub MRE4()
        If clMain.PayPeriod = 1 Then clMain.TaxableGrossWage = clMain.GrossWagePeriod / 100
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
        ' Subtracting 2 before the 54-rounding and adding it back keeps GrossWageU on the grid 2,
        ' 56, 110 and so on. A projection below 2 ends as GrossWageU 2.
        clMain.RUND = clMain.TaxableGrossWage - 2
        If clMain.RUND < 0 Then
            clMain.RUND = 0
        Else
            UPRUND54()
        End If
        clMain.GrossWageU = clMain.RUND + 2
        clMain.GrossWageOther = clMain.GrossWageU + 53
        ' LZALOG adds the PayPeriod's TaxWeights entry to the period share of GrossWageU. LZALUG
        ' is then recomputed from the same input and divided by 100.
        clMain.AnnualTaxable = clMain.GrossWageU * 100
        UPANTEIL()
        clMain.LZALUG = clMain.ANTEIL1
        clMain.TaxWeights(1) = 5399 : clMain.TaxWeights(2) = 449 : clMain.TaxWeights(3) = 104 : clMain.TaxWeights(4) = 14
        clMain.LZALOG = (clMain.LZALUG + clMain.TaxWeights(clMain.PayPeriod)) / 100
        clMain.AnnualTaxable = clMain.GrossWageU * 100
        UPANTEIL()
        clMain.LZALUG = clMain.ANTEIL1 / 100
    End Sub
    ''' <summary>
    ''' ANTEIL1 truncates the period share, and ANTEIL2 rounds it up unless the fraction is under
    ''' 0.01. Example: PayPeriod 3 with 600000 gives 11666.67, so ANTEIL1 is 11666 and ANTEIL2 is
    ''' 11667. A PayPeriod outside 1 to 4 leaves both at their previous values.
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
    ''' Nothing is charged up to 1836 times TariffCode. Above that, the charge is the smaller of 5.5
    ''' percent truncated to hundredths and 20 percent of the excess, then converted to the pay
    ''' period in hundredths. Example: base 2000 with TariffCode 1 gives min(110, 32.8) = 32.8, and
    ''' PayPeriod 2 turns that into Int(3280 / 12) = 273.
    ''' </summary>
    Private Shared Sub MSOLZ98()
        clMain.SolidarityFreeAmount = 1836 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            clMain.SolidarityAnnual = Int(clMain.AnnualAssessmentBase * 5.5) / 100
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
        ' Computed only when ChurchTaxFlag is positive, as the period share of the same annual
        ' base.
        If clMain.ChurchTaxFlag > 0 Then
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub
    ''' <summary>
    ''' Needs MVSP to have set the tier limits. The first tier is InsuranceLumpSumPrevious less 16
    ''' percent of GrossWageOther, floored at 0. Next comes up to InsuranceLumpSumMax1 in full, then
    ''' half the remainder, rounded up by the +0.9 and capped at InsuranceLumpSumMax2. Example:
    ''' TariffCode 1, GrossWageOther 30000 and VSPO 6000 give 1200 + 2610 + 1095 = 4905.
    ''' </summary>
    Private Shared Sub UMVSP()
        clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious - clMain.GrossWageOther * 0.16
        clMain.InsuranceLumpSumPrevious = Int(clMain.InsuranceLumpSumPrevious * 100) / 100
        If clMain.InsuranceLumpSumPrevious < 0 Then clMain.InsuranceLumpSumPrevious = 0
        If clMain.VSPO > clMain.InsuranceLumpSumPrevious Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumPrevious
            clMain.VSPREST = clMain.VSPO - clMain.InsuranceLumpSumPrevious
            If clMain.VSPREST > clMain.InsuranceLumpSumMax1 Then
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.InsuranceLumpSumMax1
                clMain.VSPREST = (clMain.VSPREST - clMain.InsuranceLumpSumMax1) / 2
                clMain.VSPREST = Int(clMain.VSPREST * 100 + 0.9) / 100
                If clMain.VSPREST > clMain.InsuranceLumpSumMax2 Then
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.InsuranceLumpSumMax2
                Else
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.VSPREST
                End If
            Else
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.VSPREST
            End If
        Else
            clMain.InsuranceLumpSum = clMain.VSPO
        End If
    End Sub
    ''' <summary>
    ''' Rounds down to a multiple of 54, so 100 becomes 54. Int rounds toward negative infinity,
    ''' which is why MRE4 and MLSTJAHR00 clamp negatives before calling.
    ''' </summary>
    Private Shared Sub UPRUND54()
        clMain.RUND = Int(clMain.RUND / 54) * 54
    End Sub
    ''' <summary>
    ''' VSPO is 20 percent of GrossWageOther truncated to hundredths, and every limit scales with
    ''' TariffCode. PensionInsuranceStatus 1 just caps VSPO at InsuranceLumpSumShort, while other
    ''' values go through UMVSP. The result is rounded down to a multiple of 54, so 4905 becomes
    ''' 4860.
    ''' </summary>
    Private Shared Sub MVSP()
        clMain.VSPO = Int(clMain.GrossWageOther * 0.2 * 100) / 100
        clMain.InsuranceLumpSumPrevious = 6000 * clMain.TariffCode
        clMain.InsuranceLumpSumMax1 = 2610 * clMain.TariffCode
        clMain.InsuranceLumpSumMax2 = 1305 * clMain.TariffCode
        clMain.InsuranceLumpSumShort = 2214 * clMain.TariffCode
        If clMain.PensionInsuranceStatus = 1 Then
            If clMain.VSPO > clMain.InsuranceLumpSumShort Then
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSumShort
            Else
                clMain.InsuranceLumpSum = clMain.VSPO
            End If
        Else
            UMVSP()
        End If
        clMain.RUND = clMain.InsuranceLumpSum
        UPRUND54()
        clMain.InsuranceLumpSum = clMain.RUND
    End Sub
End Class
