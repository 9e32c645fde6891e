''' <summary>
''' Computes the wage tax, solidarity surcharge and church-tax base for one pay period. Inputs and
''' results are all shared clMain fields; period amounts are in pfennig and annual amounts in marks.
''' ComputeWageTax runs the steps in order: reliefs reduce the period wage, MRE4 annualizes it and
''' snaps it to a 54-mark bracket, MZTABFB98 sets the allowances for the tax class, and MLSTJAHR99
''' applies the tariff. UPANTEIL reads AnnualTaxable and writes ANTEIL1 and ANTEIL2, so each caller
''' sets AnnualTaxable just before calling it. Child allowances change only the assessment base for
''' the surcharges, not the period wage tax.
''' </summary>
Public Class WageTaxCalculator1999

    Public Shared Sub ComputeWageTax()
        ' MRE4LZZ must come first because it produces GrossWagePeriod, which MRE4 reads. MZTABFB98
        ' must run before MLSTJAHR99 because it sets TariffCode and TariffAllowance, which
        ' MLSTJAHR99 needs.
        MRE4LZZ()
        MRE4()
        MZTABFB98()
        MLSTJAHR99()
        clMain.WageTaxAnnual = clMain.Tax
        ' The annual tax in marks is multiplied by 100 to get pfennig, and UPANTEIL then takes the
        ' floored share for the period. For example, a monthly period with 1000 marks gives
        ' Int(100000 / 12) = 8333.
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1
        ' The second tariff run includes the child allowance and is used only as the assessment
        ' base for the solidarity surcharge and church tax. It overwrites TaxableIncome and Tax,
        ' but WageTaxPeriod was already saved. MZTABFB98 rebuilds TariffAllowance on the next
        ' call, so the added child allowance does not accumulate.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal
            MLSTJAHR99()
            clMain.AnnualAssessmentBase = clMain.Tax
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If
        MSOLZ98()
    End Sub


    Public Shared Sub ConvertEuroToDm()
        ' The fixed rate KURS (1.95583) converts euro cents to pfennig. The result is added to any amount
        ' already entered in marks, then rounded half up to a whole pfennig.
        clMain.GrossWage = Int(clMain.GrossWage + clMain.GrossWageEu * clMain.KURS + 0.5)
        clMain.Pension = Int(clMain.Pension + clMain.PensionEu * clMain.KURS + 0.5)
    End Sub

    ''' <summary>
    ''' Converts the period results from pfennig to euro cents, rounding half up. It only gives
    ''' meaningful results after ComputeWageTax has filled these fields.
    ''' </summary>
    Sub ConvertDmToEuro()
        clMain.ChurchTaxBaseEu = Int(clMain.ChurchTaxBase / clMain.KURS + 0.5)
        clMain.LSTEU = Int(clMain.WageTaxPeriod / clMain.KURS + 0.5)
        clMain.SolidarityTaxEu = Int(clMain.SolidarityTaxPeriod / clMain.KURS + 0.5)
    End Sub

    ''' <summary>
    ''' Builds the annual taxable income from the bracketed wage minus the allowances. Classes 1 to
    ''' 4 also subtract an insurance lump sum; classes 5 and 6 get none. The income is divided by
    ''' TariffCode, so class 3 is taxed on half, and the tax is doubled back later in UPTAB99.
    ''' </summary>
    Private Shared Sub MLSTJAHR99()
        If clMain.TaxClass < 5 Then
            MVSP()
        Else
            clMain.InsuranceLumpSum = 0
        End If
        clMain.TaxableIncome = clMain.GrossWageU - clMain.TariffAllowance - clMain.InsuranceLumpSum
        ' A negative income is clamped to zero before rounding, so UPRUND54 only ever sees a
        ' non-negative value here.
        If clMain.TaxableIncome < 0 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            clMain.RUND = clMain.TaxableIncome / clMain.TariffCode
            UPRUND54()
            clMain.Amount = clMain.RUND
        End If
        If clMain.TaxClass < 5 Then
            UPTAB99()
        Else
            MST5699()
        End If

    End Sub
    ''' <summary>
    ''' The tax for classes 5 and 6 is twice the difference between the tariff at 125% and at 75% of
    ''' the income, but at least 23.9% of it. Income above 64476 is left out of that calculation and
    ''' taxed at a flat 53%. For example, an Amount of 70000 adds Int(Tax + 5524 * 0.53), which is
    ''' 2927.72 before truncation.
    ''' </summary>
    Private Shared Sub MST5699()
        clMain.TaxRoundedX = clMain.Amount
        If clMain.Amount > 64476 Then
            clMain.TaxRounded = 64476
        Else
            clMain.TaxRounded = clMain.Amount
        End If
        clMain.Amount = Int(clMain.TaxRounded * 1.25 * 10) / 10
        UPTAB99()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = Int(clMain.TaxRounded * 0.75 * 10) / 10
        UPTAB99()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        clMain.MIST = Int(clMain.TaxRounded * 0.239)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If
        If clMain.TaxRoundedX > 64476 Then
            clMain.Tax = Int(clMain.Tax + (clMain.TaxRoundedX - 64476) * 0.53)
        End If

    End Sub
    ''' <summary>
    ''' Applies the piecewise tariff to Amount. Each zone uses y, the distance from 54 below the
    ''' zone's lower bound in units of 10000 truncated to five decimals, in a quadratic. EStGrenz is
    ''' the derivative of that quadratic, which is the marginal rate in percent (53 in the top
    ''' zone). STGrenz is the same tax without truncation.
    ''' </summary>
    Private Shared Sub UPTAB99()
        If clMain.Amount < 13068 Then
         clMain.Tax = 0
         clMain.EStGrenz = 0
         clMain.STGrenz = 0
        End If
        If clMain.Amount >= 13068 And clMain.Amount < 17064 Then
            clMain.AuxiliaryValue = Int((clMain.Amount - 13014) / 10000 * 100000) / 100000
            clMain.ComputedValue = Int(clMain.AuxiliaryValue * 350.35 * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 2390
            clMain.Tax = Int(clMain.ComputedValue * clMain.AuxiliaryValue)
            clMain.EStGrenz = (700.7 * clMain.AuxiliaryValue + 2390) / 100
            clMain.STGrenz = (350.35 * clMain.AuxiliaryValue + 2390) * clMain.AuxiliaryValue
        End If
        If clMain.Amount >= 17064 And clMain.Amount < 66366 Then
            clMain.AuxiliaryValue = Int((clMain.Amount - 17010) / 10000 * 100000) / 100000
            clMain.ComputedValue = clMain.AuxiliaryValue * 101.31
            clMain.ComputedValue = Int(clMain.ComputedValue * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 2670
            clMain.ComputedValue = Int(clMain.ComputedValue * clMain.AuxiliaryValue * 1000) / 1000
            clMain.Tax = Int(clMain.ComputedValue + 1011)
            clMain.EStGrenz = (202.62 * clMain.AuxiliaryValue + 2670) / 100
            clMain.STGrenz = (101.31 * clMain.AuxiliaryValue + 2670) * clMain.AuxiliaryValue + 1011
        End If
        If clMain.Amount >= 66366 And clMain.Amount < 120042 Then
            clMain.AuxiliaryValue = Int((clMain.Amount - 66312) / 10000 * 100000) / 100000
            clMain.ComputedValue = clMain.AuxiliaryValue * 151.93
            clMain.ComputedValue = Int(clMain.ComputedValue * 1000) / 1000
            clMain.ComputedValue = clMain.ComputedValue + 3669
            clMain.ComputedValue = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.ComputedValue = Int(clMain.ComputedValue * 1000) / 1000
            clMain.Tax = Int(clMain.ComputedValue + 16637)
            clMain.EStGrenz = (303.86 * clMain.AuxiliaryValue + 3669) / 100
            clMain.STGrenz = (151.93 * clMain.AuxiliaryValue + 3669) * clMain.AuxiliaryValue + 16637
        End If
        If clMain.Amount >= 120042 Then
            clMain.Tax = Int(clMain.Amount * 0.53 - 22886)
            clMain.EStGrenz = 53
            clMain.STGrenz = clMain.Amount * 0.53 - 22886
        End If
        ' Multiplying by TariffCode undoes the halving done in MLSTJAHR99 for class 3.
        clMain.Tax = clMain.Tax * clMain.TariffCode
        clMain.STGrenz = clMain.STGrenz * clMain.TariffCode
    End Sub

    ''' <summary>
    ''' Unlike MSOLZ98, this works directly on EStMaßstab. Example: with 2000 and Splitting 1, 5.5%
    ''' gives 110, but the cap of 20% of (2000 − 1836) gives 32.8, so SolZ is 32.8.
    ''' </summary>
    Public Shared Sub ComputeSolidarityTax()
        clMain.SolZ = Int(clMain.EStMaßstab * 5.5) / 100
        If clMain.EStMaßstab <= 1836 * clMain.Splitting Then clMain.SolZ = 0
        Dim MINDERST As Object = Int((clMain.EStMaßstab - clMain.Splitting * 1836) * 20) / 100
        If clMain.SolZ > MINDERST Then clMain.SolZ = MINDERST
        If clMain.SolZ < 0 Then clMain.SolZ = 0
    End Sub

    ''' <summary>
    ''' Sets TariffCode to 2 only for class 3, doubling its special-expenses lump sum. Class 4 gets
    ''' half the per-child amount; classes 5 and 6 get no child allowance.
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
    ''' Annualizes the period wage from pfennig to marks. The factors are 1/100 for pay period 1,
    ''' 12/100 for 2, (360/7)/100 for 3 and 360/100 for 4, and the result is truncated to two
    ''' decimals. PayPeriod must be 1 to 4, because it also indexes TaxWeights.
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

        ' Subtracting 2, flooring to a multiple of 54 and adding 2 back places the wage in a
        ' 54-mark bracket. For example, 40000 becomes 39998, then 39960, then 39962.
        ' GrossWageOther is the top of the same bracket.
        clMain.RUND = clMain.TaxableGrossWage - 2
        If clMain.RUND < 0 Then
            clMain.RUND = 0
        Else
            UPRUND54()
        End If
        clMain.GrossWageU = clMain.RUND + 2
        clMain.GrossWageOther = clMain.GrossWageU + 53
        clMain.AnnualTaxable = clMain.GrossWageU * 100
        UPANTEIL()
        clMain.LZALUG = clMain.ANTEIL1
        ' These weights are the period shares of 5399 pfennig, floored: 5399/12 ≈ 449, 5399·7/360
        ' ≈ 104 and 5399/360 ≈ 14. LZALOG is therefore the upper bound of the bracket for the
        ' period, in marks.
        clMain.TaxWeights(1) = 5399
        clMain.TaxWeights(2) = 449
        clMain.TaxWeights(3) = 104
        clMain.TaxWeights(4) = 14
        clMain.LZALOG = (clMain.LZALUG + clMain.TaxWeights(clMain.PayPeriod)) / 100
        clMain.AnnualTaxable = clMain.GrossWageU * 100
        UPANTEIL()
        clMain.LZALUG = clMain.ANTEIL1 / 100
    End Sub
    ''' <summary>
    ''' Splits an annual amount in pfennig into a period share. ANTEIL1 is floored and ANTEIL2 is
    ''' rounded up using +0.99. For example, with pay period 4 and 372000, ANTEIL1 is 1033 and
    ''' ANTEIL2 is 1034.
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
    ''' Both reliefs are 40% rounded up to whole pfennig. They are capped at the rounded-up period
    ''' share of 6000 and 3720 marks a year, for example 50000 and 31000 pfennig for a month. The
    ''' age relief uses the wage without the pension, not the pension relief.
    ''' </summary>
    Private Shared Sub MRE4LZZ()
        If clMain.Pension = 0 Then
            clMain.PensionRelief = 0
        Else
            clMain.PensionRelief = Int(clMain.Pension * 0.4 + 0.9)
            clMain.AnnualTaxable = 600000
            UPANTEIL()
            If clMain.PensionRelief > clMain.ANTEIL2 Then clMain.PensionRelief = clMain.ANTEIL2
        End If
        If clMain.ALTER1 = 0 Then
            clMain.ALTE = 0
        Else
            clMain.AssessmentBase = clMain.GrossWage - clMain.Pension
            clMain.ALTE = Int(clMain.AssessmentBase * 0.4 + 0.9)
            clMain.AnnualTaxable = 372000
            UPANTEIL()
            If clMain.ALTE > clMain.ANTEIL2 Then clMain.ALTE = clMain.ANTEIL2
        End If
        clMain.GrossWagePeriod = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE - clMain.WFUNDF + clMain.HINZUR
    End Sub

    ''' <summary>
    ''' The insurance base is 20% of the top of the wage bracket, and every cap scales with
    ''' TariffCode. When PensionInsuranceStatus is 1, only the short cap applies; otherwise UMVSP
    ''' applies the tiered calculation. The result is then floored to a multiple of 54.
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
    ''' Floors to a multiple of 54; for example, 100 becomes 54.
    ''' </summary>
    Private Shared Sub UPRUND54()
        clMain.RUND = Int(clMain.RUND / 54) * 54
    End Sub

    ''' <summary>
    ''' The annual surcharge is 5.5% of the base, truncated to hundredths and capped at 20% of the
    ''' amount above the exemption. Example: a base of 2000 with TariffCode 1 gives 32.8. That is
    ''' 3280 pfennig, and the monthly share is Int(273.33) = 273.
    ''' </summary>
    Private Shared Sub MSOLZ98()
        clMain.SolidarityFreeAmount = 1836 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            clMain.SolidarityAnnual = Int(clMain.AnnualAssessmentBase * 5.5) / 100
            clMain.SOLZMIN = (clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20 / 100
            If clMain.SOLZMIN < clMain.SolidarityAnnual Then clMain.SolidarityAnnual = clMain.SOLZMIN
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100
            UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else
            clMain.SolidarityTaxPeriod = 0
        End If
        ' The church-tax base is the period share of the child-adjusted assessment base, in
        ' pfennig.
        If clMain.ChurchTaxFlag > 0 Then
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub

    ''' <summary>
    ''' The first tier is 6000 × TariffCode minus 16% of the wage, floored at zero, and it is taken
    ''' in full. The next 2610 × TariffCode is also taken in full, and half of anything beyond that,
    ''' up to 1305 × TariffCode. Example with code 1 and a wage of 30000: VSPO is 6000 and the first
    ''' tier is 1200. That gives 1200 + 2610 + 1095 = 4905, which MVSP floors to 4860.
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
End Class
