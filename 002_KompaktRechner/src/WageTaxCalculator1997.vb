''' <summary>
''' Computes a wage tax amount per pay period, a solidarity surcharge and a church tax base from a
''' gross wage, pension and age reliefs, tax class, child count and pay period, all held in shared
''' fields. CalculateWageTax runs the steps in a fixed order: reliefs are taken off the period wage,
''' the result is scaled to a yearly amount and rounded onto a 54 grid, class allowances are set,
''' and the yearly tax is found from a zoned tariff. Then it is split back to the pay period. Each
''' step reads fields that earlier steps wrote, so the call order matters. UPANTEIL converts yearly
''' hundredths into period shares for all callers. CalculateSolidarity1997 is separate and works
''' only on EStMaßstab and Splitting.
''' </summary>
Public Class WageTaxCalculator1997

    Public Shared Sub CalculateWageTax()
        InternClear()
        MRE4LZZ()
        MRE4()
        MZTABFB97()
        MLSTJAHR()
        WageTaxAnnual = Tax
        ' Annual tax is in whole DM, so it is scaled by 100 to hundredths before UPANTEIL splits
        ' it into the period share.
        AnnualTaxable = WageTaxAnnual * 100
        UPANTEIL()
        WageTaxPeriod = ANTEIL1
        ' With children, a second tariff run adds the child allowance to TariffAllowance; its
        ' result is only the base for surcharge and church tax, while WageTaxPeriod keeps the run
        ' without it.
        If ChildAllowanceCount > 0 Then
            TariffAllowance += ChildAllowanceTotal
            MLSTJAHR()
            AnnualAssessmentBase = Tax
        Else
            AnnualAssessmentBase = WageTaxAnnual
        End If
        MSOLZ()
    End Sub


    Private Shared Sub MZTABFB97()

        ' Any TaxClass outside 1 to 6 keeps TariffCode 1 and leaves the other allowance fields as
        ' they stand. TariffCode 2 (class 3) halves income before the tariff and doubles the tax
        ' afterwards.
        TariffCode = 1
        If TaxClass = 1 Then
            '--- Steuerklasse 1 ---
            TariffCode = 1
            HouseholdAllowance = 0
            EmployeeLumpSum = 2000
            SpecialExpensesLumpSum = 108
            ChildAllowanceTotal = ChildAllowanceCount * 6912
            Allowance = 0
        End If


        If TaxClass = 2 Then
            '--- Steuerklasse 2 ---
            TariffCode = 1
            HouseholdAllowance = 5616
            EmployeeLumpSum = 2000
            SpecialExpensesLumpSum = 108
            ChildAllowanceTotal = ChildAllowanceCount * 6912
            Allowance = 0
        End If


        If TaxClass = 3 Then
            '--- Steuerklasse 3 ---
            TariffCode = 2
            HouseholdAllowance = 0
            EmployeeLumpSum = 2000
            SpecialExpensesLumpSum = 216
            ChildAllowanceTotal = ChildAllowanceCount * 6912
            Allowance = 0

        End If


        If TaxClass = 4 Then
            '--- Steuerklasse 4 ---
            TariffCode = 1
            HouseholdAllowance = 0
            EmployeeLumpSum = 2000
            SpecialExpensesLumpSum = 108
            ChildAllowanceTotal = ChildAllowanceCount * 3456
            Allowance = 0
        End If
        If TaxClass = 5 Then
            '--- Steuerklasse 5 ---
            TariffCode = 1
            HouseholdAllowance = 0
            EmployeeLumpSum = 2000
            ChildAllowanceTotal = 0
            Allowance = 0
        End If


        If TaxClass = 6 Then
            '--- Steuerklasse 6 ---
            TariffCode = 1
            HouseholdAllowance = 0
            EmployeeLumpSum = 0
            ChildAllowanceTotal = 0
            Allowance = 2
        End If
        TariffAllowance = Allowance + HouseholdAllowance + EmployeeLumpSum + SpecialExpensesLumpSum
    End Sub

    Private Shared Sub MLSTJAHR()

        ' Classes 5 and 6 get no insurance lump sum and are taxed by MST56 instead of UPTAB96
        ' directly. For example, class 3 with 60000 taxable gives 30000, rounded down to 29970 on
        ' the 54 grid.
        If TaxClass < 5 Then MVSP() Else InsuranceLumpSum = 0
        TaxableIncome = GrossWageU - TariffAllowance - InsuranceLumpSum
        If TaxableIncome < 0 Then
            TaxableIncome = 0
            Amount = 0
        Else
            RUND = TaxableIncome / TariffCode
            UPRUND54()
            Amount = RUND
        End If
        If TaxClass < 5 Then UPTAB96() Else MST56()
    End Sub

    Private Shared Sub MRE4()
        ' GrossWagePeriod is in hundredths. The factors 0.12, 3.6/7 and 3.6 equal 12, 360/7 and
        ' 360 divided by 100, so they yield a yearly DM value, truncated to two decimals.
        If PayPeriod = 1 Then TaxableGrossWage = GrossWagePeriod / 100 'Jahr
        If PayPeriod = 2 Then
            TaxableGrossWage = (GrossWagePeriod + 0.67) * 0.12
            TaxableGrossWage = Int(TaxableGrossWage * 100) / 100
        End If
        If PayPeriod = 3 Then
            TaxableGrossWage = (GrossWagePeriod + 0.89) * 3.6 / 7
            TaxableGrossWage = Int(TaxableGrossWage * 100) / 100
        End If 'Tag
        If PayPeriod = 4 Then
            TaxableGrossWage = (GrossWagePeriod + 0.56) * 3.6
            TaxableGrossWage = Int(TaxableGrossWage * 100) / 100
        End If
        ' Taking 2 off, rounding down to a multiple of 54 and adding 2 back puts the wage on the
        ' 54 grid. For example, a monthly 300000 gives 36000.08, then 35998.08, 35964 and finally
        ' 35966. GrossWageOther adds 53, giving 36019.
        RUND = TaxableGrossWage - 2
        If RUND < 0 Then
            RUND = 0
        Else
            UPRUND54()
        End If

        GrossWageU = RUND + 2
        GrossWageOther = GrossWageU + 53

        'Lohnsteuerzeitraum
        AnnualTaxable = GrossWageU * 100
        UPANTEIL()
        LZALUG = ANTEIL1
        TaxWeights(1) = 5399
        TaxWeights(2) = 449
        TaxWeights(3) = 104
        TaxWeights(4) = 14
        LZALOG = (LZALUG + TaxWeights(PayPeriod)) / 100
        AnnualTaxable = GrossWageU * 100
        UPANTEIL()
        LZALUG = ANTEIL1 / 100
    End Sub

    Private Shared Sub UPANTEIL()
        '--- Berechnung der Anteile für einen Lohnsteuerabzugszeitraum ---
        If PayPeriod = 1 Then ' z.B.Jahr
            ANTEIL1 = AnnualTaxable
            ANTEIL2 = AnnualTaxable
        End If
        If PayPeriod = 2 Then ' z.B. Monat
            ' ANTEIL1 truncates the share and ANTEIL2 rounds it up. For example, 100001 over 12
            ' gives 8333 and 8334. Weekly and daily shares use a 360-day year.
            ANTEIL1 = Int(AnnualTaxable / 12)
            ANTEIL2 = Int(AnnualTaxable / 12 + 0.99)
        End If
        If PayPeriod = 3 Then ' z.B. Woche
            ANTEIL1 = Int((AnnualTaxable * 7) / 360)
            ANTEIL2 = Int((AnnualTaxable * 7) / 360 + 0.99)
        End If
        If PayPeriod = 4 Then ' z.B. Tag
            ANTEIL1 = Int(AnnualTaxable / 360)
            ANTEIL2 = Int(AnnualTaxable / 360 + 0.99)
        End If
    End Sub

    Private Shared Sub MRE4LZZ()
        '--- Versorgungsbezüge ---
        If Pension = 0 Then
            PensionRelief = 0
        Else
            ' The relief is 40 percent, rounded up via Int plus 0.9. It is capped at the
            ' rounded-up period share of 600000, so a monthly cap is 50000.
            PensionRelief = Int((Pension * 0.4) + 0.9)
            AnnualTaxable = 600000
            UPANTEIL()
            If PensionRelief > ANTEIL2 Then
                PensionRelief = ANTEIL2
            End If
        End If
        '--- Altersentlastungsbetrag ---
        If ALTER1 = 0 Then
            ALTE = 0
        Else
            AssessmentBase = GrossWage - Pension
            ' The age relief applies 40 percent to the wage without the pension part. It is capped
            ' at the period share of 372000 and is skipped when ALTER1 is 0.
            ALTE = Int((AssessmentBase * 0.4) + 0.9)
            AnnualTaxable = 372000
            UPANTEIL()
            If ALTE > ANTEIL2 Then
                ALTE = ANTEIL2
            End If
        End If
        GrossWagePeriod = GrossWage - PensionRelief - ALTE - WFUNDF + HINZUR
    End Sub

    Private Shared Sub UPTAB96()

        ' There are four zones, and the boundaries meet exactly, so each Amount falls into one
        ' zone. EStGrenz is the derivative of the zone's polynomial divided by 100, and STGrenz is
        ' the untruncated tax. For example, Amount 12096 gives 0.0054, then 2590.467 and a tax of
        ' 13.
        If Amount < 12096 Then
            Tax = 0
            EStGrenz = 0
            STGrenz = 0
        End If
        If Amount >= 12096 And Amount < 55728 Then
            AuxiliaryValue = (Amount - 12042) / 10000
            AuxiliaryValue = Int(AuxiliaryValue * 100000) / 100000
            ComputedValue = Int(AuxiliaryValue * 86.63 * 1000) / 1000
            ComputedValue = ComputedValue + 2590
            Tax = Int(ComputedValue * AuxiliaryValue)
            EStGrenz = (173.26 * AuxiliaryValue + 2590) / 100
            STGrenz = (86.63 * AuxiliaryValue + 2590) * AuxiliaryValue
        End If
        If Amount >= 55728 And Amount < 120042 Then
            'Berechnung der Steuer,X ab 55729--- ST --- 120041,99 DM
            AuxiliaryValue = (Amount - 55674) / 10000
            AuxiliaryValue = Int(AuxiliaryValue * 100000) / 100000
            ComputedValue = Int(AuxiliaryValue * 151.91 * 1000) / 1000
            ComputedValue = ComputedValue + 3346
            ComputedValue = Int((ComputedValue * AuxiliaryValue) * 1000) / 1000
            Tax = Int(ComputedValue + 12949)
            EStGrenz = (303.82 * AuxiliaryValue + 3346) / 100
            STGrenz = (151.91 * AuxiliaryValue + 3346) * AuxiliaryValue + 12949
        End If
        If Amount >= 120042 Then                 'Berechnung der Steuer,X ab 120042 ---- ST
            Tax = Int((Amount * 0.53) - 22842)
            EStGrenz = 53
            STGrenz = (Amount * 0.53 - 22842)
        End If
        ' Multiplying back by TariffCode undoes the halving for class 3.
        Tax = Tax * TariffCode
        STGrenz *= TariffCode
    End Sub

    Private Shared Sub MVSP()
        '--- Berechnung des Vorsorgepauschalbetrages VSP ---
        VSPO = Int(GrossWageOther * 0.2 * 100) / 100 '0,2 gesetzl. Beitrag Sozialversicher
        InsuranceLumpSumPrevious = 6000 * TariffCode
        InsuranceLumpSumMax1 = 2610 * TariffCode
        InsuranceLumpSumMax2 = 1305 * TariffCode
        InsuranceLumpSumShort = 2214 * TariffCode

        If PensionInsuranceStatus = 1 Then
            If VSPO > InsuranceLumpSumShort Then
                InsuranceLumpSum = InsuranceLumpSumShort
            Else
                InsuranceLumpSum = VSPO
            End If
        Else
            UMVSP()
        End If
        RUND = InsuranceLumpSum
        UPRUND54()
        InsuranceLumpSum = RUND
    End Sub

    Private Shared Sub UPRUND54()
        '--- Auf volle 54 DM(DEU) abrunden ---
        RUND = Int(RUND / 54) * 54
    End Sub

    Private Shared Sub MSOLZ()
        '--- Solidaritätszuschlag SOLZLZZ und Bemessungsgrundlage z.d.Kirchenlohnsteuer BK
        SolidarityFreeAmount = 1332 * TariffCode
        If AnnualAssessmentBase > SolidarityFreeAmount Then
            SolidarityAnnual = Int(AnnualAssessmentBase * 7.5) / 100
            SOLZMIN = (AnnualAssessmentBase - SolidarityFreeAmount) * 20 / 100
            If SOLZMIN < SolidarityAnnual Then SolidarityAnnual = SOLZMIN
            AnnualTaxable = SolidarityAnnual * 100
            UPANTEIL()
            SolidarityTaxPeriod = ANTEIL1
        Else
            SolidarityTaxPeriod = 0
        End If
        If ChurchTaxFlag > 0 Then
            AnnualTaxable = AnnualAssessmentBase * 100
            UPANTEIL()
            ChurchTaxBase = ANTEIL1
        Else
            ChurchTaxBase = 0
        End If
    End Sub

    Private Shared Sub UMVSP()
        InsuranceLumpSumPrevious = InsuranceLumpSumPrevious - (GrossWageOther * 0.16)
        InsuranceLumpSumPrevious = Int(InsuranceLumpSumPrevious * 100) / 100
        If InsuranceLumpSumPrevious < 0 Then
            InsuranceLumpSumPrevious = 0
        End If
        If VSPO > InsuranceLumpSumPrevious Then
            InsuranceLumpSum = InsuranceLumpSumPrevious
            VSPREST = (VSPO - InsuranceLumpSumPrevious)
            If VSPREST > InsuranceLumpSumMax1 Then
                InsuranceLumpSum = InsuranceLumpSum + InsuranceLumpSumMax1
                VSPREST = (VSPREST - InsuranceLumpSumMax1) / 2
                VSPREST = Int(VSPREST * 100 + 0.9) / 100
                If VSPREST > InsuranceLumpSumMax2 Then
                    InsuranceLumpSum = InsuranceLumpSum + InsuranceLumpSumMax2
                Else
                    InsuranceLumpSum = InsuranceLumpSum + VSPREST
                End If
            Else
                InsuranceLumpSum = InsuranceLumpSum + VSPREST
            End If
        Else
            InsuranceLumpSum = VSPO
        End If
    End Sub

    Private Shared Sub MST56()
        TaxRoundedX = Amount
        ' Only the part up to 62856 goes through the 25.9 percent comparison. Any excess is taxed
        ' at 53 percent on top.
        If Amount > 62856 Then
            TaxRounded = 62856
        Else
            TaxRounded = Amount
        End If
        UMST56()
        MIST = Int(TaxRounded * 0.259)
        If MIST > DIFF Then
            Tax = MIST
        Else
            Tax = DIFF
        End If

        If TaxRoundedX > 62856 Then Tax = Int(Tax + (TaxRoundedX - 62856) * 0.53)
    End Sub

    Private Shared Sub UMST56()
        ' This overwrites Amount and the fields set by UPTAB96. DIFF is twice the gap between the
        ' tariff at 125 and at 75 percent of the capped income.
        Amount = Int(TaxRounded * 1.25 * 10) / 10
        UPTAB96()
        Tax1 = Tax
        Amount = Int(TaxRounded * 0.75 * 10) / 10
        UPTAB96()
        Tax2 = Tax
        DIFF = (Tax1 - Tax2) * 2
    End Sub

    Public Shared Sub CalculateSolidarity1997()

        ' Here the 20 percent cap is truncated to cents, and negative results are clamped to 0.
        ' Splitting scales the 1332 free amount.
        SolZ = Int((EStMaßstab * 7.5)) / 100

        If EStMaßstab <= 1332 * Splitting Then
            SolZ = 0
        End If

        If SolZ > Int((EStMaßstab - Splitting * 1332) * 20) / 100 Then
            SolZ = Int((EStMaßstab - Splitting * 1332) * 20) / 100
        End If
        If SolZ < 0 Then
            SolZ = 0
        End If
    End Sub

End Class
