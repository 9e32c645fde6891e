''' <summary>
''' Computes annual and per-period wage tax, solidarity and church-tax bases, and tax on other and
''' compensation payments from wage and pension inputs. No method takes parameters; every step reads
''' and writes shared fields on clMain, so the order of calls decides each result.
''' CalculateMonthlyWageTax annualizes the period inputs, derives pension and age reliefs, taxable
''' wage and allowances, and calls MLSTJAHR. MLSTJAHR runs UPEVP/MVSP and then UPMLST, which picks
''' UPTAB10 or MST56. It then scales results back to the period with UPANTEIL and runs MSOLZ, MSONST
''' and MVMT in that order. Helpers overwrite shared fields such as Tax, Amount, PayPeriod and
''' TaxableGrossWagePension, so later steps see values left by earlier ones.
''' </summary>
Public Class cl2011Dezember
    '-------------------------------------------------------------------------------
    ' FUP UPTAB10 (ohne Progressionsvorbehalt)
    ' ==================================== 
    ' Quellcode 2011
    ' Berücksichtigung der Progression > 250.000 € ab VZ 2011
    '=====================================================================================
    Private Shared Sub UPTAB10()
        '********************************************************************************************
        '    Ermittlung der Einkommensteuer 'ST' in EURO aus dem zu versteuernden Einkommen 'X'
        '***********************************************************************************************
        clMain.Spitzensteuersatz = 42
        ' UPTAB10 reads Amount in euros (floored by UPMLST, or truncated to cents by UP56) and
        ' leaves the result in Tax. The five bands are contiguous, so each Amount falls into
        ' exactly one. Spitzensteuersatz is reset to 42 on every call and raised only in the top
        ' band.
        If clMain.Amount < 8005 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
        End If
        ' Quadratic band: y is the euro excess over 8004 in units of 10000. Example Amount 10004:
        ' y = 0.2, ComputedValue = 0.2*912.17+1400 = 1582.434, Tax = 1582.434*0.2 = 316.49,
        ' truncated to 316. EStGrenz is the derivative of that quadratic as a percentage:
        ' (364.868+1400)/100 = 17.65.
        If clMain.Amount >= 8005 And clMain.Amount < 13470 Then
            clMain.AuxiliaryValue = (clMain.Amount - 8004) / 10000
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            ' Truncating y to six decimals first keeps floating-point noise in the division from
            ' changing the truncated tax.
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 912.17
            clMain.ComputedValue = clMain.ComputedValue + 1400
            clMain.Tax = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (1824.34 * clMain.AuxiliaryValue + 1400) / 100
        End If
        ' Second quadratic band on top of a fixed 1038. Example Amount 23469: y = 1.0,
        ' (228.74+2397)*1 = 2625.74, +1038 = 3663.74, Tax 3663; EStGrenz = (457.48+2397)/100 =
        ' 28.54.
        If clMain.Amount >= 13470 And clMain.Amount < 52882 Then
            clMain.AuxiliaryValue = (clMain.Amount - 13469) / 10000
            clMain.AuxiliaryValue = clMain.AuxiliaryValue * 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue = clMain.AuxiliaryValue / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue = clMain.ComputedValue + 2397
            clMain.ComputedValue = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = clMain.ComputedValue + 1038
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (457.48 * clMain.AuxiliaryValue + 2397) / 100
        End If
        ' Zurueck zum Alttarif   
        If clMain.Amount >= 52882 And clMain.Amount < 250731 Then
            ' Linear band. Example Amount 100000: 42000-8172 = 33828; EStGrenz is the flat 42.
            clMain.Tax = clMain.Amount * 0.42 - 8172
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 42
        End If
        ' Ab 250.730 Euro wurde der Progressionsvorbehalt eingeführt!
        If clMain.Amount >= 250731 Then
            ' Top linear band. Example Amount 300000: 135000-15694 = 119306. This is the only
            ' branch that raises Spitzensteuersatz.
            clMain.Tax = clMain.Amount * 0.45 - 15694
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 45
            clMain.Spitzensteuersatz = 45
        End If
        ' TariffCode is 2 only for TaxClass 3 (set in MZTABFB) and 1 otherwise. UPMLST divided
        ' Amount by it, so class 3 taxes half the income and doubles the result.
        clMain.Tax = clMain.Tax * clMain.TariffCode
    End Sub
    '************************************************************************************
    ' SUB MVMT
    ' -------
    ' FAP MZALT(
    ' FAP MRE4(
    ' FAP MRE4ALTE(
    ' FAP MRE4ABZ(
    ' FAP LSTJAHR(
    ' FAP MZTABFB(
    ' FAP MVSP(
    ' FAP MST56(
    ' FAP MST, MSTOVMT
    '************************************************************************************ 
    Private Shared Sub MVMT()
        ' MVMT taxes CompensationPayment and VKAPA (cents) as a difference between two annual tax
        ' runs. A negative VKAPA is clamped so it cannot reduce the sum tested below.
        If clMain.VKAPA < 0 Then clMain.VKAPA = 0
        ' With nothing to tax, the else branch zeroes all three outputs and skips every
        ' recomputation.
        If clMain.CompensationPayment + clMain.VKAPA > 0 Then
            ' --------------------------------------------------------------------------------
            ' Berechnung der Einkommensteuer auf die 'SONSTIGEN BEZÜGE' als 'Lohnsteuer von 
            ' den laufenden Bezügen' , wenn erhalten                                  
            ' --------------------------------------------------------------------------------
            If clMain.LSTSO = 0 Then
                ' LSTSO is zero when MSONST found no SONSTB. The baseline tax without other
                ' payments is then computed here. VmtIndicator is still 0 at this point, so
                ' MOSONST's MLSTJAHR takes the ordinary branch.
                MOSONST()
                clMain.WageTaxPart1 = clMain.LSTOSO
            Else
                ' Otherwise the baseline is the tax including other payments that MSONST left in
                ' LSTSO. Both sources are in cents.
                clMain.WageTaxPart1 = clMain.LSTSO
            End If
            ' -------------------------------------------------------------------------------
            ' Ermittlung des Jahresarbeitslohns 'ZRE4J' ohne sonstigen Bezug, ohne 
            ' Weihnachtsgeld Versorgungsbezug, aber einschl. Vergütung für mehrjährige
            ' Tätigkeit                                 
            ' -----------------------------------------------------------------------------
            clMain.PensionBaseSpecial = clMain.STERBE + clMain.VKAPA
            'Anfang Rundungsvorschrift R39b.5
            clMain.AnnualTaxableGross = (clMain.AnnualGrossWage + clMain.SONSTB + clMain.CompensationPayment + clMain.VKAPA)
            ' Inputs are in cents: flooring before dividing by 100 truncates to whole cents.
            ' Example 5000050.7 becomes 5000050, which is 50000.50 euros.
            clMain.AnnualTaxableGross = Math.Floor(clMain.AnnualTaxableGross) / 100
            ' The pension side includes PensionExempt and VKAPA. Together with PensionBaseSpecial
            ' = STERBE + VKAPA, MRE4 gives VKAPA its share of relief.
            clMain.AnnualTaxablePension = clMain.AnnualPension + clMain.PensionExempt + clMain.VKAPA
            clMain.AnnualTaxablePension = Math.Floor(clMain.AnnualTaxablePension) / 100
            'Ende
            ' ------------------------------------------------------------------------------
            ' 2013-12-10 Folgende Berechnungen unverändert aus PAP übernommen
            ' ------------------------------------------------------------------------------
            ' Die Variable ZRE4VP wird in PROC MRE4ABZ gesetzt !? 
            ' PROC MVSP nimmt aber auf  ZRE4VP Bezug, deshalb jetzt nach MRE4ABZ
            ' ------------------------------------------------------------------------------
            clMain.VmtIndicator = 2          ' Berechnung des maßgebenden Jahresarbeitslohns
            ' With VmtIndicator 2, MRE4SONST's MRE4ABZ also subtracts ENTSCH, and MLSTJAHR taxes
            ' the full income without the fifth rule. WageTaxPart3 keeps that full-rate tax in
            ' cents.
            MRE4SONST()          ' einschließlich sonstiger Bezüge 
            MLSTJAHR()
            clMain.WageTaxPart3 = clMain.Tax * 100
            ' MRE4ABZ rebuilds TaxableGrossWagePension from AnnualTaxableGross, undoing the caps
            ' UPEVP and MVSP applied in place. The entries therefore have to be subtracted again
            ' on the next line.
            MRE4ABZ()            ' Begrenztes VBEZ für Vorsorgepauschale
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 - clMain.SONSTENT / 100
            ' VmtIndicator 1 makes MLSTJAHR take CompensationPayment and VKAPA out of the income
            ' and tax them at five times the tax on one fifth.
            clMain.VmtIndicator = 1          ' Berechnung des maßgebenden Jahresarbeitslohns
            ' ohne sonstige Bezüge, aber einschließlich Vergütung
            MLSTJAHR()           ' für mehrjährige Tätigkeit 
            ' WageTaxPart2 is the tax under the fifth rule, in cents.
            clMain.WageTaxPart2 = clMain.Tax * 100
            ' The increase over the baseline is then limited by the following comparison to the
            ' full-rate increase WageTaxPart3−WageTaxPart1. Example: Part1 500000, Part2 620000,
            ' Part3 590000 gives 120000 capped to 90000.
            clMain.TaxVariable = clMain.WageTaxPart2 - clMain.WageTaxPart1    ' Berechnung der Lohnsteuer für den maßgebenden
            ' Jahresarbeitslohn einschl. sonstiger Bezüge
            ' abzgl Jahressteuer auf den maßasbenden
            clMain.WageTaxPart3 = clMain.WageTaxPart3 - clMain.WageTaxPart1   ' Jahresarbeitslohn ohne sonstige Bezüge
            ' jedoch einschließlich der Vergütung für  
            ' mehrjährige Tätigkeit
            ' Berechnung der Lohnsteuer für die mehrjährigen Tätigkeit
            ' STV=ANZ. Prozent des zu versteuernden halben Jahresbetrages de sonstigen 
            ' Bezuege(LST3=LSTON(01)*100)
            If clMain.WageTaxPart3 < clMain.TaxVariable Then clMain.TaxVariable = clMain.WageTaxPart3
            ' A negative difference yields no tax. A positive one is scaled by ScalingFactor and
            ' floored to whole euros while kept in cents, so 90050 becomes 90000.
            If clMain.TaxVariable < 0 Then
                clMain.TaxVariable = 0
                ' Berechnung der Lohnsteuer und Soli auf sonstige Bezüge
                ' Bemessungsgrundlage für Kirchensteuer 'BKV'
            Else
                clMain.TaxVariable = clMain.TaxVariable * clMain.ScalingFactor
                clMain.TaxVariable = Math.Floor(clMain.TaxVariable / 100) * 100 '(Abrunden            Abschluss 07/2015 A17.2(2))
            End If
            ' 5.5 percent, floored to whole cents: 90000 gives 4950.
            clMain.SolidarityTaxVariable = Math.Floor(clMain.TaxVariable * 5.5 / 100)
            ' The church-tax base is the scaled tax itself, but only when ChurchTaxFlag is
            ' positive.
            If clMain.ChurchTaxFlag > 0 Then clMain.ChurchTaxBaseLevy = clMain.TaxVariable Else clMain.ChurchTaxBaseLevy = 0
        Else
            ' Resetting these outputs keeps values from an earlier run from leaking into this one.
            clMain.TaxVariable = 0
            clMain.SolidarityTaxVariable = 0
            clMain.ChurchTaxBaseLevy = 0
        End If
    End Sub
    '************************************************************************
    '  FUP MOSONST
    ' ============
    ' FAP MRE4(
    ' FAP MRE4ABZ(
    ' FAP MZTABFB(
    ' FAP MLSTJAHR
    '***********************************************************************
    Private Shared Sub MOSONST()
        'Anfang Rundungsvorschrift R39b.5
        clMain.AnnualTaxableGross = clMain.AnnualGrossWage / 100
        ' MOSONST recomputes annual tax without other payments, from the yearly fields. Amounts
        ' are in cents, so dividing by 100 gives euros.
        clMain.AnnualTaxablePension = clMain.AnnualPension / 100
        'Ende
        clMain.AnnualWageTaxAllowance = clMain.JFREIB / 100
        ' These allowance fields stay set after MOSONST returns. MRE4SONST, called next by MSONST,
        ' does not reset them and relies on these values.
        clMain.AnnualWageTaxAddition = clMain.AnnualAddition / 100
        ' MRE4 must run before MRE4ABZ, and MRE4ABZ before MZTABFB, because each reads fields the
        ' previous one writes.
        MRE4()
        MRE4ABZ()
        ' MRE4ABZ reset TaxableGrossWagePension to the full gross, so GrossWageEntry has to be
        ' subtracted after each call.
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 '14.06.2011
        ' MZTABFB caps the pension supplement and builds TariffAllowance, which MLSTJAHR subtracts
        ' next.
        MZTABFB()
        MLSTJAHR()
        ' LSTOSO keeps this baseline in cents. MSONST and MVMT compare their higher-income taxes
        ' against it.
        clMain.LSTOSO = clMain.Tax * 100
    End Sub
    '**************************************************************************
    ' PROC MRE4SONST
    ' ---------------
    ' FAP MRE4(
    ' FAP MRE4ABZ(
    ' FAP MZTABFB(
    '****************************************************************************
    Private Shared Sub MRE4SONST()
        ' MRE4 computes both the ordinary and the Special reliefs. MRE4SONST then uses the Special
        ' ones, which include the share for PensionBaseSpecial.
        MRE4()
        ' Swapping in the Special relief before MRE4ABZ lets TaxableGrossWage and TaxablePension
        ' reflect PensionBaseSpecial.
        clMain.PensionRelief = clMain.PensionReliefSpecial
        MRE4ABZ()
        ' After this the Special supplement replaces the ordinary one, so that MZTABFB caps it and
        ' adds it into TariffAllowance.
        clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.GrossWageEntry / 100 - clMain.SONSTENT / 100
        'Anfang Rundungsvorschrift R39b.2(4)
        clMain.PensionReliefSupplement = clMain.PensionReliefSupplementSpecial
        '        Ende
        MZTABFB()
    End Sub
    ' SUB CalculateMonthlyWageTax
    ' ========
    ' FUP MRE4JL
    ' FUP MRE4
    ' FUP MRE4ALTE
    ' FUP MRE4ABZ
    ' FUP MZTABFB
    ' FUP LSTJAHR
    ' FUP UPANTEIL
    ' FUP MSOLZ
    ' FUP MSONST
    ' FUP MVMT
    '**********************************************************************************
    Public Shared Sub CalculateMonthlyWageTax()
        ' MRE4JL converts the period inputs (cents) into annual euros for the pay period and sets
        ' ScalingFactor when the factor flag is off.
        MRE4JL()
        ' Clearing these two fields makes MRE4 add no special relief and makes MLSTJAHR take its
        ' ordinary branch. MVMT may have left them set on a previous call.
        clMain.PensionBaseSpecial = 0
        clMain.VmtIndicator = 0
        MRE4()
        MRE4ABZ()
        MZTABFB()
        MLSTJAHR()
        ' Tax is in whole euros. WageTaxAnnual scales it by ScalingFactor, and AnnualTaxable holds
        ' it in cents for UPANTEIL.
        clMain.WageTaxAnnual = clMain.Tax * clMain.ScalingFactor
        clMain.AnnualTaxable = clMain.WageTaxAnnual * 100
        UPANTEIL()
        ' ANTEIL1 is the period share rounded down.
        clMain.WageTaxPeriod = clMain.ANTEIL1
        ' The child allowance is added only for this second run. That run feeds
        ' AnnualAssessmentBase for solidarity and church tax and leaves WageTaxPeriod unchanged.
        If clMain.ChildAllowanceCount > 0 Then
            clMain.TariffAllowance = clMain.TariffAllowance + clMain.ChildAllowanceTotal

            ' Rerunning MRE4ABZ restores TaxableGrossWagePension, which UPEVP and MVSP capped in
            ' place during the first MLSTJAHR.
            MRE4ABZ()
            MLSTJAHR()
            clMain.AnnualAssessmentBase = clMain.Tax * clMain.ScalingFactor
        Else
            clMain.AnnualAssessmentBase = clMain.WageTaxAnnual
        End If
        ' MSOLZ must run while PayPeriod still holds the caller's value. MSONST next forces
        ' PayPeriod to 1, which stays in effect for MVMT and any later call.
        MSOLZ()
        MSONST()
        ' MVMT reads LSTSO and LSTOSO left by MSONST, so it has to come last.
        MVMT()
    End Sub
    '*******************************************************************************
    ' FUP MRE4JL
    ' ==========
    ' FAP MRE4(
    '******************************************************************************
    Private Shared Sub MRE4JL()
        ' PayPeriod 1 is annual: cents are just converted to euros. A PayPeriod outside 1..4
        ' leaves the annual fields as they were.
        If clMain.PayPeriod = 1 Then
            clMain.AnnualTaxableGross = clMain.GrossWage / 100
            clMain.AnnualTaxablePension = clMain.Pension / 100
            clMain.AnnualWageTaxAllowance = clMain.PeriodAllowance / 100
            clMain.AnnualWageTaxAddition = clMain.PeriodAddition / 100
        End If
        ' Monthly: times 12, with no truncation.
        If clMain.PayPeriod = 2 Then
            clMain.AnnualTaxableGross = clMain.GrossWage * 12 / 100
            clMain.AnnualTaxablePension = clMain.Pension * 12 / 100
            clMain.AnnualWageTaxAllowance = clMain.PeriodAllowance * 12 / 100
            clMain.AnnualWageTaxAddition = clMain.PeriodAddition * 12 / 100
        End If
        ' Weekly: times 360/7, truncated to whole cents before converting. Example GrossWage 70000
        ' gives 3600000 cents, which is 36000.00 euros.
        If clMain.PayPeriod = 3 Then
            clMain.AnnualTaxableGross = clMain.GrossWage * 360 / 7              'Grundformel
            clMain.AnnualTaxableGross = Int(clMain.AnnualTaxableGross)                 'Nachkomma ohne Rundung
            clMain.AnnualTaxableGross = clMain.AnnualTaxableGross / 100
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
        ' Daily: times 360, with no truncation.
        If clMain.PayPeriod = 4 Then
            clMain.AnnualTaxableGross = clMain.GrossWage * 360 / 100
            clMain.AnnualTaxablePension = clMain.Pension * 360 / 100
            clMain.AnnualWageTaxAllowance = clMain.PeriodAllowance * 360 / 100
            clMain.AnnualWageTaxAddition = clMain.PeriodAddition * 360 / 100
        End If

        ' With the factor method off, ScalingFactor is forced to 1. Otherwise the value already on
        ' clMain is used unchanged.
        If clMain.FactorMethodFlag = 0 Then clMain.ScalingFactor = 1

    End Sub

    '*****************************************************************************
    ' FUP MRE4
    ' ========
    ' FAP MRE4ALTE(
    '****************************************************************************
    Private Shared Sub MRE4()
        ' With no pension all four relief values are zero. MRE4ALTE still runs below in every
        ' case.
        If clMain.AnnualTaxablePension = 0 Then
            clMain.PensionReliefSupplement = 0
            clMain.PensionRelief = 0
            clMain.PensionReliefSupplementSpecial = 0
            clMain.PensionReliefSpecial = 0
        Else
            ' Table index from the start year: before 2006 gives 1, 2006..2039 gives year-2004
            ' (2006 gives 2, 2039 gives 35), and later years give 36. TAB1..TAB3 therefore need
            ' entries up to index 36.
            If clMain.PensionStartYear < 2006 Then
                clMain.LoopIndexJ = 1
            ElseIf clMain.PensionStartYear < 2040 Then
                clMain.LoopIndexJ = clMain.PensionStartYear - 2004
            Else
                clMain.LoopIndexJ = 36
            End If
            ' For an annual calculation the caps are prorated by the number of months in
            ' PensionMonthCount, and the supplement is rounded up to whole euros.
            If clMain.PayPeriod = 1 Then
                ' Annual calculation: the base uses only PensionMonthCount months. The cap and
                ' supplement are prorated the same way, so 6 months gives half the table values.
                clMain.PensionBase = clMain.PensionMonth * clMain.PensionMonthCount + clMain.PensionSpecial
                clMain.PensionReliefMax = (clMain.TAB2(clMain.LoopIndexJ) / 12) * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = (clMain.TAB3(clMain.LoopIndexJ) / 12) * clMain.PensionMonthCount
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            Else
                ' Other pay periods assume a full year of 12 months and the full table caps.
                clMain.PensionBase = clMain.PensionMonth * 12 + clMain.PensionSpecial
                clMain.PensionReliefMax = clMain.TAB2(clMain.LoopIndexJ)
                clMain.PensionReliefSupplement = clMain.TAB3(clMain.LoopIndexJ)
            End If
            ' The product is rounded up and divided by 100, putting PensionRelief on the same
            ' scale as PensionBase/100 used below.
            clMain.PensionRelief = clMain.PensionBase * clMain.TAB1(clMain.LoopIndexJ)
            clMain.PensionRelief = Math.Ceiling(clMain.PensionRelief)
            clMain.PensionRelief = clMain.PensionRelief / 100
            If clMain.PensionRelief > clMain.PensionReliefMax Then clMain.PensionRelief = clMain.PensionReliefMax
            ' The Special relief adds the PensionBaseSpecial share, rounded up to the cent. It is
            ' capped at the full-year TAB2 value, not the prorated one.
            clMain.PensionReliefSpecial = clMain.PensionRelief + (clMain.PensionBaseSpecial * clMain.TAB1(clMain.LoopIndexJ) / 100)
            clMain.PensionReliefSpecial = clMain.PensionReliefSpecial * 100
            clMain.PensionReliefSpecial = Math.Ceiling(clMain.PensionReliefSpecial)
            clMain.PensionReliefSpecial = clMain.PensionReliefSpecial / 100
            If clMain.PensionReliefSpecial > clMain.TAB2(clMain.LoopIndexJ) Then clMain.PensionReliefSpecial = clMain.TAB2(clMain.LoopIndexJ)
            ' The Special supplement cannot exceed the pension left after the Special relief, nor
            ' the table maximum.
            clMain.PensionReliefSupplementMaxSpecial = (clMain.PensionBase + clMain.PensionBaseSpecial) / 100 - clMain.PensionReliefSpecial
            clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplement + clMain.PensionBaseSpecial / 100
            clMain.PensionReliefSupplementSpecial = Math.Ceiling(clMain.PensionReliefSupplementSpecial)
            If clMain.PensionReliefSupplementSpecial > clMain.PensionReliefSupplementMaxSpecial Then clMain.PensionReliefSupplementSpecial = clMain.PensionReliefSupplementMaxSpecial
            If clMain.PensionReliefSupplementSpecial > clMain.TAB3(clMain.LoopIndexJ) Then clMain.PensionReliefSupplementSpecial = clMain.TAB3(clMain.LoopIndexJ)

            'Anfang Rundungsvorschrift R39b_2(4)
            clMain.PensionReliefSupplementMax = clMain.PensionBase / 100 - clMain.PensionRelief
            ' The ordinary supplement is likewise limited to the pension remaining after relief,
            ' and then rounded up to whole euros.
            If clMain.PensionReliefSupplement > clMain.PensionReliefSupplementMax Then
                clMain.PensionReliefSupplement = clMain.PensionReliefSupplementMax
                clMain.PensionReliefSupplement = Math.Ceiling(clMain.PensionReliefSupplement)
            End If
            'Ende
        End If
        MRE4ALTE()
    End Sub
    '**********************************************************************
    'PROC MRE4ALTE
    ' ----------
    ' KEINE
    '**********************************************************************
    Private Shared Sub MRE4ALTE()
        'Anfang Rundungsvorschrift R39b.3(1)
        If clMain.ALTER1 = 0 Then
            ' A zero ALTER1 disables age relief entirely.
            clMain.ALTE = 0
            Exit Sub
        End If
        'Ende
        If clMain.AgeReliefStartYear < 2006 Then
            ' Same start-year to index mapping as in MRE4, applied to AgeReliefStartYear.
            clMain.LoopIndexK = 1
        ElseIf clMain.AgeReliefStartYear < 2040 Then
            clMain.LoopIndexK = clMain.AgeReliefStartYear - 2004
        Else
            clMain.LoopIndexK = 36
        End If
        ' Age relief applies only to the non-pension part of gross. Example: gross 40000 with
        ' pension 10000 gives base 30000.
        clMain.AssessmentBase = clMain.AnnualTaxableGross - clMain.AnnualTaxablePension
        clMain.ALTE = clMain.AssessmentBase * clMain.TAB4(clMain.LoopIndexK)
        clMain.ALTE = clMain.ALTE * 100
        ' Scaling by 100 before Ceiling rounds the relief up to the next cent.
        clMain.ALTE = Math.Ceiling(clMain.ALTE)
        clMain.ALTE = clMain.ALTE / 100
        clMain.HBALTE = clMain.TAB5(clMain.LoopIndexK)
        ' HBALTE is the table cap, and the relief never exceeds it.
        If clMain.ALTE > clMain.HBALTE Then clMain.ALTE = clMain.HBALTE
    End Sub
    '*************************************************************************
    ' PROC MRE4ABZ
    ' ---------------
    ' KEINE
    '*************************************************************************
    Private Shared Sub MRE4ABZ()
        ' Taxable wage nets out pension relief, age relief and the annual allowance, and adds the
        ' annual addition. A negative result is clamped to zero.
        clMain.TaxableGrossWage = clMain.AnnualTaxableGross - clMain.PensionRelief - clMain.ALTE - clMain.AnnualWageTaxAllowance + clMain.AnnualWageTaxAddition
        If clMain.TaxableGrossWage < 0 Then clMain.TaxableGrossWage = 0
        ' TaxableGrossWagePension restarts from full gross on every call. Callers subtract entries
        ' afterwards, and UPEVP/MVSP cap it later.
        clMain.TaxableGrossWagePension = clMain.AnnualTaxableGross
        ' ZRE4VP, der Arbeitnehmeranteil an der gesestzlichen RV wird in der MAIN
        ' berechnet. hier wird also nur der Arbeitgeberanteil aif Zuschüsse zur privaten 
        ' KV/soziale Pflegeversicherung (bis 2008 auß BB-RV) abgezogen.
        If clMain.VmtIndicator = 2 Then
            ' ENTSCH is deducted only in MVMT's full-income run.
            clMain.TaxableGrossWagePension = clMain.TaxableGrossWagePension - clMain.ENTSCH / 100
        End If

        ' Taxable pension after relief, never negative. MZTABFB and UPANP12 read it.
        clMain.TaxablePension = clMain.AnnualTaxablePension - clMain.PensionRelief
        If clMain.TaxablePension < 0 Then clMain.TaxablePension = 0
    End Sub
    '***************************************************************************
    ' FUP MZTABFB
    ' ===========
    ' KEINE
    '***************************************************************************
    Private Shared Sub MZTABFB()
        ' EmployeeLumpSum is rebuilt from zero here and may be increased by UPANP12.
        clMain.EmployeeLumpSum = 0
        ' The pension supplement is limited to the taxable pension.
        If clMain.TaxablePension >= 0 AndAlso clMain.TaxablePension < clMain.PensionReliefSupplement Then clMain.PensionReliefSupplement = clMain.TaxablePension
        If clMain.TaxClass < 6 Then
            If clMain.TaxablePension > 0 Then
                ' Classes below 6 get a pension lump sum of at most 102, rounded up. Example:
                ' TaxablePension 150 with supplement 100 gives 50.
                If clMain.TaxablePension - clMain.PensionReliefSupplement < 102 Then
                    clMain.EmployeeLumpSum = Math.Ceiling(clMain.TaxablePension - clMain.PensionReliefSupplement)
                Else
                    clMain.EmployeeLumpSum = 102
                End If
            End If
        Else
            ' Class 6 gets no pension supplement, ordinary or Special.
            clMain.PensionReliefSupplement = 0
            clMain.PensionReliefSupplementSpecial = 0
        End If

        If clMain.TaxClass < 6 Then
            ' The wage lump sum is added only when wage income exceeds pension income.
            If clMain.TaxableGrossWage > clMain.TaxablePension Then
                UPANP12()
            End If
        End If
        'Anfang Rundungsvorschrift R39b.2(4)
        clMain.TariffCode = 1
        If clMain.TaxClass = 1 Then
            clMain.SpecialExpensesLumpSum = 36
            ' ChildAllowanceTotal is count times a per-child amount, halved for class 4 and zero
            ' for classes 5 and 6. It is added to TariffAllowance only by
            ' CalculateMonthlyWageTax's second run.
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
        ElseIf clMain.TaxClass = 2 Then
            clMain.SingleParentAllowance = 1308   '2002
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
        ElseIf clMain.TaxClass = 3 Then
            clMain.TariffCode = 2
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 7008
        ElseIf clMain.TaxClass = 4 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = clMain.ChildAllowanceCount * 3504
        ElseIf clMain.TaxClass = 5 Then
            clMain.SpecialExpensesLumpSum = 36
            clMain.ChildAllowanceTotal = 0
        Else
            clMain.ChildAllowanceTotal = 0
        End If
        '  Ende
        clMain.TariffAllowance = clMain.SingleParentAllowance + clMain.EmployeeLumpSum + clMain.SpecialExpensesLumpSum + clMain.PensionReliefSupplement 'KFB entfällt ist hier nicht von Bemessung abhängig
    End Sub
    '*********************************************************************************
    ' PROC UPANP12
    ' ------------
    ' KEINE
    '********************************************************************************
    Private Shared Sub UPANP12()
        ' The cap depends on PayPeriod. Because MSONST forces PayPeriod to 1, the MOSONST and
        ' MRE4SONST runs use the 1000 cap.
        If clMain.PayPeriod = 1 Then
            If clMain.TaxableGrossWage - clMain.TaxablePension < 1000 Then
                ' Below the cap the lump sum equals the wage excess, rounded up together with any
                ' pension lump sum. Example: 0 plus an excess of 500.30 gives 501.
                clMain.EmployeeLumpSum = Math.Ceiling(clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension)
            Else
                clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 1000
            End If
        Else
            ' Other pay periods use 1880. Example: a wage excess of 20000 adds the full 1880.
            If clMain.TaxableGrossWage - clMain.TaxablePension < 1880 Then
                clMain.EmployeeLumpSum = Math.Ceiling(clMain.EmployeeLumpSum + clMain.TaxableGrossWage - clMain.TaxablePension)
            Else
                clMain.EmployeeLumpSum = clMain.EmployeeLumpSum + 1880
            End If
        End If
    End Sub
    '*****************************************************************************
    ' SUB LSTJAHR
    ' ============
    ' FAP UPEVP
    ' FAP MST
    ' FAP MST5_6(
    ' FAP MVSP
    '*****************************************************************************
    Private Shared Sub MLSTJAHR()
        ' UPEVP must run first because it sets InsuranceLumpSum, which is subtracted in both
        ' branches.
        UPEVP()
        If clMain.VmtIndicator <> 1 Then
            ' Indicator 0 or 2: plain annual tax on the income after allowances.
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum
            UPMLST()
        Else
            ' Indicator 1 removes CompensationPayment and VKAPA (cents) from the income so they
            ' can be taxed separately.
            clMain.TaxableIncome = clMain.TaxableGrossWage - clMain.TariffAllowance - clMain.InsuranceLumpSum - clMain.CompensationPayment / 100 - clMain.VKAPA / 100
            If clMain.TaxableIncome < 0 Then
                ' If the remainder is negative, one fifth of the total is taxed and the tax
                ' multiplied by 5. Example: -2000 with 10000 added back gives 8000, /5 = 1600
                ' taxed, tax times 5.
                clMain.TaxableIncome = (clMain.TaxableIncome + clMain.CompensationPayment / 100 + clMain.VKAPA / 100) / 5
                'Anfang Rundungsvorschrift R39b.6
                clMain.TaxableIncome = clMain.TaxableIncome * 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                '       Ende
                UPMLST()
                clMain.Tax = clMain.Tax * 5
            Else
                UPMLST()
                ' STOVMT holds the tax on the income without the payments.
                clMain.STOVMT = clMain.Tax
                ' One fifth of the payments is added and truncated to cents. Example: income 30000
                ' and payments 1000000 cents give 32000.
                clMain.TaxableIncome = clMain.TaxableIncome + (clMain.CompensationPayment + clMain.VKAPA) / 500
                'Anfang Rundungsvorschrift R39b.6
                clMain.TaxableIncome = clMain.TaxableIncome * 100
                clMain.TaxableIncome = Math.Floor(clMain.TaxableIncome) / 100
                'Ende
                UPMLST()
                ' Five times the tax increase from that fifth is added to the base tax:
                ' (T(32000)−T(30000))*5 + T(30000).
                clMain.Tax = (clMain.Tax - clMain.STOVMT) * 5 + clMain.STOVMT
            End If
        End If
    End Sub
    '*****************************************************************************
    ' SUB UPMLST
    ' ---------
    ' FAP UPTAB10
    ' FAP MST5_6
    '*****************************************************************************
    Private Shared Sub UPMLST()
        ' ZVEFAKTOR keeps the unrounded income before it is clamped or divided.
        clMain.ZVEFAKTOR = clMain.TaxableIncome
        ' Incomes below 1 euro are treated as zero, which UPTAB10 taxes at zero.
        If clMain.TaxableIncome < 1 Then
            clMain.TaxableIncome = 0
            clMain.Amount = 0
        Else
            ' Amount is the income per TariffCode share, floored to whole euros. Example: 50001
            ' with TariffCode 2 gives 25000.
            clMain.Amount = clMain.TaxableIncome / clMain.TariffCode
            clMain.Amount = Math.Floor(clMain.Amount)
        End If
        ' Classes 5 and 6 use the MST56 comparison method instead of the direct tariff.
        If clMain.TaxClass < 5 Then UPTAB10() Else MST56()
    End Sub
    '*****************************************************************************
    ' SUB UPEVP
    ' -------------
    ' Änd/Erg 2002
    ' Änd./Erg ab 2006- Einführung der Öko-Steuer
    ' NEU ab 2007 WEGFALL DER ÖKO-STEUER, AB 2007 WIEDER EIGENSTÄNDIGE BERECHNUNG DER 
    ' PAUSCHALE ARBEITNEHMER-RV-BEITRAG, UNABHÄNGIG VON DER BEITRAGSBEMESSUNGSGRENZE DER 
    ' BERECHNUNG
    ' KEINE 'VAP' MEHR, D.H. VSP WIRD ÜBER DIE KLASSEN BERECHNET
    '*****************************************************************************
    Private Shared Sub UPEVP()
        'Berechnung des Arbeitnehmer-Pauschalbetrages zur gesetzlichen 
        'Rentenversicherung (Vorsorgeaufwendungen)
        If clMain.PensionInsuranceStatus > 1 Then
            ' A PensionInsuranceStatus above 1 gets no first component.
            clMain.InsuranceLumpSum1 = 0
        Else
            'Anfang Rundungsvorschrift R39b.6
            If clMain.PensionInsuranceStatus = 0 Then
                ' The cap is written back into TaxableGrossWagePension, so the second component
                ' and MVSP see the capped value.
                If clMain.TaxableGrossWagePension > 66000 Then clMain.TaxableGrossWagePension = 66000
            Else
                If clMain.TaxableGrossWagePension > 57600 Then clMain.TaxableGrossWagePension = 57600
            End If
            '     Ende
            clMain.InsuranceLumpSum1 = clMain.TaxableGrossWagePension * 0.44
            'Anfang Rundungsvorschrift R39b.6
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            ' Each step is truncated to whole cents. Example: 50000 capped to 50000 gives
            ' 22000.00, then 2189.00.
            clMain.InsuranceLumpSum1 = [Int](clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
            'Ende
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 0.0995 ' Wegen Einführung bAV-Einbeziehung bei SV
            'Anfang Rundungsvorschrift R39b.6
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 * 100
            clMain.InsuranceLumpSum1 = [Int](clMain.InsuranceLumpSum1)
            clMain.InsuranceLumpSum1 = clMain.InsuranceLumpSum1 / 100
            'Ende
        End If
        'Berechnung des Arbeitnehmer-Pauschbetrages zur gesetzlichen Arbeitslosen-
        'versicherung bis 2010, bis 2013 FAP
        clMain.InsuranceLumpSum2 = clMain.TaxableGrossWagePension * 0.12
        'Anfang Rundungsvorschrift R39b.6
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 * 100
        clMain.InsuranceLumpSum2 = [Int](clMain.InsuranceLumpSum2)
        clMain.InsuranceLumpSum2 = clMain.InsuranceLumpSum2 / 100
        'Ende
        'HIER DIE ANHEBUNG DER VSP2 AUF 3000, WENN DER ARBEITNEHMERPAUSCHBETRAG FÜR 
        'DIE GESETZLICHE ARBEITVERSICHERUNG ANGEHOBEN WERDEN SOLL (Z.B. AUF 3000)
        'KEIN NACHWEIS UND STKL 3
        If clMain.TaxClass = 3 Then
            ' The second component is capped at 3000 for class 3 and at 1900 for every other
            ' class.
            clMain.MaxInsuranceDeduction = 3000
        Else
            clMain.MaxInsuranceDeduction = 1900
        End If
        ' Example: base 50000 gives 6000, which is capped to 1900, so N = 2189 + 1900 = 4089.
        If clMain.InsuranceLumpSum2 > clMain.MaxInsuranceDeduction Then clMain.InsuranceLumpSum2 = clMain.MaxInsuranceDeduction
        clMain.InsuranceLumpSumN = clMain.InsuranceLumpSum1 + clMain.InsuranceLumpSum2
        clMain.InsuranceLumpSumN = Math.Ceiling(clMain.InsuranceLumpSumN)
        ' MVSP computes its own InsuranceLumpSum. The larger of the two results is kept.
        MVSP()
        If clMain.InsuranceLumpSumN > clMain.InsuranceLumpSum Then clMain.InsuranceLumpSum = clMain.InsuranceLumpSumN
    End Sub
    '**********************************************************************************************************************
    ' FAP MVSP
    ' =======
    ' Berechnung der Vorsorgepauschale, Kann nachgewiesen werden
    ' ( 2006 OEKOSTEUER aus dem Verkehr ziehen und als separaten Betrag berrechnen)
    ' FAP MCALPV     Berechnung der Pflegeversicherung nicht für privat versicherte Kranken           
    ' FAP MVSPLAND   Berechnung der landesspezifischen Beitragssätze zur KV-7% 
    '               bei der Pflegeförderlichen Vorsorgepauschale
    ' FAP MVSPNLAND  Berechnung der landesspez Beitragssätze zur KV und PV bei der  Vorsorgepauschale 
    '               nach dem Nettobetrag
    '**********************************************************************************************************************
    Private Shared Sub MVSP()
        ' A further in-place cap at 44550, applied after UPEVP's caps.
        If clMain.TaxableGrossWagePension > 44550 Then clMain.TaxableGrossWagePension = 44550
        ' Jetzt kommt die PAP ins Spiel - UNWIDERSPRUCHSMODUS - Starr
        If clMain.PrivateHealthFlag > 0 Then
            ' A positive PrivateHealthFlag uses the premium: class 6 gets nothing, other classes
            ' get 12 monthly premiums converted from cents and truncated to cents.
            If clMain.TaxClass = 6 Then
                clMain.InsuranceLumpSum = 0
            Else
                clMain.InsuranceLumpSum = clMain.PrivateHealthPremium * 12 / 100
                clMain.InsuranceLumpSum = Int(clMain.InsuranceLumpSum * 100) / 100
                ' Flag 2 deducts the employer share, 7 percent plus the care rate, from the capped
                ' base.
                If (clMain.PrivateHealthFlag = 2) Then
                    clMain.HealthRateEmployer = 0.07
                    If clMain.CareInsuranceState = 1 Then
                        clMain.CareRateEmployer = 0.00475
                    Else
                        clMain.CareRateEmployer = 0.00975
                    End If
                    clMain.InsuranceLumpSum = clMain.InsuranceLumpSum - clMain.TaxableGrossWagePension * (clMain.HealthRateEmployer + clMain.CareRateEmployer)
                End If
            End If
        Else
            'NEUER PV-Beitragssatz LANDSPEZ. regionaler Zusatzbeitrag
            clMain.HealthRateEmployee = 0.079 'BASISTARIF
            If clMain.CareInsuranceState = 1 Then                       '0,725% entfällt
                clMain.CareRateEmployee = 0.01475
            Else
                clMain.CareRateEmployee = 0.00975
            End If
            If clMain.CareInsuranceSurcharge = 1 Then                       'ZUSCHLAG EINF.05.2013
                clMain.CareRateEmployee = clMain.CareRateEmployee + 0.0025
            End If
            ' Example: base 44550 at 0.079 + 0.00975 gives 3953.81.
            clMain.InsuranceLumpSum = clMain.TaxableGrossWagePension * (clMain.HealthRateEmployee + clMain.CareRateEmployee)
        End If
        ' BERECHNUG DES ANTEILS DER VSP FÜR ARV UND KVPV (über 50% des Höchstbeitrags der GRV 
        'anerkannt NEU 2010)
        clMain.InsuranceLumpSum = Math.Ceiling(clMain.InsuranceLumpSum + clMain.InsuranceLumpSum1)
    End Sub
    '*****************************************************************************
    ' SUB MST56         Tarifermittlung  5. STKL + 6. Steerklasse gültig bis 2013
    ' --------------
    ' FAP UP56
    '*****************************************************************************
    Private Shared Sub MST56()
        ' TaxRoundedX keeps the floored income because UP56 overwrites Amount.
        clMain.TaxRoundedX = clMain.Amount
        ' Above 26441 the tax is UP56 at 26441 plus a linear rate on the excess, 45 percent above
        ' 200584 on top of the constant. Example: 30000 adds 3559*0.42 = 1494.78 before
        ' truncation.
        If clMain.TaxRoundedX > 26441 Then
            clMain.TaxRounded = 26441
            UP56()
            If clMain.TaxRoundedX > 200584 Then
                'Neue Formel gültig ab 2010
                clMain.Tax = clMain.Tax + 73140.06
                clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 200584) * 0.45    ' ab 30.06.2008     
                clMain.Tax = Int(clMain.Tax)
            Else
                clMain.Tax = clMain.Tax + (clMain.TaxRoundedX - 26441) * 0.42
                clMain.Tax = Int(clMain.Tax)
            End If
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            ' Between 9429 and 26441 the result is the lower of UP56 at the actual income and UP56
            ' at 9429 plus 42 percent on the excess.
            If clMain.TaxRoundedX > 9429 Then
                ' VERGL keeps the first UP56 result because the second call overwrites Tax.
                clMain.VERGL = clMain.Tax
                clMain.TaxRounded = 9429
                UP56()
                clMain.HOCH = clMain.Tax + (clMain.TaxRoundedX - 9429) * 0.42
                clMain.HOCH = Int(clMain.HOCH)
                If clMain.HOCH < clMain.VERGL Then
                    clMain.Tax = clMain.HOCH
                Else
                    clMain.Tax = clMain.VERGL
                End If
            End If
        End If
    End Sub
    '*****************************************************************************
    ' UP56  Berechnung ST5 und 6 bis 2013  Dreifachtarif
    ' --------------
    ' FAP UPTAB10
    '
    '***********************************************************************************************
    Private Shared Sub UP56()
        ' UP56 taxes 1.25 and 0.75 times TaxRounded, each truncated to cents, through UPTAB10.
        ' Example: 10000 gives Amounts 12500 and 7500.
        clMain.Amount = clMain.TaxRounded * 1.25

        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB10()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount = clMain.Amount * 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount = clMain.Amount / 100
        UPTAB10()
        clMain.Tax2 = clMain.Tax
        ' Twice the gap between the two taxes. Example: 813 and 0 give 1626.
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        ' A minimum of 14 percent, truncated. Example: 10000 gives 1400, so the result is 1626.
        clMain.MIST = clMain.TaxRounded * 0.14                'Mindeststeuersatz ab 01.01.2009
        clMain.MIST = Int(clMain.MIST)
        If clMain.MIST > clMain.DIFF Then clMain.Tax = clMain.MIST Else clMain.Tax = clMain.DIFF

    End Sub
    '*****************************************************************************
    ' PROC MSOLZ
    ' -------------
    ' FAP UPANTEIL
    '*****************************************************************************
    Private Shared Sub MSOLZ()
        ' The exemption threshold is doubled when TariffCode is 2.
        clMain.SolidarityFreeAmount = 972 * clMain.TariffCode
        If clMain.AnnualAssessmentBase > clMain.SolidarityFreeAmount Then
            ' 5.5 percent, truncated to cents. Example: base 1000 gives 55.00.
            clMain.SolidarityAnnual = clMain.AnnualAssessmentBase * 5.5
            clMain.SolidarityAnnual = Int(clMain.SolidarityAnnual)
            clMain.SolidarityAnnual = clMain.SolidarityAnnual / 100
            ' The surcharge is limited to 20 percent of the excess over the threshold. Example:
            ' (1000−972)*20/100 = 5.60, which replaces 55.00.
            clMain.SOLZMIN = (clMain.AnnualAssessmentBase - clMain.SolidarityFreeAmount) * 20 / 100
            If clMain.SOLZMIN < clMain.SolidarityAnnual Then clMain.SolidarityAnnual = clMain.SOLZMIN
            ' AnnualTaxable must be set in cents before UPANTEIL, which reads it.
            clMain.AnnualTaxable = clMain.SolidarityAnnual * 100
            UPANTEIL()
            clMain.SolidarityTaxPeriod = clMain.ANTEIL1
        Else
            clMain.SolidarityTaxPeriod = 0
        End If
        If clMain.ChurchTaxFlag > 0 Then
            ' The church-tax base is the assessment base itself, in cents and converted to the pay
            ' period.
            clMain.AnnualTaxable = clMain.AnnualAssessmentBase * 100
            UPANTEIL()
            clMain.ChurchTaxBase = clMain.ANTEIL1
        Else
            clMain.ChurchTaxBase = 0
        End If
    End Sub
    '*****************************************************************************
    ' FUP UPANTEIL
    ' =============
    '*****************************************************************************
    Private Shared Sub UPANTEIL()
        ' ANTEIL1 is the period share rounded down and ANTEIL2 the share rounded up. A PayPeriod
        ' outside 1..4 leaves both unchanged.
        If clMain.PayPeriod = 1 Then
            clMain.ANTEIL1 = clMain.AnnualTaxable
            clMain.ANTEIL2 = clMain.AnnualTaxable
        End If
        If clMain.PayPeriod = 2 Then
            ' Example: 560 cents monthly is 46.67, so ANTEIL1 is 46 and ANTEIL2 is 47.
            clMain.ANTEIL1 = clMain.AnnualTaxable / 12
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable / 12 + 0.999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
        If clMain.PayPeriod = 3 Then
            ' Weekly shares use 7/360 of the annual amount.
            clMain.ANTEIL1 = clMain.AnnualTaxable * 7 / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable * 7 / 360 + 0.9999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
        If clMain.PayPeriod = 4 Then
            ' Daily shares use 1/360.
            clMain.ANTEIL1 = clMain.AnnualTaxable / 360
            clMain.ANTEIL1 = Int(clMain.ANTEIL1)
            clMain.ANTEIL2 = clMain.AnnualTaxable / 360 + 0.9999999
            clMain.ANTEIL2 = Int(clMain.ANTEIL2)
        End If
    End Sub
    '******************************************************************************
    ' SUB MSONST
    ' -------------
    '  FAP MOSONST
    ' FAP UPLSTLZZ
    '  FAP MRE4SONST
    ' FAP MLSTJAHR
    ' FAP MZTABFB
    '  Berechnen einer SONSTIGEN ZAHLUNG als 1 Lohnzahlungszeitraum
    '********************************************************************************
    Private Shared Sub MSONST()
        ' Forcing PayPeriod to 1 switches every later step to annual rules, including UPANP12's
        ' 1000 cap, MRE4's prorating and UPANTEIL.
        clMain.PayPeriod = 1
        'NUR EINMALIG!!
        If clMain.PensionMonthCount = 0 Then clMain.PensionMonthCount = 12 '09.07.2008 ADAPTION DER PAP ZUR BERECHNUNG DER SONSTIGEN BEZÜGE NUR 1 MAL JÄHRLICH
        If clMain.SONSTB = 0 Then
            'Keine sonstigen Bezüge bei der Berechnung im Jahr enthalten
            clMain.LSTSO = 0
            clMain.TaxSupplement = 0
            clMain.SolidarityTaxSpecial = 0
            clMain.ChurchTaxBaseSpecial = 0
        Else
            'Vorüberlegungen
            'Anteil der in diesem Abrechnungszeitraum enthalten ist - LOHNSTEUER von den 
            ' LAUFENDEN BEZÜGEN
            MOSONST()
            'Volle Versteuerung der sonstigen Bezüge und Lohnsteuer von den Sonstigen 
            ' Bezügen
            'Anfang Rundungsvorschrift R39b.5
            clMain.AnnualTaxableGross = (clMain.AnnualGrossWage + clMain.SONSTB) / 100
            ' Other payments are added to gross, and PensionExempt to the pension side, in cents
            ' converted to euros.
            clMain.AnnualTaxablePension = (clMain.AnnualPension + clMain.PensionExempt) / 100
            'Ende
            clMain.PensionBaseSpecial = clMain.STERBE
            MRE4SONST()
            MLSTJAHR()
            clMain.LSTSO = clMain.Tax * 100
            'Anfang Rundungsvorschrift R39b.6
            clMain.TaxSupplement = Math.Floor(((clMain.LSTSO - clMain.LSTOSO) * clMain.ScalingFactor) / 100) * 100
            If clMain.TaxSupplement < 0 Then clMain.TaxSupplement = 0
            'Ende
            clMain.SolidarityTaxSpecial = Int(clMain.TaxSupplement * 5.5 / 100)
            ' The church-tax base for other payments is the extra tax itself, but only when
            ' ChurchTaxFlag is positive.
            If clMain.ChurchTaxFlag > 0 Then clMain.ChurchTaxBaseSpecial = clMain.TaxSupplement Else clMain.ChurchTaxBaseSpecial = 0
        End If
    End Sub
End Class
