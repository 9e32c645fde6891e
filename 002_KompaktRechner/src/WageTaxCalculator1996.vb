Imports KompaktRechner.clMain

Public Class WageTaxCalculator1996

    Public Shared Sub CalculateWageTax()
        ' Order matters because each step fills shared fields the next reads: GrossWagePeriod,
        ' then GrossWageU and GrossWageOther, then TariffCode and TariffAllowance.
        Call InternClear()
        Call MRE4LZZ()
        Call MRE4()
        Call MZTABFB()
        Call MLSTJAHR()              ' Z 2-37, Jahreslohnsteuer auf Jahresbasis
        WageTaxAnnual = Tax
        ' Tax is in whole units and UPANTEIL works in hundredths. Monthly example: tax 1000 gives
        ' 100000 and a period share of 8333.
        AnnualTaxable = WageTaxAnnual * 100
        Call UPANTEIL()
        WageTaxPeriod = ANTEIL1
        If ChildAllowanceCount > 0 Then
            ' Child allowances enter only after the period tax is taken. They lower the surcharge
            ' and church-tax base but not WageTaxPeriod. The rerun overwrites Tax, and MZTABFB
            ' rebuilds TariffAllowance on each call.
            TariffAllowance = TariffAllowance + ChildAllowanceTotal
            Call MLSTJAHR()          ' Z 2-37, Jahreslohnsteuer auf Jahresbasis
            AnnualAssessmentBase = Tax
        Else
            AnnualAssessmentBase = WageTaxAnnual
        End If
        Call MSOLZ()                 ' Z 2-40, Solidaritaetszuschlag
    End Sub

    Private Shared Sub MRE4LZZ()    ' Z 2-11.1
        '-------------------------------------------------------------------------------
        '   MRE4LZZ hat keine Eingabe - und Ausgabevariablen.
        '   er bildet GrossWagePeriod übergeordneter Variable
        '-------------------------------------------------------------------------------
        If Pension = 0 Then
            PensionRelief = 0
        Else                                ' Z 2-11.2 Versorgungsfreibetragsermittlung
            ' Adding 0.9 before Int rounds up unless the fraction is below 0.1. Example: 1001
            ' gives 401.3, so 401.
            PensionRelief = Int(Pension * 0.4 + 0.9)     ' Z 2-11.4 Ermittlung Versorgungsfreibetrag
            ' The cap is the period share of 600000 from ANTEIL2, which rounds up. Monthly this is
            ' 50000.
            AnnualTaxable = 600000                     ' Z 2-11.5 Ermittlung Anteile an 600 Euro
            Call UPANTEIL()
            If PensionRelief > ANTEIL2 Then PensionRelief = ANTEIL2 ' Z 2-11.6 Abzug Versorgungsfreibetrag
        End If

        If ALTER1 = 0 Then                      ' Z 2-11.7 Altersentlastungsbetrag
            ALTE = 0
        Else
            ' Pension is left out of the age-relief base.
            AssessmentBase = GrossWage - Pension                    ' Z 2-8.3 (Nichtabzug des Versorgungsfreibetrags)
            ALTE = Int(AssessmentBase * 0.4 + 0.9)         ' Z 2-11.8 Zuordnung des Altersentlastungsbetrags zum Lohnzahlungszeitraum
            AnnualTaxable = 372000                         ' Z 2-11.9 Ermittlung Anteile an 372 Euro
            Call UPANTEIL()
            If ALTE > ANTEIL2 Then ALTE = ANTEIL2 ' Z 2-11.10 Hoechstbetrag/Jahr
        End If

        GrossWagePeriod = GrossWage - PensionRelief - ALTE - WFUNDF ' Z 2-11.11 Bereinigung des laufenden Arbeitslohns
    End Sub                     ' Ende MRE4LZZ

    Private Shared Sub MRE4()   ' Z 2-14, Ermittlung des zu versteuernden laufenden Arbeitslohns
        '-------------------------------------------------------------------------------
        '   MRE4 hat keine Eingabe-und Ausgabevariablen.
        '   er bildet TaxableGrossWage, GrossWageU und LZALUG, LZALOG übergeordnete Variable
        '-------------------------------------------------------------------------------

        If PayPeriod = 1 Then TaxableGrossWage = GrossWagePeriod / 100      ' Z 2-14.2
        ' Converts a monthly amount in hundredths to a yearly whole amount (x / 100 * 12),
        ' truncated to two places. Weekly uses 360 / 7 and daily 360. Example: 300000 gives
        ' 36000.08.
        If PayPeriod = 2 Then TaxableGrossWage = (GrossWagePeriod + 0.67) * 0.12   ' Z 2-14.3
        If PayPeriod = 2 Then TaxableGrossWage = Int(TaxableGrossWage * 100) / 100    ' siehe Hinweis auf Seite 15 A:
        If PayPeriod = 3 Then TaxableGrossWage = (GrossWagePeriod + 0.89) * 3.6 / 7  ' Z 2-14.4 ERGIBT AUF  Z 2-14.7 BEZUG
        If PayPeriod = 3 Then TaxableGrossWage = Int(TaxableGrossWage * 100) / 100
        If PayPeriod = 4 Then TaxableGrossWage = (GrossWagePeriod + 0.56) * 3.6  ' Z 2-14.5
        If PayPeriod = 4 Then TaxableGrossWage = Int(TaxableGrossWage * 100) / 100
        ' Annual wage is moved to the foot of its 54-wide step before the table. The value less 2
        ' is rounded down to a multiple of 54 and 2 is added back, so GrossWageU is always 54k +
        ' 2. Example: 36000.08 becomes 35998.08, then 35964, then 35966. Below 2 the result is 2.
        RUND = TaxableGrossWage - 2
        If RUND < 0 Then
            RUND = 0  ' Pruefung nach Z-2-14.6
        Else
            Call UPRUND54()
        End If
        GrossWageU = RUND + 2 ' Z 2-14.6
        ' GrossWageOther is the top of the same step, 54k + 55, and MVSP bases the lump sum on it.
        GrossWageOther = GrossWageU + 53 ' Z 2-14.7

        AnnualTaxable = GrossWageU * 100 ' Z 2-14.8
        Call UPANTEIL() ' Z 2-14.9
        LZALUG = ANTEIL1

        ' Indexed by PayPeriod, so PayPeriod must be 1 to 4.
        TaxWeights(1) = 5399 ' Z 2-14.10
        TaxWeights(2) = 449
        TaxWeights(3) = 104
        TaxWeights(4) = 14

        LZALOG = (LZALUG + TaxWeights(PayPeriod)) / 100 ' Z 2-14.11

        ' Overwrites the LZALUG read in the line above, so LZALOG must be computed first.
        AnnualTaxable = GrossWageU * 100 ' Z 2-14.12
        Call UPANTEIL() ' Z 2-14.13
        LZALUG = ANTEIL1 / 100

    End Sub                     ' Ende MRE4

    Private Shared Sub MZTABFB()
        '-------------------------------------------------------------------------------
        '   MZTABFB hat keine Eingabe - und Ausgabevariablen.
        '   er bildet TariffAllowance übergeordnete Variable
        '-------------------------------------------------------------------------------

        TariffCode = 1           ' Z 2-38, Feststellung der Eintragungen auf der Lohnsteuerkarte
        If TaxClass = 1 Then
            TariffCode = 1
            HouseholdAllowance = 0
            EmployeeLumpSum = 2000
            SpecialExpensesLumpSum = 108
            ChildAllowanceTotal = ChildAllowanceCount * 6264
            Allowance = 0
        End If

        If TaxClass = 2 Then
            TariffCode = 1
            HouseholdAllowance = 5616
            EmployeeLumpSum = 2000
            SpecialExpensesLumpSum = 108
            ChildAllowanceTotal = ChildAllowanceCount * 6264
            Allowance = 0
        End If

        If TaxClass = 3 Then
            TariffCode = 2
            HouseholdAllowance = 0
            EmployeeLumpSum = 2000
            SpecialExpensesLumpSum = 216
            ChildAllowanceTotal = ChildAllowanceCount * 6264
            Allowance = 0
        End If

        If TaxClass = 4 Then
            TariffCode = 1
            HouseholdAllowance = 0
            EmployeeLumpSum = 2000
            SpecialExpensesLumpSum = 108
            ' Class 4 takes half the per-child allowance of classes 1 to 3, and classes 5 and 6
            ' take none.
            ChildAllowanceTotal = ChildAllowanceCount * 3132
            Allowance = 0
        End If

        If TaxClass = 5 Then
            TariffCode = 1
            HouseholdAllowance = 0
            EmployeeLumpSum = 2000
            ChildAllowanceTotal = 0
            Allowance = 0
        End If

        If TaxClass = 6 Then
            TariffCode = 1
            HouseholdAllowance = 0
            EmployeeLumpSum = 0
            ChildAllowanceTotal = 0
            Allowance = 2
        End If

        TariffAllowance = Allowance + HouseholdAllowance + EmployeeLumpSum + SpecialExpensesLumpSum
    End Sub                     ' Ende MZTABFB

    Private Shared Sub MLSTJAHR()
        'Z 2-37, Jahreslohnsteuer auf Jahrsbasis
        '-------------------------------------------------------------------------------
        '   MLSTJAHR hat keine Eingabe - und Ausgabevariablen.
        '   er bildet Tax und Amount übergeordnete Variable
        '-------------------------------------------------------------------------------

        If TaxClass < 5 Then Call MVSP() Else InsuranceLumpSum = 0
        TaxableIncome = GrossWageU - TariffAllowance - InsuranceLumpSum
        If TaxableIncome < 0 Then
            TaxableIncome = 0
            Amount = 0
        Else
            ' With TariffCode 2 (class 3 only) the income is halved before the table, and UPTAB96
            ' doubles the tax. Example: 30000 gives 15000, rounded down to 14958.
            RUND = TaxableIncome / TariffCode
            Call UPRUND54()
            Amount = RUND
        End If
        ' Classes 5 and 6 get no lump sum and use MST56 instead of the table.
        If TaxClass < 5 Then
            Call UPTAB96()
        Else
            Call MST56()
        End If

    End Sub                     ' Ende MLSTJAHR

    Private Shared Sub MVSP()   ' Z 2-18, Vorsorgepauschale
        '-------------------------------------------------------------------------------
        '   MVSP hat keine Eingabe - und Ausgabevariablen
        '   er bildet InsuranceLumpSum übergeordnete Variable
        '-------------------------------------------------------------------------------

        VSPO = Int(GrossWageOther * 0.2 * 100) / 100    ' Z 2-18.1
        ' All limits scale with TariffCode, so class 3 gets twice each.
        InsuranceLumpSumPrevious = 6000 * TariffCode      ' Z 2-18.6
        InsuranceLumpSumMax1 = 2610 * TariffCode      ' Z 2-18.6
        InsuranceLumpSumMax2 = 1305 * TariffCode      ' Z 2-18.6
        InsuranceLumpSumShort = 2214 * TariffCode      ' Z 2-18.6

        ' With status 1 the lump sum is 20% of GrossWageOther, capped at the short limit.
        If PensionInsuranceStatus = 1 Then ' Z 2-18.7 PensionInsuranceStatus steht für Verzicht auf VSPT
            If VSPO > InsuranceLumpSumShort Then
                InsuranceLumpSum = InsuranceLumpSumShort
            Else
                InsuranceLumpSum = VSPO
            End If
        Else
            Call UMVSP()
        End If

        ' The lump sum is rounded down to a multiple of 54, like the income.
        RUND = InsuranceLumpSum
        Call UPRUND54()
        InsuranceLumpSum = RUND

    End Sub                     ' Ende MVSP

    Private Shared Sub MSOLZ()
        'Z 2-40, Solidaritaetszuschlag
        ' Ziff 1: Jahresbetrag gemaess §51a EStG
        ' ver1996
        '-------------------------------------------------------------------------------
        '   MSOLZ hat keine Eingabe - und Ausgabevariablen.
        '   er bildet SolidarityTaxPeriod, ChurchTaxBase übergeordnete Variable
        '-------------------------------------------------------------------------------

        SolidarityFreeAmount = 1332 * TariffCode     ' Z 2-40.1 Nullzone
        If AnnualAssessmentBase > SolidarityFreeAmount Then     ' Z 2-40.2
            ' 7.5% of the base is truncated to hundredths, then limited to 20% of the excess over
            ' the free amount. Example: base 1500 with TariffCode 1 gives 112.5 against 33.6, so
            ' 33.6, which is 280 monthly.
            SolidarityAnnual = Int(AnnualAssessmentBase * 7.5) / 100 ' Z 2-40.3
            'Zweite Alternative 20%-Regelung-Milderungsregelung §3 Solidaritätszuschlaggesetz Absatz 3/4
            SOLZMIN = (AnnualAssessmentBase - SolidarityFreeAmount) * 20 / 100
            ' Wenn die mildere Zone greift, dann gilt 20%-Regelung, ansonsten 7,5%
            If (SOLZMIN < SolidarityAnnual) Then
                SolidarityAnnual = SOLZMIN
            End If
            AnnualTaxable = SolidarityAnnual * 100   ' Z 2-40.4
            Call UPANTEIL()         ' Z 2-40.5 ' siehe Hinweis auf S. 9 A:
            SolidarityTaxPeriod = ANTEIL1       ' Z 2-40.6
        Else
            SolidarityTaxPeriod = 0         ' Z 2-40.7
        End If

        If ChurchTaxFlag > 0 Then       ' Z 2-40.8 Bemessungsgrundlage fuer Kirchenlohnsteuerabzugsbetrag
            ' Uses the base that includes child allowances, not WageTaxAnnual.
            AnnualTaxable = AnnualAssessmentBase * 100
            Call UPANTEIL()
            ChurchTaxBase = ANTEIL1
        Else
            ChurchTaxBase = 0
        End If

    End Sub                 ' Ende MSOLZ

    Private Shared Sub UMST56()   ' Z 2-38.5 Dritteleberechnung
        '-------------------------------------------------------------------------------
        '   UMST56 hat keine Eingabe - und Ausgabevariablen.
        '   er bildet Tax1 und Tax2 übergeordnete Variable
        '-------------------------------------------------------------------------------

        Amount = Int(TaxRounded * 1.25 * 10) / 10    ' A:7
        ' UPTAB96 overwrites Tax and this step changes Amount, so after MST56 Amount no longer
        ' holds the rounded income.
        Call UPTAB96()  ' siehe Hinweis auf S. 11
        Tax1 = Tax

        Amount = Int(TaxRounded * 0.75 * 10) / 10    ' siehe Hinweis auf S. 11
        Call UPTAB96()
        Tax2 = Tax

        DIFF = (Tax1 - Tax2) * 2
    End Sub                 ' Ende UMST56

    Private Shared Sub UMVSP()  ' Z 2-18.6 ff Vorsorgepauschale
        '-------------------------------------------------------------------------------
        '   UMVSP hat keine Eingabe - und Ausgabevariablen.
        '   er bildet InsuranceLumpSum übergeordnete Variable
        '-------------------------------------------------------------------------------
        InsuranceLumpSumPrevious = InsuranceLumpSumPrevious - GrossWageOther * 0.16   ' Z 2-18.8
        ' The allowance is first cut by 16% of GrossWageOther, truncated to hundredths and floored
        ' at zero.
        InsuranceLumpSumPrevious = Int(InsuranceLumpSumPrevious * 100) / 100    ' siehe Hinweis auf S.12 unten
        If InsuranceLumpSumPrevious < 0 Then InsuranceLumpSumPrevious = 0
        ' Three layers are granted: the remaining allowance in full, then up to Max1, then half of
        ' the rest (rounded up to the hundredth) up to Max2. Example with TariffCode 1 and
        ' GrossWageOther 36019: VSPO is 7203.8 and the allowance 236.96. Adding 2610 and 1305
        ' gives 4151.96, which MVSP rounds down to 4104.
        If VSPO > InsuranceLumpSumPrevious Then
            InsuranceLumpSum = InsuranceLumpSumPrevious   ' Z 2-18.9
            VSPREST = VSPO - InsuranceLumpSumPrevious        ' Z 2-18.10
            If VSPREST > InsuranceLumpSumMax1 Then
                InsuranceLumpSum = InsuranceLumpSum + InsuranceLumpSumMax1    ' 2-18.11
                VSPREST = (VSPREST - InsuranceLumpSumMax1) / 2  ' Z2-18.12
                VSPREST = Int(VSPREST * 100 + 0.9) / 100
                If VSPREST > InsuranceLumpSumMax2 Then
                    InsuranceLumpSum = InsuranceLumpSum + InsuranceLumpSumMax2    ' Z 2-18.13
                Else
                    InsuranceLumpSum = InsuranceLumpSum + VSPREST    ' Z 2-18.14
                End If
            Else
                InsuranceLumpSum = InsuranceLumpSum + VSPREST ' Z 2-18.15
            End If
        Else
            InsuranceLumpSum = VSPO
        End If
    End Sub                 ' Ende UMVSP

    ''' <summary>
    ''' PayPeriod 1 keeps the annual value unchanged. Values outside 1 to 4 leave ANTEIL1 and
    ''' ANTEIL2 from the last call. Weekly and daily shares assume a 360-day year.
    ''' </summary>
    Private Shared Sub UPANTEIL()
        '-------------------------------------------------------------------------------
        '   UPANTEIL muss AnnualTaxable u. PayPeriod mit einem Wert füllen.
        '   er bildet ANTEIL1 und ANTEIL2 übergeordnete Variable
        '-------------------------------------------------------------------------------

        If PayPeriod = 1 Then     ' siehe Hinweis auf S.15
            ANTEIL1 = AnnualTaxable
            ANTEIL2 = AnnualTaxable
        End If

        If PayPeriod = 2 Then
            ANTEIL1 = Int(AnnualTaxable / 12)
            ' ANTEIL1 rounds the share down. ANTEIL2 rounds it up unless the fraction is below
            ' 0.01. Caps use ANTEIL2 and amounts use ANTEIL1.
            ANTEIL2 = Int(AnnualTaxable / 12 + 0.99)
        End If

        If PayPeriod = 3 Then
            ANTEIL1 = Int(AnnualTaxable * 7 / 360)
            ANTEIL2 = Int(AnnualTaxable * 7 / 360 + 0.99)
        End If

        If PayPeriod = 4 Then
            ANTEIL1 = Int(AnnualTaxable / 360)
            ANTEIL2 = Int(AnnualTaxable / 360 + 0.99)
        End If
    End Sub                         ' Ende UPANTEIL

    ''' <summary>
    ''' Rounds down to a multiple of 54. Int rounds toward minus infinity, so callers keep RUND
    ''' non-negative.
    ''' </summary>
    Private Shared Sub UPRUND54()   ' Z 2-42.4
        '-------------------------------------------------------------------------------
        '   UPRUND54 muss RUND mit einem Wert füllen.
        '   er bildet RUND übergeordnete Variable
        '-------------------------------------------------------------------------------
        RUND = Int(RUND / 54) * 54
    End Sub                         ' Ende UPRUND54

    Public Shared Sub UPTAB96()     ' Z 2-41 Tarifliche Lohnsteuer
        '-------------------------------------------------------------------------------
        '   UPTAB96 muss Amount mit einem Wert füllen.
        '   er bildet Tax, AuxiliaryValue, ComputedValue, EstGrenz und STGrenz übergeordnete Variable
        '-------------------------------------------------------------------------------

        If Amount < 12096 Then        ' Z 2-41.1 neu
            Tax = 0
            EStGrenz = 0        ' Eingabegrenzen
            STGrenz = 0         ' Steuergrenzen
        End If

        If Amount >= 12096 And Amount < 55728 Then        ' Z 2-41.2
            ' Y is the distance above the zone base in tens of thousands, cut to five places. Each
            ' product is cut to three places before the tax is floored. Example: Amount 14958
            ' gives Y 0.2916, then 2615.261 and tax 762, before the TariffCode factor.
            AuxiliaryValue = (Amount - 12042) / 10000          ' Z 2-41.3
            AuxiliaryValue = Int(AuxiliaryValue * 100000) / 100000        ' andere Rundung
            ComputedValue = Int(AuxiliaryValue * 86.63 * 1000) / 1000   '  (86,63*Y+ 2590)*Y u.E.in Zaehlschritten bis auf zehn Pfennig - abgerundet
            ComputedValue = ComputedValue + 2590
            Tax = Int(ComputedValue * AuxiliaryValue)
            EStGrenz = (173.26 * AuxiliaryValue + 2590) / 100 ' (173,26*Y + 2590) Euro abgerundet
            STGrenz = (86.63 * AuxiliaryValue + 2590) * AuxiliaryValue ' Grenzformel 2-41.2
        End If

        If Amount >= 55728 And Amount < 120042 Then       ' Z 2-41.4
            AuxiliaryValue = (Amount - 55674) / 10000        ' Z 2-41.5
            AuxiliaryValue = Int(AuxiliaryValue * 100000) / 100000
            ComputedValue = Int(AuxiliaryValue * 151.91 * 1000) / 1000  '  (151,91*Y + 3346)*Y u.E.in Zaehlschritten bis auf zehn Pfennig abgerundet
            ComputedValue = ComputedValue + 3346
            ComputedValue = Int(ComputedValue * AuxiliaryValue * 1000) / 1000      ' abrundung auf Pf.
            Tax = Int(ComputedValue + 12949)                ' (151,91*Y + 3346)*Y + 12949
            EStGrenz = (303.82 * AuxiliaryValue + 3346) / 100     ' (303,82*Z + 3346) Euro abgerundet
            STGrenz = (151.91 * AuxiliaryValue + 3346) * AuxiliaryValue + 12949 ' Grenzformel 2-41.4
        End If

        If Amount >= 120042 Then                      ' Z 2-41.6
            Tax = Int(Amount * 0.53 - 22842)          ' Z 2-41.7
            EStGrenz = 53
            STGrenz = Amount * 0.53 - 22842          ' Grenzformel 2-41.6
        End If

        ' Amount must be the per-head value, and the factor restores the full tax for TariffCode
        ' 2.
        Tax = Tax * TariffCode
        STGrenz = STGrenz * TariffCode ' siehe Hinweis auf Seite 20
    End Sub                         ' Ende UPTAB96

    Private Shared Sub MST56()  ' Z 2-38.6 Grenzgang
        '-------------------------------------------------------------------------------
        '   M56 hat keine Eingabe - und Ausgabevariablen.
        '   er bildet ST 56 übergeordnete Variable
        '-------------------------------------------------------------------------------
        TaxRoundedX = Amount
        If Amount > 62856 Then
            TaxRounded = 62856
        Else                        ' Z 2-38.1
            TaxRounded = Amount                  ' Z 2-38.2
        End If

        UMST56()
        ' Tax is the larger of 25.9% of the capped amount and twice the spread between the tax on
        ' 125% and on 75% of it. Income above 62856 is then taxed at 53% on top.
        MIST = Int(TaxRounded * 0.259)      ' Z 2-38.3
        If MIST > DIFF Then         ' Z 2-38.4 MIST > DIFF auf 27%-Grenze
            Tax = MIST
        Else
            Tax = DIFF                   ' Z 2-38.5  DIFF > MIST auf 27%-Grenze
        End If

        If TaxRoundedX > 62856 Then                         ' Z 2-38.6
            Tax = Int(Tax + (TaxRoundedX - 62856) * 0.53)
        End If

    End Sub                     ' Ende MST56

    Public Shared Sub CalculateSolidaritySurcharge1996()
        SolZ = Int(EStMaßstab * 7.5) / 100      ' Berechnung des Solidaritätszuschlags § 3 SolzG
        If EStMaßstab <= 1332 * Splitting Then SolZ = 0 ' Berechnung des Solidaritätszuschlags § 3
        ' This is negative below the free amount, and the zero check after the minimum catches it.
        Dim SolZMilde As Object = Int((EStMaßstab - (Splitting * 1332)) * 20) / 100 ' Milderungsregelung
        If SolZ > SolZMilde Then SolZ = SolZMilde
        If SolZ < 0 Then SolZ = 0   ' sicherheitshalber
    End Sub                         ' Solidaritätszuschlag § 3

    End Class
