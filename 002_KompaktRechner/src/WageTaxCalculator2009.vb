''' <summary>
''' Computes annual wage tax, the solidarity surcharge and church-tax bases from per-period pay
''' data. Every input, intermediate value and result is read from or written to shared fields on
''' clMain rather than passed as a parameter. CalculateAnnualWageTax drives the run: it annualises
''' the period inputs, derives pension and age relief, lump sums and allowances, applies the tariff,
''' and then splits the annual amounts back into period shares. MSONST and MVMT run after it to
''' compute the extra tax on additional payments, and MVMT relies on LSTSO and LSTOSO left by
''' MSONST. Helpers overwrite shared intermediates such as Amount, Tax, TaxableIncome and
''' TariffAllowance, so each result is copied out before the next helper runs.
''' </summary>
Public Class WageTaxCalculator2009

    ''' <summary>
    ''' Piecewise tariff on Amount, written to Tax in whole units and then scaled by TariffCode.
    ''' EStGrenz is the slope of the active zone's formula in percent: the derivative of
    ''' (939.68y+1400)y is 1879.36y+1400, taken per 10000 and times 100. The first branch catches
    ''' everything below 7835, including zero and negatives, so exactly one branch runs.
    ''' Spitzensteuersatz is reset to 42 on each call and raised to 45 only in the top zone.
    ''' </summary>
    Public Shared Sub UPTAB09()
        'Tarif  ab 2009  
        ' Programmablaufplan vom Bundesministerium der Finanzen
        ' vom 7. November 2008, Seite 110  
        clMain.Spitzensteuersatz = 42

        If clMain.Amount < 7835 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
        End If
        If clMain.Amount >= 7835 And clMain.Amount < 13140 Then
            ' Example: Amount 10000 gives y = 0.2166, and (0.2166*939.68+1400)*0.2166 = 347.33. So
            ' Tax is 347 and EStGrenz is 18.07.
            clMain.AuxiliaryValue = (clMain.Amount - 7834) / 10000
            ' Scaling by one million, truncating and dividing back cuts y to six decimal places
            ' before it enters the polynomial.
            clMain.AuxiliaryValue *= 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 939.68
            clMain.ComputedValue = clMain.ComputedValue + 1400
            clMain.Tax = clMain.ComputedValue * clMain.AuxiliaryValue

            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (1879.36 * clMain.AuxiliaryValue + 1400) / 100
        End If


        If clMain.Amount >= 13140 And clMain.Amount < 52552 Then
            ' Example: Amount 30000 gives z = 1.6861, and (1.6861*228.74+2397)*1.6861+1007 =
            ' 5698.87, so Tax is 5698.
            clMain.AuxiliaryValue = (clMain.Amount - 13139) / 10000
            clMain.AuxiliaryValue *= 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue /= 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue = clMain.ComputedValue + 2397
            clMain.ComputedValue *= clMain.AuxiliaryValue
            clMain.Tax = clMain.ComputedValue + 1007
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (457.48 * clMain.AuxiliaryValue + 2397) / 100

        End If

        If clMain.Amount >= 52552 And clMain.Amount < 250401 Then
            ' Linear zone: Amount 60000 gives 25200 - 8064 = 17136, and EStGrenz is then the
            ' constant slope in percent.
            clMain.Tax = clMain.Amount * 0.42 - 8064
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 42
        End If

        If clMain.Amount >= 250401 Then
            clMain.Tax = clMain.Amount * 0.45 - 15576
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 45
            clMain.Spitzensteuersatz = 45
        End If
        ' With TariffCode 2, UPMLST has already halved the income into Amount. So TaxableIncome
        ' 60000 gives Amount 30000 and Tax 5698*2 = 11396.
        clMain.Tax *= clMain.TariffCode
    End Sub  'UPTAB09


    ''' <summary>
    ''' Extra tax on CompensationPayment and VKAPA (both in cents) is the smaller of two increments
    ''' over a baseline WageTaxPart1. One increment uses the one-fifth method (WageTaxPart2), the
    ''' other ordinary full taxation (WageTaxPart3). All results are in cents, negative VKAPA counts
    ''' as zero, and without a positive sum the three outputs are zeroed.
    ''' </summary>
    Private Shared Sub MVMT()
        '* Prüfung, ob Vorsorgepauschale mit Mindesteinkommen zu berechnen ist
        If clMain.VKAPA < 0 Then clMain.VKAPA = 0  '* NC-1566 *)
        If clMain.CompensationPayment + clMain.VKAPA > 0 Then
            ' The baseline is LSTSO when MSONST produced one; otherwise MOSONST recomputes the tax
            ' without extra payments into LSTOSO.
            If clMain.LSTSO = 0 Then
                '* Berechnung der Lohnsteuer für das verminderte zu versteuernde Jahresein-
                '* kommen VJ (VMT/5) auf Basis der Jahreslohnsteuertabelle. Hierzu Aufruf
                '* des Unterprogramms MOSONST zur Ermittlung von LSTOSO
                MOSONST()
                clMain.WageTaxPart1 = clMain.LSTOSO
            Else
                clMain.WageTaxPart1 = clMain.LSTSO
            End If
            clMain.PensionBaseSpecial = clMain.STERBE + clMain.VKAPA
            clMain.AnnualTaxableGross = clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment + clMain.VKAPA
            ' Inputs are cents: flooring drops fractional cents and dividing by 100 gives euros
            ' with two decimals.
            clMain.AnnualTaxableGross = System.Math.Floor(clMain.AnnualTaxableGross) / 100
            clMain.AnnualTaxablePension = clMain.AnnualPension + clMain.PensionExempt + clMain.VKAPA
            clMain.AnnualTaxablePension = System.Math.Floor(clMain.AnnualTaxablePension) / 100
            MRE4SONST()
            ' VmtIndicator is still 0 from CalculateAnnualWageTax, so this run taxes the extra
            ' amounts in full.
            MLSTJAHR()
            clMain.WageTaxPart3 = clMain.Tax * 100

            ' MZTABFB has just added the current PensionReliefSupplement into TariffAllowance;
            ' this swaps that amount for PensionReliefSupplementOther before the one-fifth run.
            clMain.TariffAllowance = clMain.TariffAllowance - clMain.PensionReliefSupplement + clMain.PensionReliefSupplementOther
            ' Switches MLSTJAHR to its one-fifth branch; the flag is still 1 when this method
            ' returns.
            clMain.VmtIndicator = 1
            MLSTJAHR()
            clMain.WageTaxPart2 = clMain.Tax * 100
            clMain.TaxVariable = clMain.WageTaxPart2 - clMain.WageTaxPart1
            clMain.WageTaxPart3 -= clMain.WageTaxPart1
            ' Example: baseline 500000, one-fifth result 560000 and full result 620000 give
            ' min(60000, 120000) = 60000 cents.
            If clMain.WageTaxPart3 < clMain.TaxVariable Then clMain.TaxVariable = clMain.WageTaxPart3
            If clMain.TaxVariable < 0 Then clMain.TaxVariable = 0
            ' 5.5 percent of TaxVariable, floored to whole cents.
            clMain.SolidarityTaxVariable = System.Math.Floor(clMain.TaxVariable * 5.5 / 100)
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
    End Sub  'MVMT

    ''' <summary>
    ''' Recomputes annual tax from the annual input fields alone, without extra payments, and stores
    ''' it in cents in LSTOSO. The four steps must run in this order because each reads fields the
    ''' previous one sets. It overwrites the annual bases and TariffAllowance left by earlier steps.
    ''' </summary>
    Private Shared Sub MOSONST()
        '* Nettolohnermittlung in Jahreswerten

        clMain.AnnualTaxableGross = clMain.AnnualGrossWage / 100
        clMain.AnnualTaxablePension = clMain.AnnualPension / 100
        clMain.AnnualWageTaxAllowance = clMain.JFREIB / 100
        clMain.AnnualWageTaxAddition = clMain.AnnualAddition / 100

        MRE4()
        MRE4ABZ()
        MZTABFB()
        MLSTJAHR()

        clMain.LSTOSO = clMain.Tax * 100

    End Sub  'MOSONST

    ''' <summary>
    ''' Relief chain used when extra payments are included. After MRE4, the special relief replaces
    ''' PensionRelief before MRE4ABZ reads it. The special supplement then replaces
    ''' PensionReliefSupplement before MZTABFB builds TariffAllowance from it.
    ''' </summary>
    Private Shared Sub MRE4SONST()


        MRE4()
        clMain.PensionRelief = CDbl(clMain.PensionReliefSpecial)
        MRE4ABZ()
        clMain.PensionReliefSupplement = CDbl(clMain.PensionReliefSupplementSpecial)
        MZTABFB()
    End Sub  'MRE4SONST

    Public Shared Sub CalculateAnnualWageTax()
        '* Jahreslohnsteuer nach § 32a EStG

        MRE4JL()
        ' With a zero special base, the special relief values MRE4 computes here contain no extra
        ' pension amount.
        clMain.PensionBaseSpecial = 0
        MRE4()
        MRE4ABZ()
        MZTABFB()
        clMain.VmtIndicator = 0
        MLSTJAHR()
        ' WageTaxAnnual is in euros; AnnualTaxable holds the same value in cents because UPANTEIL
        ' works in cents.
        clMain.WageTaxAnnual = clMain.Tax
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        clMain.WageTaxPeriod = clMain.ANTEIL1

        '* Faktor fuer Ektraktion des Solizuschlages
        If clMain.ChildAllowanceCount > 0 Then
            ' Child allowances enter TariffAllowance only for this recomputation. The resulting
            ' tax becomes the base for solidarity and church tax, while WageTaxPeriod keeps the
            ' tax without them.
            clMain.TariffAllowance += clMain.ChildAllowanceTotal
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If

        ' MSOLZ must run before MSONST, which forces PayPeriod to 1. MVMT must run last because it
        ' reads LSTSO and LSTOSO from MSONST.
        MSOLZ()
        MSONST()
        MVMT()

    End Sub 'CalculateAnnualWageTax


    ''' <summary>
    ''' Converts per-period cent amounts to annual euros. PayPeriod 1 takes them as already annual,
    ''' 2 multiplies by 12, 3 by 360/7 and 4 by 360. Any other PayPeriod leaves the annual fields
    ''' unchanged.
    ''' </summary>
    Private Shared Sub MRE4JL()
        '*        Ueberleitung von Monatsermittlung auf Jahresermittlung

        If (clMain.PayPeriod = 1) Then
            clMain.AnnualTaxableGross = clMain.GrossWage / 100
            clMain.AnnualTaxablePension = clMain.Pension / 100
            clMain.AnnualWageTaxAllowance = clMain.PeriodAllowance / 100
            clMain.AnnualWageTaxAddition = clMain.PeriodAddition / 100
        End If

        If (clMain.PayPeriod = 2) Then
            clMain.AnnualTaxableGross = (clMain.GrossWage * 12) / 100
            clMain.AnnualTaxablePension = (clMain.Pension * 12) / 100
            clMain.AnnualWageTaxAllowance = (clMain.PeriodAllowance * 12) / 100
            clMain.AnnualWageTaxAddition = (clMain.PeriodAddition * 12) / 100
        End If

        If (clMain.PayPeriod = 3) Then
            ' The 360/7 factor yields fractions, so each value is truncated to whole cents before
            ' dividing. Example: 70000 * 360 / 7 = 3600000, giving 36000.00.
            clMain.AnnualTaxableGross = (clMain.GrossWage * 360 / 7)
            clMain.AnnualTaxableGross = Int(clMain.AnnualTaxableGross)
            clMain.AnnualTaxableGross /= 100
            clMain.AnnualTaxablePension = clMain.Pension * 360 / 7
            clMain.AnnualTaxablePension = Int(clMain.AnnualTaxablePension)
            clMain.AnnualTaxablePension = clMain.AnnualTaxablePension / 100
            clMain.AnnualWageTaxAllowance = clMain.PeriodAllowance * 360 / 7
            clMain.AnnualWageTaxAllowance = Int(clMain.AnnualWageTaxAllowance)
            clMain.AnnualWageTaxAllowance = clMain.AnnualWageTaxAllowance / 100
            clMain.AnnualWageTaxAddition = clMain.PeriodAddition * 360 / 7
            clMain.AnnualWageTaxAddition = Int(clMain.AnnualWageTaxAddition)
            clMain.AnnualWageTaxAddition = clMain.AnnualWageTaxAddition / 100
        End If

        If (clMain.PayPeriod = 4) Then
            clMain.AnnualTaxableGross = clMain.GrossWage * 360 / 100
            clMain.AnnualTaxablePension = clMain.Pension * 360 / 100
            clMain.AnnualWageTaxAllowance = clMain.PeriodAllowance * 360 / 100
            clMain.AnnualWageTaxAddition = clMain.PeriodAddition * 360 / 100
        End If
    End Sub  'MRE4JL

    ''' <summary>
    ''' Derives PensionRelief, its supplement and their special variants from TAB1 to TAB3 at an
    ''' index taken from PensionStartYear; the special variants also count PensionBaseSpecial.
    ''' MRE4ALTE always runs afterwards. A zero annual pension zeroes all four values.
    ''' </summary>
    Private Shared Sub MRE4()


        If clMain.AnnualTaxablePension = 0 Then
            clMain.PensionReliefSupplement = 0
            clMain.PensionRelief = 0
            clMain.PensionReliefSupplementSpecial = 0
            clMain.PensionReliefSpecial = 0
        Else
            '* Ermittlung des FVB und des Zuschlags zum FVB (FVBZ)
            If clMain.PensionStartYear < 2006 Then
                clMain.LoopIndexJ = 1
            ElseIf clMain.PensionStartYear < 2040 Then
                clMain.LoopIndexJ = clMain.PensionStartYear - 2004
            Else
                clMain.LoopIndexJ = 36
            End If

            ' PayPeriod 1 prorates the cap and the supplement over PensionMonthCount months and
            ' rounds the supplement up.
            If clMain.PayPeriod = 1 Then
                clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ) / 12 * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = System.Math.Ceiling(clMain.PensionReliefSupplement)
            Else
                clMain.PensionBase = clMain.PensionMonth * 12 + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ)
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' PensionBase in cents times the rate is rounded up, divided by 100 and then capped at
            ' PensionReliefMax, which is prorated for PayPeriod 1.
            clMain.PensionRelief = clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ)
            clMain.PensionRelief = System.Math.Ceiling(clMain.PensionRelief)
            clMain.PensionRelief /= 100

            If clMain.PensionRelief > clMain.PensionReliefMax Then
                clMain.PensionRelief = clMain.PensionReliefMax
            End If
            ' Special relief adds PensionBaseSpecial at the same rate and rounds up to cents. It
            ' is capped at the full TAB2 value, not the prorated maximum.
            clMain.PensionReliefSpecial = clMain.PensionRelief + clMain.PensionBaseSpecial * clMain.TAB1(clMain.LoopIndexJ) / 100
            clMain.PensionReliefSpecial *= 100
            clMain.PensionReliefSpecial = System.Math.Ceiling(clMain.PensionReliefSpecial)
            clMain.PensionReliefSpecial /= 100
            If clMain.PensionReliefSpecial > clMain.TAB2(clMain.LoopIndexJ) Then
                clMain.PensionReliefSpecial = clMain.TAB2(clMain.LoopIndexJ)
            End If
            ' The special supplement is capped by what remains of the combined base after special
            ' relief, then again by TAB3.
            clMain.PensionReliefSupplementMaxSpecial = (clMain.PensionBase + clMain.PensionBaseSpecial) / 100 - clMain.PensionReliefSpecial
            clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplement + clMain.PensionBaseSpecial / 100
            clMain.PensionReliefSupplementSpecial = System.Math.Ceiling(clMain.PensionReliefSupplementSpecial)
            If clMain.PensionReliefSupplementSpecial > clMain.PensionReliefSupplementMaxSpecial Then
                clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplementMaxSpecial
            End If
            If clMain.PensionReliefSupplementSpecial > clMain.TAB3(clMain.LoopIndexJ) Then
                clMain.PensionReliefSupplementSpecial = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' The ordinary supplement may not exceed the pension base left after PensionRelief; it
            ' is rounded up only when this cap applies.
            clMain.PensionReliefSupplementMax = clMain.PensionBase / 100 - clMain.PensionRelief
            If clMain.PensionReliefSupplement > clMain.PensionReliefSupplementMax Then
                clMain.PensionReliefSupplement = clMain.PensionReliefSupplementMax
                clMain.PensionReliefSupplement = System.Math.Ceiling(clMain.PensionReliefSupplement)
            End If
        End If
        MRE4ALTE()
    End Sub  'MRE4

    ''' <summary>
    ''' ALTER1 of zero gives no age relief. Otherwise the rate TAB4 applies to gross wage minus
    ''' pension part, at an index from AgeReliefStartYear mapped as in MRE4. The result is rounded
    ''' up to cents and capped at TAB5.
    ''' </summary>
    Private Shared Sub MRE4ALTE()

        If clMain.ALTER1 = 0 Then
            clMain.ALTE = 0
        Else
            '* Altersentlastungsbetrag
            If clMain.AgeReliefStartYear < 2006 Then
                clMain.LoopIndexK = 1
            ElseIf clMain.AgeReliefStartYear < 2040 Then
                clMain.LoopIndexK = clMain.AgeReliefStartYear - 2004
            Else
                clMain.LoopIndexK = 36
            End If
            clMain.AssessmentBase = clMain.AnnualTaxableGross - clMain.AnnualTaxablePension
            clMain.ALTE = clMain.AssessmentBase * clMain.TAB4(clMain.LoopIndexK)
            clMain.ALTE *= 100
            clMain.ALTE = System.Math.Ceiling(clMain.ALTE)
            clMain.ALTE /= 100
            clMain.HBALTE = clMain.TAB5(clMain.LoopIndexK)
            If clMain.ALTE > clMain.HBALTE Then clMain.ALTE = clMain.HBALTE
        End If
    End Sub  'MRE4ALTE

    ''' <summary>
    ''' Builds three bases, each floored at zero. TaxableGrossWage also deducts the allowance and
    ''' adds the addition. TaxableGrossWagePension omits both and feeds UPEVP and MVSP.
    ''' TaxablePension is pension after its relief.
    ''' </summary>
    Private Shared Sub MRE4ABZ()

        '*        Jahresarbeitslohn nach Abzug der Freibeträge
        clMain.TaxableGrossWage = clMain.AnnualTaxableGross - clMain.PensionRelief - clMain.ALTE - clMain.AnnualWageTaxAllowance + clMain.AnnualWageTaxAddition

        If (clMain.TaxableGrossWage < 0) Then clMain.TaxableGrossWage = 0
        clMain.TaxableGrossWagePension = clMain.AnnualTaxableGross - clMain.PensionRelief - clMain.ALTE
        If (clMain.TaxableGrossWagePension < 0) Then clMain.TaxableGrossWagePension = 0
        clMain.TaxablePension = clMain.AnnualTaxablePension - clMain.PensionRelief
        If (clMain.TaxablePension < 0) Then clMain.TaxablePension = 0
    End Sub  'MRE4ABZ

    ''' <summary>
    ''' Builds TariffAllowance from the lump sums and sets TariffCode and ChildAllowanceTotal per
    ''' TaxClass. Only class 3 gets TariffCode 2, and only class 2 sets SingleParentAllowance.
    ''' </summary>
    Private Shared Sub MZTABFB()

        '*        Ermittlung des Arbeitnehmer-Pauschbetrags
        clMain.EmployeeLumpSum = 0
        ' The supplement is cut to the taxable pension, so it never exceeds it.
        If clMain.TaxablePension >= 0 Then
            If clMain.TaxablePension < clMain.PensionReliefSupplement Then clMain.PensionReliefSupplement = clMain.TaxablePension
        End If
        If clMain.TaxClass < 6 Then
            If (clMain.TaxablePension > 0) Then
                ' The pension lump sum is what remains after the supplement, at most 102. Example:
                ' TaxablePension 80 with supplement 30 gives 50.
                If clMain.TaxablePension - clMain.PensionReliefSupplement < 102 Then
                    clMain.EmployeeLumpSum = clMain.TaxablePension - clMain.PensionReliefSupplement
                Else
                    clMain.EmployeeLumpSum = 102
                End If
            End If
        Else
            clMain.PensionReliefSupplement = 0
            clMain.PensionReliefSupplementSpecial = 0
        End If

        If (clMain.TaxClass < 6) Then
            ' The wage lump sum covers the non-pension part, up to 920, rounded up. Example:
            ' TaxableGrossWage 600 and TaxablePension 0 add 600; at 5000 only 920 is added.
            If (clMain.TaxableGrossWage > clMain.TaxablePension) Then
                If (clMain.TaxableGrossWage - clMain.TaxablePension < 920) Then
                    clMain.EmployeeLumpSum = (clMain.EmployeeLumpSum + clMain.TaxableGrossWage) - clMain.TaxablePension
                    clMain.EmployeeLumpSum = System.Math.Ceiling(clMain.EmployeeLumpSum)
                Else
                    clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 920
                End If
            End If
        End If

        '*        Berechnung der Freibeträge für Kinder

        clMain.TariffCode = 1
        If clMain.TaxClass = 1 Then
            clMain.SpecialExpensesLumpSum = 36
            ' Child amounts are 6024 per counted child in classes 1 to 3 and 3012 in class 4;
            ' classes 5 and 6 get none.
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 6024
        ElseIf clMain.TaxClass = 2 Then
            clMain.SingleParentAllowance = 1308
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 6024
        ElseIf clMain.TaxClass = 3 Then
            clMain.TariffCode = 2
            clMain.SpecialExpensesLumpSum = 72
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 6024
        ElseIf clMain.TaxClass = 4 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 3012
        Else
            clMain.ChildAllowanceTotal = 0
        End If
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement
    End Sub  'MZTABFB

    ''' <summary>
    ''' Computes annual tax into Tax from TaxableGrossWage minus TariffAllowance minus
    ''' InsuranceLumpSum. Classes 5 and 6 get no insurance lump sum. With VmtIndicator 1, the extra
    ''' payments (cents, hence /100) are taxed by the one-fifth method.
    ''' </summary>
    Private Shared Sub MLSTJAHR()
        '*         Jahreslohnsteuer

        '*        Ermittlung der Steuer nach § 39b Abs. 2 Satz 7 und Abs. 3 für den
        '*        sonstigen Bezug und einen Jahresarbeitslohn ohne sonstige Bezüge

        If clMain.TaxClass < 5 Then
            UPEVP()
        Else
            clMain.InsuranceLumpSum = 0
        End If

        ' §39b Abs 3 Satz 9
        '         Sonderberechnung bei Versorgungsbezuegen 
        If clMain.VmtIndicator = 0 Then
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
            UPMLST()
        Else
            '*
            '*        Sonderberechnung bei sonstigen Bezuegen zum Arbeitslohn
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum - clMain.CompensationPayment / 100 - clMain.VKAPA / 100
            ' If ordinary income without the extras is negative, one fifth of the total is taxed,
            ' truncated to cents, and the tax is multiplied by 5.
            If (clMain.TaxableIncome < 0) Then
                clMain.TaxableIncome = clMain.TaxableIncome + clMain.CompensationPayment / 100 + clMain.VKAPA / 100
                clMain.TaxableIncome = clMain.TaxableIncome / 5
                clMain.TaxableIncome *= 100
                clMain.TaxableIncome = System.Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                clMain.Tax *= 5
            Else
                ' Otherwise tax on the base is kept in STOVMT, one fifth of the extras is added
                ' ((C+V)/500 is cents/100/5), and the difference is multiplied by 5. Example: base
                ' tax 5000 and 5300 with the fifth give 5000 + 300*5 = 6500.
                UPMLST()
                clMain.STOVMT = clMain.Tax
                clMain.TaxableIncome += (clMain.CompensationPayment + clMain.VKAPA) / 500
                clMain.TaxableIncome *= 100
                clMain.TaxableIncome = System.Math.Floor(clMain.TaxableIncome) / 100
                UPMLST()
                clMain.Tax = (clMain.Tax - clMain.STOVMT) * 5 + clMain.STOVMT
            End If 'If (ZVE < 0) Then
        End If '*    Ende IF (KENNVMT = 0)
    End Sub  'MLSTJAHR

    ''' <summary>
    ''' Income below 1 counts as zero. Otherwise it is divided by TariffCode and floored into
    ''' Amount. Classes below 5 then use UPTAB09 and classes 5 and 6 use MST56.
    ''' </summary>
    Private Shared Sub UPMLST()
        ' Java Programm stimmt NC-1566
        If clMain.TaxableIncome < 1 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            clMain.Amount = clMain.TaxableIncome / clMain.TariffCode
            clMain.Amount = System.Math.Floor(clMain.Amount)
        End If
        If (clMain.TaxClass < 5) Then
            UPTAB09()
        Else
            MST56()
        End If
    End Sub  'UPMLST

    ''' <summary>
    ''' InsuranceLumpSum becomes the larger of InsuranceLumpSumN and the minimum from MVSP. Part 1
    ''' applies only when PensionInsuranceStatus is not positive: 36 percent, then 9.95 percent,
    ''' truncated to cents each time. Part 2 is 11 percent truncated, capped at 1500*TariffCode.
    ''' Example: base 30000, TariffCode 1 gives 1074.60 + 1500 = 2574.60, rounded up to 2575.
    ''' </summary>
    Private Shared Sub UPEVP()

        If clMain.PensionInsuranceStatus > 0 Then
            clMain.InsuranceLumpSum1 = 0
        Else
            ' Beitragsbemessungsgrenze wird beachtet
            ' NC-1697
            If clMain.TaxableGrossWagePension > 64800 Then clMain.TaxableGrossWagePension = 64800
            clMain.InsuranceLumpSum1 = 0.36 * clMain.TaxableGrossWagePension
            clMain.InsuranceLumpSum1 *= 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 /= 100
            clMain.InsuranceLumpSum1 *= 0.0995
            clMain.InsuranceLumpSum1 *= 100
            clMain.InsuranceLumpSum1 = Int(clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 /= 100
        End If
        clMain.InsuranceLumpSum2 = 0.11 * clMain.TaxableGrossWagePension
        clMain.InsuranceLumpSum2 *= 100
        clMain.InsuranceLumpSum2 = Int(clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 /= 100
        clMain.MaxInsuranceDeduction = 1500 * clMain.TariffCode
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2
        clMain.InsuranceLumpSumN = System.Math.Ceiling(clMain.InsuranceLumpSumN)

        ' Prüfung auf Mindestversorgungspauschale
        MVSP()
        ' MVSP has already set InsuranceLumpSum, so this keeps the larger value.
        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
    End Sub  'UPEVP

    ''' <summary>
    ''' VSPO is 20 percent of TaxableGrossWagePension truncated to cents, and every limit scales
    ''' with TariffCode. With PensionInsuranceStatus 1 the result is min(VSPO, 1134*TariffCode);
    ''' otherwise UMVSP decides.
    ''' </summary>
    Private Shared Sub MVSP()

        clMain.VSPO = clMain.TaxableGrossWagePension * 0.2
        '* kein Abzug von zu versteuerndem Jahresarbeitslohn
        clMain.VSPO *= 100
        clMain.VSPO = Int(clMain.VSPO)
        clMain.VSPO /= 100
        clMain.InsuranceLumpSumPrevious = 3068 * clMain.TariffCode
        clMain.InsuranceLumpSumMax1 = 1334 * clMain.TariffCode
        clMain.InsuranceLumpSumMax2 = 667 * clMain.TariffCode
        clMain.InsuranceLumpSumShort = 1134 * clMain.TariffCode
        ' NC-1723 Kurzfristig Beschäftigte
        If clMain.PensionInsuranceStatus = 1 Then
            If (clMain.VSPO > clMain.InsuranceLumpSumShort) Then
                clMain.InsuranceLumpSum = clMain.InsuranceLumpSumShort
            Else
                clMain.InsuranceLumpSum = clMain.VSPO
                clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
            End If
        Else
            ' Minderung für Anwendung der Tals 3 gemäss BMF lt NC-1566
            UMVSP()
        End If
    End Sub  'MVSP

    ''' <summary>
    ''' Tax for classes 5 and 6 on Amount, built from UP56 at capped points plus linear rates above
    ''' them.
    ''' </summary>
    Private Shared Sub MST56()
		
		'       ZX stat. X zur Berechnung ST5/6 Klasse V/VI
        clMain.TaxRoundedX = clMain.Amount '       = X stat. B. d. Lohnsteuer
        ' Above 26276, tax is UP56 at 26276 plus 42 percent of the excess. Above 200320, it is
        ' UP56 at 26276 plus 73098.48 plus 45 percent of the excess over 200320, truncated.
        If (clMain.TaxRoundedX > 26276) Then
            clMain.TaxRounded = 26276
            UP56()
            If (clMain.TaxRoundedX > 200320) Then
                clMain.Tax += 73098.48
                clMain.Tax += (clMain.TaxRoundedX - 200320) * 0.45
                clMain.Tax = Int(clMain.Tax)
            Else
                clMain.Tax += (clMain.TaxRoundedX - 26276) * 0.42
                clMain.Tax = Int(clMain.Tax)
            End If
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            ' Between 9225 and 26276, the smaller of UP56 at X and UP56 at 9225 plus 42 percent of
            ' the excess is used.
            If (clMain.TaxRoundedX > 9225) Then
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 9225
                UP56()
                clMain.HOCH = clMain.Tax + (clMain.TaxRoundedX - 9225) * 0.42
                clMain.HOCH = Int(clMain.HOCH)
                If (clMain.HOCH < clMain.VERGL) Then
                    clMain.Tax = clMain.HOCH
                Else
                    clMain.Tax = clMain.VERGL
                End If
            End If
        End If
    End Sub  'MST56

    ''' <summary>
    ''' Tax is the larger of 14 percent of TaxRounded (truncated) and twice the gap between tariff
    ''' tax at 1.25 and 0.75 times TaxRounded. Example: 20000 gives T(25000) = 4171 and T(15000) =
    ''' 1461, so DIFF is 5420, above MIST 2800, and Tax is 5420.
    ''' </summary>
    Private Shared Sub UP56()

        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount *= 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount /= 100
        UPTAB09()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount *= 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount /= 100
        UPTAB09()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        clMain.MIST = clMain.TaxRounded * 0.14
        clMain.MIST = Int(clMain.MIST)
        If (clMain.MIST > clMain.DIFF) Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If
    End Sub  'UP56

    ''' <summary>
    ''' Above 972*TariffCode, the surcharge is the smaller of 5.5 percent (truncated to cents) and
    ''' 20 percent of the excess. Example: base 1000 gives 55.00 versus 5.60, so 560 cents and a
    ''' monthly share of 46. The church base is the period share of AnnualAssessmentBase whatever
    ''' its size.
    ''' </summary>
    Private Shared Sub MSOLZ()

        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If (clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount) Then
            clMain.SolidarityAnnual = clMain.AnnualAssessmentBase * 5.5
            clMain.SolidarityAnnual = Int(clMain.SolidarityAnnual)
            clMain.SolidarityAnnual /= 100
            clMain.SOLZMIN = (clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20 / 100
            If (clMain.SOLZMIN < clMain.SolidarityAnnual) Then
                clMain.SolidarityAnnual = clMain.SOLZMIN
            End If
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100 '         C: Sprungstelle !! Pennys gehen verloren
            UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else
            clMain.SolidarityTaxPeriod = 0
        End If
        If (clMain.ChurchTaxFlag > 0) Then
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub  'MSOLZ

    ''' <summary>
    ''' The limit is 3068*TariffCode minus 16 percent of the base, floored at 0, and VSPO within it
    ''' is used truncated. Above it, the excess counts fully up to 1334*TariffCode, and half of the
    ''' rest, rounded up to cents, counts up to 667*TariffCode. Example: base 20000 gives limit 0,
    ''' and VSPO 4000 gives 1334 + min(1333, 667) = 2001.
    ''' </summary>
    Private Shared Sub UMVSP()

        clMain.InsuranceLumpSumPrevious -= clMain.TaxableGrossWagePension * 0.16
        If clMain.InsuranceLumpSumPrevious < 0 Then clMain.InsuranceLumpSumPrevious = 0
        If clMain.VSPO > clMain.InsuranceLumpSumPrevious Then
            clMain.InsuranceLumpSum = clMain.InsuranceLumpSumPrevious
            clMain.VSPREST = clMain.VSPO - clMain.InsuranceLumpSumPrevious
            If (clMain.VSPREST > clMain.InsuranceLumpSumMax1) Then
                clMain.InsuranceLumpSum += clMain.InsuranceLumpSumMax1
                clMain.VSPREST = (clMain.VSPREST - clMain.InsuranceLumpSumMax1) / 2
                clMain.VSPREST *= 100
                clMain.VSPREST = System.Math.Ceiling(clMain.VSPREST)
                clMain.VSPREST /= 100
                If clMain.VSPREST > clMain.InsuranceLumpSumMax2 Then
                    clMain.InsuranceLumpSum += clMain.InsuranceLumpSumMax2
                    clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
                Else
                    clMain.InsuranceLumpSum += clMain.VSPREST
                    clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
                End If
            Else
                clMain.InsuranceLumpSum += clMain.VSPREST
                clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
            End If
        Else
            clMain.InsuranceLumpSum = clMain.VSPO
            clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum)
        End If
    End Sub  'UMVSP

    ''' <summary>
    ''' Splits AnnualTaxable (cents) into a period share. ANTEIL1 truncates, while ANTEIL2 adds just
    ''' under one before truncating. Example, PayPeriod 2: 100000 gives 8333 and 8334. Other
    ''' PayPeriod values leave both unchanged.
    ''' </summary>
    Private Shared Sub UPANTEIL()

        If (clMain.PayPeriod = 1) Then
            clMain.ANTEIL1 = clMain.AnnualTaxable
            clMain.ANTEIL2 = clMain.AnnualTaxable
        End If

        If (clMain.PayPeriod = 2) Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 12
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable / 12 + 0.999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If

        If (clMain.PayPeriod = 3) Then
            clMain.ANTEIL1 = clMain.AnnualTaxable * 7 / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable * 7 / 360 + 0.9999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If

        If (clMain.PayPeriod = 4) Then
            clMain.ANTEIL1 = clMain.AnnualTaxable / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable / 360 + 0.9999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
    End Sub  'UPANTEIL

    Private Shared Sub MSONST()

        ' From here on MRE4 prorates pension relief over PensionMonthCount months, and PayPeriod
        ' stays 1 after the run, so the per-period results must be taken before this call.
        clMain.PayPeriod = 1

        ' A zero month count becomes 12, so the prorated relief in MRE4 covers a full year.
        If clMain.PensionMonthCount = 0 Then clMain.PensionMonthCount = 12

        ' Extra tax on SONSTB is the tax with SONSTB minus the tax without it (LSTOSO), in cents
        ' and floored at zero. Its solidarity part is 5.5 percent truncated. A zero SONSTB zeroes
        ' all four outputs.
        If clMain.SONSTB = 0 Then
            clMain.LSTSO = 0
            clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = 0
            clMain.ChurchTaxBaseSpecial = 0
        Else
            MOSONST()
            ' After the baseline, the annual bases are rebuilt to include SONSTB and
            ' PensionExempt. STERBE becomes the special pension base for MRE4SONST.
            clMain.AnnualTaxableGross = (clMain.AnnualGrossWage + clMain.SONSTB) / 100
            clMain.AnnualTaxablePension = (clMain.AnnualPension + clMain.PensionExempt) / 100
            clMain.PensionBaseSpecial = clMain.STERBE
            MRE4SONST()
            MLSTJAHR()
            clMain.LSTSO = clMain.Tax * 100

            clMain.TaxSupplement = clMain.LSTSO - clMain.LSTOSO
            If clMain.TaxSupplement < 0 Then clMain.TaxSupplement = 0

            clMain.SolidarityTaxSpecial = Int(clMain.TaxSupplement * 5.5 / 100)

            If clMain.ChurchTaxFlag > 0 Then
                clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement
            Else
                clMain.ChurchTaxBaseSpecial = 0
            End If
        End If
    End Sub  'MSONST

End Class
