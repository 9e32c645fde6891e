''' <summary>
''' Computes a period wage tax, a solidarity amount and a church tax base through shared fields on
''' clMain, with no parameters or return values. CalculateWageTax2001 runs a fixed chain. MRE4LZZ
''' builds two relieved period wages, and MRE4 projects both to rounded annual figures. MZTABFB sets
''' TariffCode and the allowances for TaxClass, and MLSTJAHR produces the annual Tax through UPTAB01
''' or MST56. UPANTEIL moves annual figures, scaled by 100, back to the pay period. Each step reads
''' what the previous one wrote, so the order matters and PayPeriod and TaxClass must be set first.
''' </summary>
Public Class WageTax2001

    ''' <summary>
    ''' The period wage tax comes from the first annual Tax. With children, TariffAllowance is
    ''' raised by ChildAllowanceTotal and MLSTJAHR runs again only to produce AnnualAssessmentBase
    ''' for MSOLZ. TariffAllowance and Tax keep the child-adjusted values afterwards.
    ''' </summary>
    Public Shared Sub CalculateWageTax2001()
        MRE4LZZ()
        MRE4()
        MZTABFB()
        MLSTJAHR()
        clMain.WageTaxAnnual = clMain.Tax
        ' Tax times 100 gives hundredths. For example, Tax 3811 with PayPeriod 4 gives Int(381100
        ' / 360) = 1058 as WageTaxPeriod.
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If
        MSOLZ()
    End Sub
    ''' <summary>
    ''' Both reliefs are 40 percent of their base, with the +0.9 rounding a fraction of 0.1 or more
    ''' up. Each is capped at ANTEIL2, the rounded-up period share of 600000 or 372000. Example:
    ''' with PayPeriod 4 the caps are Int(1666.67 + 0.99) = 1667 and Int(1033.33 + 0.99) = 1034.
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
            clMain.AssessmentBase = clMain.GrossWage - clMain.Pension
            clMain.ALTE = Int(clMain.AssessmentBase * 0.4 + 0.9)
            clMain.AnnualTaxable = 372000
            UPANTEIL()
            If clMain.ALTE > clMain.ANTEIL2 Then
                clMain.ALTE = clMain.ANTEIL2
            End If
        End If
        clMain.GrossWagePeriod = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE - clMain.WFUNDF + clMain.HINZUR
        ' GrossWagePeriodV leaves out WFUNDF and HINZUR. MRE4 projects it separately, and it alone
        ' feeds GrossWageOther, the base of the insurance lump sum.
        clMain.GrossWagePeriodV = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE
    End Sub
    ''' <summary>
    ''' PayPeriod 1 divides by 100, while 2, 3 and 4 add a small constant and multiply by 0.12, 3.6
    ''' / 7 and 3.6, truncating to hundredths. Example: PayPeriod 2 with GrossWagePeriod 500000
    ''' gives 60000.08, which rounds to GrossWageU 59994.
    ''' </summary>
    Private Shared Sub MRE4()
        If clMain.PayPeriod = 1 Then
            clMain.TaxableGrossWage = clMain.GrossWagePeriod / 100
            clMain.TaxableGrossWagePension = clMain.GrossWagePeriodV / 100
        End If
        If clMain.PayPeriod = 2 Then
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.67) * 0.12
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage * 100) / 100
            clMain.TaxableGrossWagePension = (clMain.GrossWagePeriodV + 0.67) * 0.12
            clMain.TaxableGrossWagePension = Int(clMain.TaxableGrossWagePension * 100) / 100
        End If
        If clMain.PayPeriod = 3 Then
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.89) * 3.6 / 7
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage * 100) / 100
            clMain.TaxableGrossWagePension = (clMain.GrossWagePeriodV + 0.89) * 3.6 / 7
            clMain.TaxableGrossWagePension = Int(clMain.TaxableGrossWagePension * 100) / 100
        End If
        If clMain.PayPeriod = 4 Then
            clMain.TaxableGrossWage = (clMain.GrossWagePeriod + 0.56) * 3.6
            clMain.TaxableGrossWage = Int(clMain.TaxableGrossWage * 100) / 100
            clMain.TaxableGrossWagePension = (clMain.GrossWagePeriodV + 0.56) * 3.6
            clMain.TaxableGrossWagePension = Int(clMain.TaxableGrossWagePension * 100) / 100
        End If
        ' GrossWageU is the projection rounded down to a multiple of 54, and a negative projection
        ' becomes 0.
        clMain.RUND = clMain.TaxableGrossWage
        If clMain.RUND < 0 Then
            clMain.RUND = 0
        Else
            UPRUND54()
        End If
        clMain.GrossWageU = clMain.RUND
        clMain.RUND = clMain.TaxableGrossWagePension
        If clMain.RUND < 0 Then
            clMain.RUND = 0
        Else
            UPRUND54()
        End If
        ' Adding 53 to the 54-rounded pension-side figure puts GrossWageOther one unit below the
        ' next grid step.
        clMain.GrossWageOther = clMain.RUND + 53
        clMain.AnnualTaxable = clMain.GrossWageU * 100
        UPANTEIL()
        clMain.LZALUG = clMain.ANTEIL1
        ' TaxWeights is indexed directly by PayPeriod, so only values 1 to 4 pick one of the
        ' weights assigned here.
        clMain.TaxWeights(1) = 5399
        clMain.TaxWeights(2) = 449
        clMain.TaxWeights(3) = 104
        clMain.TaxWeights(4) = 14
        ' The weight is added to the undivided period share before both values are divided by 100.
        clMain.LZALOG = clMain.LZALUG + clMain.TaxWeights(clMain.PayPeriod)
        clMain.LZALUG = clMain.LZALUG / 100
        clMain.LZALOG = clMain.LZALOG / 100
    End Sub
    ''' <summary>
    ''' TariffCode is 2 only for class 3 and 1 otherwise. Each branch assigns HouseholdAllowance,
    ''' EmployeeLumpSum and SpecialExpensesLumpSum. Allowance is set only for class 6, so for other
    ''' classes TariffAllowance includes whatever Allowance already holds. Child allowance per child
    ''' is 6912 for classes 1 to 3 and 3456 for class 4.
    ''' </summary>
    Private Shared Sub MZTABFB()
        clMain.TariffCode = 1
        If clMain.TaxClass = 1 Then
            clMain.HouseholdAllowance = 0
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
            clMain.HouseholdAllowance = 0
            clMain.EmployeeLumpSum = 2000
            clMain.SpecialExpensesLumpSum = 216
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 6912
        End If
        If clMain.TaxClass = 4 Then
            clMain.HouseholdAllowance = 0
            clMain.EmployeeLumpSum = 2000
            clMain.SpecialExpensesLumpSum = 108
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 3456
        End If
        If clMain.TaxClass = 5 Then
            clMain.EmployeeLumpSum = 2000
            clMain.HouseholdAllowance = 0
            clMain.SpecialExpensesLumpSum = 0
            clMain.ChildAllowanceTotal = 0
        End If
        If clMain.TaxClass = 6 Then
            clMain.HouseholdAllowance = 0
            clMain.EmployeeLumpSum = 0
            clMain.SpecialExpensesLumpSum = 0
            clMain.Allowance = 2
            clMain.ChildAllowanceTotal = 0
        End If
        clMain.TariffAllowance = clMain.Allowance + clMain.HouseholdAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum
    End Sub
    ''' <summary>
    ''' Classes 5 and up skip the insurance lump sum and use MST56. Income below 54 yields Amount 0.
    ''' Otherwise it is divided by TariffCode, rounded down to a multiple of 54 and moved to the
    ''' middle of that step by adding 27. Example: TariffCode 1 and TaxableIncome 30000 give 29970 +
    ''' 27 = 29997.
    ''' </summary>
    Private Shared Sub MLSTJAHR()
        If clMain.TaxClass < 5 Then
            MVSP()
        Else
            clMain.InsuranceLumpSum = 0
        End If
        clMain.TaxableIncome = clMain.GrossWageU - clMain.TariffAllowance - clMain.InsuranceLumpSum
        If clMain.TaxableIncome < 54 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            ' For class 3 this halves the income, and UPTAB01 multiplies the tax back by
            ' TariffCode.
            clMain.RUND = clMain.TaxableIncome / clMain.TariffCode
            UPRUND54()
            clMain.Amount = clMain.RUND + 27
        End If
        If clMain.TaxClass < 5 Then
            UPTAB01()
        Else
            MST56()
        End If
    End Sub
    ''' <summary>
    ''' VSPO is 20 percent of GrossWageOther truncated to hundredths, and every limit is multiplied
    ''' by TariffCode, so class 3 gets doubled tiers. PensionInsuranceStatus 1 caps VSPO at
    ''' InsuranceLumpSumShort, and any other value goes through UMVSP. The result is rounded down to
    ''' a multiple of 54.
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
    ''' <summary>
    ''' TaxRoundedX keeps the input because UP56 overwrites Amount. Above 53784, the tax at 53784 is
    ''' extended by 48.5 percent of the excess. Between 17442 and 53784, the smaller of the direct
    ''' result and the tax at 17442 plus 48.5 percent of the excess is taken. At or below 17442 the
    ''' direct result stands.
    ''' </summary>
    Private Shared Sub MST56()
        clMain.TaxRoundedX = clMain.Amount
        If clMain.TaxRoundedX > 53784 Then
            clMain.TaxRounded = 53784
            UP56()
            clMain.Tax = Int(clMain.Tax + (clMain.TaxRoundedX - 53784) * 0.485)
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            If clMain.TaxRoundedX > 17442 Then
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 17442
                UP56()
                clMain.HOCH = Int(clMain.Tax + (clMain.TaxRoundedX - 17442) * 0.485)
                If clMain.HOCH < clMain.VERGL Then
                    clMain.Tax = clMain.HOCH
                Else
                    clMain.Tax = clMain.VERGL
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Tax is the larger of two values: twice the UPTAB01 difference between 1.25 and 0.75 times
    ''' TaxRounded (each truncated to hundredths), or 19.9 percent of TaxRounded truncated. Example:
    ''' for TaxRounded 10000 both scaled amounts are below 14094, so DIFF is 0 and Tax is 1990.
    ''' </summary>
    Private Shared Sub UP56()
        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount = Int(clMain.Amount * 100) / 100
        UPTAB01()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount = Int(clMain.Amount * 100) / 100
        UPTAB01()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        clMain.MIST = Int(clMain.TaxRounded * 0.199)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If
    End Sub
    ''' <summary>
    ''' Nothing is charged up to 1836 times TariffCode. Above it, the charge is the smaller of 5.5
    ''' percent truncated to hundredths and 20 percent of the excess, so it starts from zero at the
    ''' threshold. Example: TariffCode 2 and base 4000 give min(220, 65.6) = 65.6, which is then
    ''' converted to hundredths per pay period.
    ''' </summary>
    Private Shared Sub MSOLZ()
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
        ' base in hundredths.
        If clMain.ChurchTaxFlag > 0 Then
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub
    ''' <summary>
    ''' The first tier is InsuranceLumpSumPrevious less 16 percent of GrossWageOther, floored at 0.
    ''' If VSPO fits within it, VSPO is used whole. Otherwise the tier is followed by up to
    ''' InsuranceLumpSumMax1 and half the rest, capped at InsuranceLumpSumMax2. Example:
    ''' GrossWageOther 10000 and VSPO 2000 with TariffCode 1 give a first tier of 4400, so the
    ''' result is 2000.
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
    ''' ANTEIL1 truncates the period share, and ANTEIL2 rounds it up unless the fraction is under
    ''' 0.01. Example: PayPeriod 2 with 100 gives 8.33, so the values are 8 and 9. Other PayPeriod
    ''' values leave both unchanged.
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
    ''' Rounds down to a multiple of 54. MRE4 and MLSTJAHR clamp negatives first, since Int would
    ''' move them further below zero.
    ''' </summary>
    Private Shared Sub UPRUND54()
        clMain.RUND = Int(clMain.RUND / 54) * 54
    End Sub
    ''' <summary>
    ''' Four-band annual tariff: zero below 14094, two quadratic bands in AuxiliaryValue (the offset
    ''' distance in ten-thousands, truncated to six decimals), and a linear band from 107568. The
    ''' ranges are disjoint, so one band sets Tax. Tax and STGrenz are then multiplied by
    ''' TariffCode, but EStGrenz, the slope divided by 100, is not.
    ''' </summary>
    Public Shared Sub UPTAB01()
        If clMain.Amount < 14094 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
            clMain.STGrenz = 0
        End If
        If clMain.Amount >= 14094 And clMain.Amount < 18090 Then
            clMain.AuxiliaryValue = Int((clMain.Amount - 14040) / 10000 * 1000000) / 1000000
            clMain.ComputedValue = Int(clMain.AuxiliaryValue * 387.89 * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 1990
            clMain.Tax = Int(clMain.ComputedValue * clMain.AuxiliaryValue)
            clMain.EStGrenz = (775.78 * clMain.AuxiliaryValue + 1990) / 100
            clMain.STGrenz = (387.89 * clMain.AuxiliaryValue + 1990) * clMain.AuxiliaryValue
        End If
        ' Example Amount 29997: AuxiliaryValue 1.1961, ComputedValue 170.432 + 2300 = 2470.432,
        ' times 1.1961 truncated to 2954.883, then Tax Int(3811.883) = 3811.
        If clMain.Amount >= 18090 And clMain.Amount < 107568 Then
            clMain.AuxiliaryValue = Int((clMain.Amount - 18036) / 10000 * 1000000) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 142.49
            clMain.ComputedValue = Int(clMain.ComputedValue * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 2300
            clMain.ComputedValue = Int(clMain.ComputedValue * clMain.AuxiliaryValue * 1000) / 1000
            clMain.Tax = Int(clMain.ComputedValue + 857)
            clMain.EStGrenz = (284.98 * clMain.AuxiliaryValue + 2300) / 100
            clMain.STGrenz = (142.49 * clMain.AuxiliaryValue + 2300) * clMain.AuxiliaryValue + 857
        End If
        If clMain.Amount >= 107568 Then
            clMain.Tax = Int(clMain.Amount * 0.485 - 19299)
            ' 48.5 equals the top-band rate of 0.485 expressed per hundred, matching how EStGrenz
            ' is scaled in the lower bands.
            clMain.EStGrenz = 48.5
            clMain.STGrenz = clMain.Amount * 0.485 - 19299
        End If
        clMain.Tax = clMain.Tax * clMain.TariffCode
        clMain.STGrenz = clMain.STGrenz * clMain.TariffCode
    End Sub
End Class
