''' <summary>
''' Computes a wage-tax amount, solidarity surcharge and church-tax bases by passing every value
''' through shared fields on clMain rather than through parameters or return values.
''' CalculateWageTax2006 is the entry point: it takes period figures, derives reliefs, converts wage
''' to annual euros, applies allowances and the tariff, and then splits annual results back into
''' period shares. Helper routines set fields for later ones and also use AnnualTaxable, Amount and
''' Tax as scratch, so the order of calls matters. MSONST and MVMT rerun the chain at PayPeriod 1
''' for one-off payments and leave their changes in place. The TAB1 to TAB5 tables must be filled
''' first by upPAP2006_TABBelegungen, because MRE4LZZ reads them.
''' </summary>
Public Class WageTax2006Calculator
    Private Shared Sub UPTAB05()
        '*   PROGRAMMAblaufplan Unterprogramm 11                       *
        '*   Einkommensteuer-Tarifprogramm                             *
        '*   für die Steuerklassen I, II, III, IV                      *
        'ABAP: UP TAB05.


        clMain.Spitzensteuersatz = 42
        ' The tariff is applied to Amount, in whole euros, and the tax comes out in whole euros.
        ' Below 7665 nothing is due. The four bands are separate If blocks with disjoint ranges,
        ' so exactly one of them sets Tax.
        If clMain.Amount < 7665 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
        End If

        If clMain.Amount >= 7665 And clMain.Amount < 12740 Then
            ' The distance above the band start is scaled down by 10000 and cut to six decimals.
            ' The result is a quadratic in that value. Example: Amount 10000 gives 0.2336, then
            ' (0.2336*883.74+1500)*0.2336 = 398.62, so Tax is 398.
            clMain.AuxiliaryValue = (clMain.Amount - 7664) / 10000
            clMain.AuxiliaryValue *= 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue = clMain.AuxiliaryValue / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 883.74
            clMain.ComputedValue = clMain.ComputedValue + 1500
            clMain.Tax = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = Int(clMain.Tax)
            ' EStGrenz is the derivative of the band polynomial, divided by 100. It does not feed
            ' into Tax here.
            clMain.EStGrenz = ((1767.48 * clMain.AuxiliaryValue) + 1500) / 100
        End If
        If clMain.Amount >= 12740 And clMain.Amount < 52152 Then
            ' Works like the band above, with a different quadratic plus a fixed 989 carried over
            ' from the lower band.
            clMain.AuxiliaryValue = (clMain.Amount - 12739) / 10000
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue = clMain.AuxiliaryValue / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue = clMain.ComputedValue + 2397
            clMain.ComputedValue = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = clMain.ComputedValue + 989
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = ((457.48 * clMain.AuxiliaryValue) + 2397) / 100

        End If
        If clMain.Amount >= 52152 Then
            ' This is linear at 42 percent. Example: Amount 60000 gives 25200-7914 = 17286.
            clMain.Tax = (clMain.Amount * 0.42) - 7914
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 42
        End If
        ' MLSTJAHR divided the income by TariffCode before this runs. Multiplying the tax back
        ' doubles the tax on half the income when TariffCode is 2, and leaves it unchanged when
        ' TariffCode is 1.
        clMain.Tax = clMain.Tax * clMain.TariffCode
    End Sub

    Private Shared Sub MVMT()
        ' The one-off payment CompensationPayment and VKAPA is taxed by the fifth method. This
        ' runs only when their sum is positive; otherwise all three outputs are zeroed.
        If clMain.CompensationPayment + clMain.VKAPA > 0 Then
            clMain.PayPeriod = 1
            clMain.Pension = clMain.AnnualPension + clMain.PensionExempt
            clMain.GrossWage = clMain.AnnualGrossWage + clMain.SONSTB

            ' The first annual run leaves out CompensationPayment and VKAPA. WageTaxPart1 stores
            ' the result in cents and is the baseline for both differences below.
            MRE4LZZ()
            MRE4LZZ2()
            MLSTJAHR()
            clMain.WageTaxPart1 = clMain.Tax * 100
            ' This changes CompensationPayment itself, so VKAPA stays added to that input after
            ' the routine ends.
            clMain.CompensationPayment = clMain.CompensationPayment + clMain.VKAPA
            clMain.PensionSpecial += clMain.VKAPA
            clMain.Pension += clMain.VKAPA
            clMain.GrossWage = clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment
            MRE4LZZ()
            MRE4LZZ2()
            ' StatusIndicator 1 makes MVSP and UMVSP take their base from
            ' TaxableGrossWagePension1, which is frozen here at the full-inclusion wage. Every
            ' later MLSTJAHR call therefore keeps this insurance base, even though the wage is
            ' recomputed.
            clMain.StatusIndicator = 1
            clMain.TaxableGrossWagePension1 = clMain.TaxableGrossWagePension
            MLSTJAHR()
            ' WageTaxPart3 holds the full tax with the whole payment included. It becomes the
            ' upper limit on TaxVariable.
            clMain.WageTaxPart3 = clMain.Tax * 100
            clMain.Pension = clMain.Pension - clMain.VKAPA
            clMain.GrossWage = clMain.AnnualGrossWage + clMain.SONSTB
            MRE4LZZ()
            ' If the wage falls below zero after JFREIB and AnnualAddition, the remainder is
            ' folded into the payment. The total is taxed at one fifth and multiplied by 5, with
            ' no baseline subtracted.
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
                ' Normally a fifth of the payment is added to the wage, and the extra tax it
                ' causes is multiplied by 5.
                clMain.GrossWage = clMain.GrossWage + (clMain.CompensationPayment / 5)
                MRE4LZZ2()
                MLSTJAHR()
                clMain.WageTaxPart2 = clMain.Tax * 100
                clMain.TaxVariable = (clMain.WageTaxPart2 - clMain.WageTaxPart1) * 5
            End If
            ' TaxVariable cannot exceed the tax from full inclusion. Example: Part1 500000, Part2
            ' 560000 and Part3 750000 give min(300000, 250000) = 250000.
            clMain.WageTaxPart3 = clMain.WageTaxPart3 - clMain.WageTaxPart1
            If clMain.WageTaxPart3 < clMain.TaxVariable Then clMain.TaxVariable = clMain.WageTaxPart3
            ' The surcharge is a flat 5.5 percent, truncated, with no free-amount test. Example:
            ' 250000 gives 13750.
            clMain.SolidarityTaxVariable = clMain.TaxVariable * 5.5 / 100
            clMain.SolidarityTaxVariable = Int(clMain.SolidarityTaxVariable)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseLevy = clMain.TaxVariable
            Else : clMain.ChurchTaxBaseLevy = 0
            End If
        Else
            clMain.TaxVariable = 0
            clMain.SolidarityTaxVariable = 0
            clMain.ChurchTaxBaseLevy = 0
        End If
    End Sub

    Public Shared Sub CalculateWageTax2006()
        ' Reliefs are computed first because the period wage below subtracts PensionRelief and
        ' ALTE. StatusIndicator 0 makes the insurance lump sum use the current wage, not a saved
        ' one.
        MRE4LZZ()
        clMain.StatusIndicator = 0
        ' GrossWagePeriodV leaves out WFUNDF and HINZUR. It becomes TaxableGrossWagePension, the
        ' base for the insurance lump sum.
        clMain.GrossWagePeriod = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE - clMain.WFUNDF + clMain.HINZUR
        clMain.GrossWagePeriodV = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE
        MRE4()
        MZTABFB()
        MLSTJAHR()
        clMain.WageTaxAnnual = clMain.Tax
        ' The annual tax is in euros. Multiplying by 100 gives cents for UPANTEIL, and ANTEIL1
        ' gives the period share rounded down.
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1
        ' Only solidarity surcharge and church tax use child allowances. The tax is recomputed
        ' with the larger TariffAllowance, and WageTaxPeriod stays as it was. TariffAllowance
        ' keeps the larger value until MZTABFB resets it.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax
        Else : clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If
        MSOLZ()
        ' MSONST must run before MVMT. It sets PayPeriod to 1 and raises PensionSpecial, and MVMT
        ' then works from those changed fields.
        MSONST()
        MVMT()
        If clMain.InsuranceLumpSum < 0 Then clMain.InsuranceLumpSum = 0
    End Sub

    Private Shared Sub MRE4LZZ()
        If clMain.Pension = 0 Then
            clMain.PensionReliefSupplement = 0
            clMain.PensionRelief = 0
        Else
            ' The year picks the table row: before 2006 gives 1, 2006 to 2039 gives year-2004 (for
            ' example 2010 gives 6), and 2040 or later gives 36.
            If clMain.PensionStartYear < 2006 Then
                clMain.LoopIndexJ = 1
            ElseIf clMain.PensionStartYear < 2040 Then
                clMain.LoopIndexJ = clMain.PensionStartYear - 2004
            Else
                clMain.LoopIndexJ = 36
            End If

            If clMain.PayPeriod = 1 Then
                ' With PayPeriod 1, PensionMonthCount decides how many months of PensionMonth
                ' count. Other periods always use 12 months.
                If clMain.STERBE + clMain.VKAPA > 0 Then
                    ' Pension relief for a full-year run: when STERBE or VKAPA is present,
                    ' full-year caps apply. Otherwise the caps are prorated by PensionMonthCount
                    ' months out of 12, and the supplement is rounded up to whole euros.
                    clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                    clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) * 100
                    clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
                Else
                    clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                    ' TAB2 is in euros, and multiplying by 100 puts the cap in cents like
                    ' PensionBase. TAB3 stays in euros.
                    clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount * 100
                    clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount
                    clMain.PensionReliefSupplement = clMain.PensionReliefSupplement + 0.99
                    clMain.PensionReliefSupplement = Int(clMain.PensionReliefSupplement)
                End If
            Else
                clMain.PensionBase = clMain.PensionMonth * 12 + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) * 100
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' The relief is the base times the table rate, rounded up to a whole cent and capped.
            ' Example: row 2 (0.384, cap 2880) with base 1200000 gives 460800, which is capped to
            ' 288000.
            clMain.PensionRelief = clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ)
            clMain.PensionRelief = clMain.PensionRelief + 0.99
            clMain.PensionRelief = Int(clMain.PensionRelief)
            If clMain.PensionRelief > clMain.PensionReliefMax Then
                clMain.PensionRelief = clMain.PensionReliefMax
            End If
            ' AnnualTaxable is borrowed as input for UPANTEIL. ANTEIL2 turns the annual relief
            ' into the period share, rounded up. At monthly pay, 288000 gives 24000.
            clMain.AnnualTaxable = clMain.PensionRelief
            UPANTEIL()
            clMain.PensionRelief = clMain.ANTEIL2
        End If

        If clMain.ALTER1 = 0 Then
            clMain.ALTE = 0
        Else
            ' The row choice is the same as for pensions, but driven by AgeReliefStartYear.
            If clMain.AgeReliefStartYear < 2006 Then
                clMain.LoopIndexK = 1
            ElseIf clMain.AgeReliefStartYear < 2040 Then
                clMain.LoopIndexK = clMain.AgeReliefStartYear - 2004
            Else
                clMain.LoopIndexK = 36
            End If
            ' Age relief is on wage without pensions, rounded up to the cent and capped at TAB5
            ' for the period. Index K follows AgeReliefStartYear, not PensionStartYear.
            clMain.AssessmentBase = clMain.GrossWage - clMain.Pension
            clMain.ALTE = clMain.AssessmentBase * clMain.TAB4(clMain.LoopIndexK)
            clMain.ALTE = clMain.ALTE + 0.99
            clMain.ALTE = Int(clMain.ALTE)
            ' The TAB5 cap is in euros, so it is turned into cents and split to the period with
            ' rounding up before the comparison.
            clMain.AnnualTaxable = clMain.TAB5(clMain.LoopIndexK) * 100
            UPANTEIL()
            If clMain.ALTE > clMain.ANTEIL2 Then clMain.ALTE = clMain.ANTEIL2
        End If
    End Sub

    Private Shared Sub MRE4()
        ' The period wage in cents becomes annual euros truncated to the cent. The factors are
        ' 1/100, 12/100, 360/(7*100) and 360/100 for PayPeriod 1, 2, 3 and anything else. An
        ' offset is added before scaling.
        If clMain.PayPeriod = 1 Then
            clMain.GrossWagePeriod = Int(clMain.GrossWagePeriod)
            clMain.TaxableGrossWage = clMain.GrossWagePeriod / 100
            clMain.GrossWagePeriodV = Int(clMain.GrossWagePeriodV)
            clMain.TaxableGrossWagePension = clMain.GrossWagePeriodV / 100
            clMain.TaxablePension = (clMain.Pension - clMain.PensionRelief) / 100
            clMain.TaxablePension = clMain.TaxablePension * 100
            clMain.TaxablePension = Int(clMain.TaxablePension)
            clMain.TaxablePension = clMain.TaxablePension / 100
        ElseIf clMain.PayPeriod = 2 Then
            ' Example: a monthly 300000 gives (300000.67)*0.12 = 36000.0804, which truncates to
            ' 36000.08.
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
        ' Only TaxableGrossWage and TaxablePension are floored at zero. TaxableGrossWagePension
        ' can stay negative.
        If clMain.TaxableGrossWage < 0 Then
            clMain.TaxableGrossWage = 0
        End If
        If clMain.TaxablePension < 0 Then
            clMain.TaxablePension = 0
        End If
    End Sub

    Private Shared Sub MZTABFB()
        ' The work-related lump sum is rebuilt on every call. The pension part can be at most 102
        ' after the supplement, and the wage part at most 920 of the wage above pension. Class 6
        ' and above get neither.
        clMain.EmployeeLumpSum = 0
        ' The pension supplement is lowered to the taxable pension so it never goes above it. A
        ' zero pension leaves it unchanged.
        If clMain.TaxablePension > 0 AndAlso clMain.TaxablePension < clMain.PensionReliefSupplement Then
            clMain.PensionReliefSupplement = clMain.TaxablePension
        End If
        If clMain.TaxClass < 6 Then
            If clMain.TaxablePension > 0 Then
                If clMain.TaxablePension - clMain.PensionReliefSupplement < 102 Then
                    clMain.EmployeeLumpSum = clMain.TaxablePension - clMain.PensionReliefSupplement
                Else : clMain.EmployeeLumpSum = 102
                End If
            End If
            If clMain.TaxableGrossWage > clMain.TaxablePension Then
                ' Example: TaxableGrossWage 30000 with no pension gives the full 920.
                If clMain.TaxableGrossWage - clMain.TaxablePension < 920 Then
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension
                Else : clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 920
                End If
            End If
        End If
        ' TariffCode 2 applies only to class 3. It halves Amount in MLSTJAHR and doubles the
        ' limits scaled by TariffCode.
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
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 2904
        Else
            clMain.ChildAllowanceTotal = 0
        End If
        ' TariffAllowance is the total subtracted from annual wage before the tariff. Child
        ' allowances are not added here; CalculateWageTax2006 adds them only for the surcharge
        ' base.
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement
    End Sub

    Private Shared Sub MLSTJAHR()
        ' Classes 5 and up get no insurance lump sum.
        If clMain.TaxClass < 5 Then
            UPEVP()
        Else : clMain.InsuranceLumpSum = 0
        End If

        clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
        ' An income below 1 euro gives a zero Amount, and the tariff then returns zero tax.
        If clMain.TaxableIncome < 1 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            ' Example: class 3 with TaxableIncome 40001 gives Amount 20000. UPTAB05 later doubles
            ' the tax on it.
            clMain.Amount = clMain.TaxableIncome / clMain.TariffCode
            clMain.Amount = Int(clMain.Amount)
        End If
        ' Classes below 5 use the tariff directly. Classes 5 and 6 use MST56, which calls the
        ' tariff several times.
        If clMain.TaxClass < 5 Then
            UPTAB05()
        Else
            MST56()
        End If
    End Sub

    Private Shared Sub UPEVP()
        If clMain.PensionInsuranceStatus = 1 Then
            clMain.InsuranceLumpSum1 = 0
        Else
            '*   DIV. VORSORGEPAUSCHALE ALS SONDAUSGABEN             *
            'ABAP: MRE4JL
            If clMain.TaxableGrossWagePension > 63000 Then
                clMain.TaxableGrossWagePension = 63000
            End If
            ' The pension share is 24 percent, then 9.75 percent of that, each truncated to the
            ' cent. Example: 40000 gives 9600, then 936.00.
            clMain.InsuranceLumpSum1 = 0.24 * clMain.TaxableGrossWagePension
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 0.0975
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
        End If
        '*    KRANKEN- UND PFLEGEVERSICHERUNG PFLICHTVERSICHERTE */
        clMain.InsuranceLumpSum2 = 0.11 * clMain.TaxableGrossWagePension
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 * 100
        clMain.InsuranceLumpSum2 = Int(clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 / 100
        clMain.MaxInsuranceDeduction = 1500 * clMain.TariffCode
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then
            clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        End If
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2
        ' The new-law sum is rounded up to whole euros. Example: 936 + 1500 gives 2436.
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSumN + 0.99
        clMain.InsuranceLumpSumN = Int(clMain.InsuranceLumpSumN)

        '*     BERECHNUNG DES HOECHSTBETRAGES NACH ALTEM RECHTSSTAND
        'ABAP: UP MVSP.
        MVSP()
        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
        End If
        '*       VERGLEICH MIT ERMITTELTEN VORSORGEAUFWENDUNGEN
        'ABAP: MRE4AB.

    End Sub

    Private Shared Sub MVSP()
        '        *      BERECHNUNG DES HOECHSTBETRAGES NACH ALTEM RECHTSSTAND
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
        ' All limits scale with TariffCode, so class 3 gets double the amounts.
        clMain.InsuranceLumpSumPrevious = 3068 * clMain.TariffCode
        clMain.InsuranceLumpSumMax1 = 1334 * clMain.TariffCode
        clMain.InsuranceLumpSumMax2 = 667 * clMain.TariffCode
        clMain.InsuranceLumpSumShort = 1134 * clMain.TariffCode
        If clMain.PensionInsuranceStatus = 1 Then
            ' For PensionInsuranceStatus 1 there is only a short check. The base is 20 percent of
            ' the wage, up to 1134 per TariffCode unit, rounded up to euros when below the cap.
            If clMain.VSPO > clMain.InsuranceLumpSumShort Then
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSumShort
            Else
                clMain.InsuranceLumpSum = clMain.VSPO
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + 0.99
                clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
            End If
            '*           KURZBERECHNUNG.
        Else
            UMVSP()
        End If
    End Sub

    Private Shared Sub MST56()
        '*    SACHLICHER GELTUNGSBEREICH FUER FUENFTELUNGSVERFAHREN
        '*        TaxRoundedX = GERUNDETES ZVE FUER UP ST5
        '*        TaxRounded  =           ZVE FUER UP ST5
        '*        UPTAB05  ERMITTLUNG DES STEUERBETRAGS

        clMain.TaxRoundedX = clMain.Amount
        ' Above 25812 the capped result gets 42 percent on the excess. Example: 30000 adds
        ' 4188*0.42 = 1758.96.
        If clMain.TaxRoundedX > 25812 Then
            clMain.TaxRounded = 25812
            UP56()
            clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 25812) * 0.42
            clMain.Tax = Int(clMain.Tax)
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            ' From 9144 to 25812 there are two candidates: the direct result, and the 9144 result
            ' plus 42 percent of the excess. The smaller one is kept. VERGL saves the first
            ' because the second UP56 call overwrites Tax.
            If clMain.TaxRoundedX > 9144 Then
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 9144
                UP56()
                clMain.HOCH = clMain.Tax + (clMain.TaxRoundedX - 9144) * 0.42
                clMain.HOCH = Int(clMain.HOCH)
                If clMain.HOCH < clMain.VERGL Then
                    clMain.Tax = clMain.HOCH
                Else : clMain.Tax = clMain.VERGL
                End If
            End If
        End If
    End Sub

    Private Shared Sub UP56()
        ' Amount is overwritten, and UPTAB05 is run at 125 and 75 percent of TaxRounded. Each call
        ' also multiplies by TariffCode.
        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB05()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB05()
        clMain.Tax2 = clMain.Tax
        ' Twice the gap between the two results is compared with a minimum of 15 percent of
        ' TaxRounded, and the larger is taken. Example: 10000 gives a minimum of 1500.
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        clMain.MIST = clMain.TaxRounded * 0.15
        clMain.MIST = Int(clMain.MIST)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else : clMain.Tax = clMain.DIFF
        End If
    End Sub

    Private Shared Sub MSOLZ()
        ' The free amount is 972 per TariffCode unit. Up to it the period surcharge is zero.
        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            ' The base is in euros. Multiplying by 5.5, truncating and dividing by 100 gives 5.5
            ' percent truncated to the cent.
            clMain.SolidarityAnnual = clMain.AnnualAssessmentBase * 5.5
            clMain.SolidarityAnnual = Int(clMain.SolidarityAnnual)
            clMain.SolidarityAnnual = clMain.SolidarityAnnual / 100
            ' Above the free amount the surcharge is limited to 20 percent of the excess. Example:
            ' base 1000 at code 1 gives min(55.00, 5.6) = 5.6.
            clMain.SOLZMIN = (clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20 / 100
            If clMain.SOLZMIN < clMain.SolidarityAnnual Then
                clMain.SolidarityAnnual = clMain.SOLZMIN
            End If
            ' This is turned back into cents so ANTEIL1 gives the period share rounded down.
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100
            UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else : clMain.SolidarityTaxPeriod = 0
        End If
        If clMain.ChurchTaxFlag > 0 Then
            ' The church-tax base is the annual assessment base split to the period. This uses the
            ' child-adjusted figure when children exist.
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else : clMain.ChurchTaxBase = 0
        End If
    End Sub

    Private Shared Sub UMVSP()
        '* AUFEHMEN VERMINDERTEN HOECHSTBETRAG IN DIE TABELLE EINBAUEN

        If clMain.StatusIndicator = 1 Then
            ' The old-law prior amount is reduced by 16 percent of the wage and floored at zero.
            clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious - (clMain.TaxableGrossWagePension1 * 0.16)
            clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious * 100
            clMain.InsuranceLumpSumPrevious = Int(clMain.InsuranceLumpSumPrevious)
            clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious / 100
        Else
            clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious - (clMain.TaxableGrossWagePension * 0.16)
            clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious * 100
            clMain.InsuranceLumpSumPrevious = Int(clMain.InsuranceLumpSumPrevious)
            clMain.InsuranceLumpSumPrevious = clMain.InsuranceLumpSumPrevious / 100
        End If
        If clMain.InsuranceLumpSumPrevious < 0 Then clMain.InsuranceLumpSumPrevious = 0
        ' VSPO fills three tiers in order: in full up to the prior amount, then in full up to
        ' Max1, then at half rate up to Max2. The total is rounded up to euros.
        If clMain.VSPO > clMain.InsuranceLumpSumPrevious Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumPrevious
            clMain.VSPREST = clMain.VSPO - clMain.InsuranceLumpSumPrevious
            If clMain.VSPREST > clMain.InsuranceLumpSumMax1 Then
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.InsuranceLumpSumMax1
                ' Example at code 1 with wage 20000: VSPO 4000 and prior 0, so 1334 goes in at
                ' full rate. (4000-1334)/2 = 1333 is then capped at 667, giving 2001.
                clMain.VSPREST = (clMain.VSPREST - clMain.InsuranceLumpSumMax1) / 2
                clMain.VSPREST = (clMain.VSPREST * 100) + 0.9
                clMain.VSPREST = Int(clMain.VSPREST)
                clMain.VSPREST = clMain.VSPREST / 100
                If clMain.VSPREST > clMain.InsuranceLumpSumMax2 Then
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.InsuranceLumpSumMax2
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + 0.99
                    clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
                Else
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.VSPREST
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + 0.99
                    clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
                End If
            Else
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + clMain.VSPREST
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + 0.99
                clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
            End If
        Else
            clMain.InsuranceLumpSum = clMain.VSPO
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSum + 0.99
            clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
        End If
    End Sub

    Private Shared Sub UPANTEIL()
        '*        MONATSBETRAG NACH ZEITRAUM AUFTEILEN
        If clMain.PayPeriod = 1 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable
            clMain.ANTEIL2 = clMain.AnnualTaxable
        End If
        If clMain.PayPeriod = 2 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 12
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable / 12 + 0.99
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
        If clMain.PayPeriod = 3 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable * 7 / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable * 7 / 360 + 0.99
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
        If clMain.PayPeriod = 4 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable / 360 + 0.99
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
    End Sub

    Private Shared Sub MSONST()
        ' This runs only when SONSTB is positive. PayPeriod stays at 1 from here on, so later
        ' UPANTEIL calls return annual values.
        If clMain.SONSTB > 0 Then
            clMain.PayPeriod = 1
            ' The first pass is the annual wage without SONSTB and without PensionExempt, and it
            ' gives the baseline.
            clMain.Pension = clMain.AnnualPension
            clMain.GrossWage = clMain.AnnualGrossWage
            MRE4LZZ()
            MRE4LZZ2()
            MLSTJAHR()
            clMain.WageTaxPart1 = clMain.Tax * 100
            clMain.Pension = clMain.AnnualPension + clMain.PensionExempt
            clMain.GrossWage = clMain.AnnualGrossWage + clMain.SONSTB
            ' STERBE is added to PensionSpecial and stays there, so MVMT's relief calculation sees
            ' it too.
            clMain.PensionSpecial = clMain.PensionSpecial + clMain.STERBE
            MRE4LZZ()
            MRE4LZZ2()
            MLSTJAHR()
            clMain.WageTaxPart2 = clMain.Tax * 100
            ' The extra tax from SONSTB is in cents. The surcharge on it is a flat 5.5 percent
            ' truncated, with no free-amount limit.
            clMain.TaxSupplement = clMain.WageTaxPart2 - clMain.WageTaxPart1
            clMain.SolidarityTaxSpecial = clMain.TaxSupplement * 5.5
            clMain.SolidarityTaxSpecial = clMain.SolidarityTaxSpecial / 100
            clMain.SolidarityTaxSpecial = Int(clMain.SolidarityTaxSpecial)
            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement
            Else : clMain.ChurchTaxBaseSpecial = 0
            End If

        Else
            clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = 0
            clMain.ChurchTaxBaseSpecial = 0
        End If
    End Sub

    Private Shared Sub MRE4LZZ2()
        ' This mirrors the period-wage formula in CalculateWageTax2006. Here JFREIB and
        ' AnnualAddition replace WFUNDF and HINZUR. MRE4 and MZTABFB then recompute annual wage
        ' and allowances for MLSTJAHR.
        clMain.GrossWagePeriod = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE - clMain.JFREIB + clMain.AnnualAddition
        clMain.GrossWagePeriodV = clMain.GrossWage - clMain.PensionRelief - clMain.ALTE

        MRE4()
        MZTABFB()

    End Sub
    Public Shared Sub upPAP2006_TABBelegungen()
        ' Row 1 holds the starting rates and caps. Each later row steps down, with larger steps
        ' for rows 2 to 16 and half steps for rows 17 to 36. Every table ends at zero in row 36,
        ' for example TAB2 goes 3000, 1200 and then 0.
        clMain.TAB1(1) = 0.4
        clMain.TAB2(1) = 3000
        clMain.TAB3(1) = 900
        clMain.TAB4(1) = 0.4
        clMain.TAB5(1) = 1900

        Dim I As Single
        For I = 2 To 36
            If I <= 16 Then
                clMain.TAB1(I) = clMain.TAB1(I - 1) - 0.016
                clMain.TAB2(I) = clMain.TAB2(I - 1) - 120
                clMain.TAB3(I) = clMain.TAB3(I - 1) - 36
                clMain.TAB4(I) = clMain.TAB4(I - 1) - 0.016
                clMain.TAB5(I) = clMain.TAB5(I - 1) - 76
            Else
                clMain.TAB1(I) = clMain.TAB1(I - 1) - 0.008
                clMain.TAB2(I) = clMain.TAB2(I - 1) - 60
                clMain.TAB3(I) = clMain.TAB3(I - 1) - 18
                clMain.TAB4(I) = clMain.TAB4(I - 1) - 0.008
                clMain.TAB5(I) = clMain.TAB5(I - 1) - 38
                ' Row 24 of TAB1 and TAB4 is set to exactly 0.096 on each pass. On pass 24 this
                ' follows the stepped value, so rows 25 to 36 step down from 0.096 and reach 0 in
                ' row 36.
                clMain.TAB1(24) = 0.096
                clMain.TAB4(24) = 0.096
            End If
        Next

    End Sub
End Class
