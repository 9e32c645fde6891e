' Computes wage tax, the solidarity surcharge and church-tax bases for one pay period from shared
' clMain fields. Money inputs are in cents and intermediate yearly values are in euros.
' CalcWageTax2013 scales period inputs to a year, subtracts reliefs, lump sums and the insurance
' allowance, runs the tariff, and splits annual results back into period cents through UPANTEIL.
' Every routine reads and writes the same shared fields, so each depends on what earlier calls
' left behind, and the tax is recomputed several times with different inputs. Other payments
' (MSONST) and compensation payments (MVMT) are priced as the difference between the tax with them
' and the tax without them.
Option Strict Off

Imports KompaktRechner.clMain

Public Class WageTaxCalculator2013
	
	''' <summary>
	''' Applies the annual tariff to Amount (whole euros) and sets Tax, EStGrenz and
	''' Spitzensteuersatz. After the bands, Tax is multiplied by TariffCode, so with TariffCode 2
	''' the tax on half the income (UPMLST divides by TariffCode first) is doubled.
	''' </summary>
	Public Shared Sub UPTAB13()
		Spitzensteuersatz = 42
		If (Amount < 8131) Then
			Tax = 0
			EStGrenz = 0
		End If
		
		If (Amount >= 8131 And Amount < 13470) Then
			' Example for Amount 10000: AuxiliaryValue = 0.187 (the next three steps cut it to six
			' decimals), ComputedValue = 0.187 * 933.7 + 1400 = 1574.6019, and Tax = 1574.6019 *
			' 0.187 = 294.45, which is truncated to 294.
			AuxiliaryValue = ((Amount - 8130) / 10000)
			AuxiliaryValue *= 1000000
			AuxiliaryValue = Int(AuxiliaryValue)
			AuxiliaryValue /= 1000000
			ComputedValue = AuxiliaryValue * 933.7
			ComputedValue += 1400
			'''''''''TRUNC abschneiden ohne auf- oder abzurunden
			Tax = CDbl(ComputedValue * AuxiliaryValue)
			Tax = Int(Tax)
			'''''''''TRUNC
			EStGrenz = (1867.4 * AuxiliaryValue + 1400) / 100
		End If
		
		If (Amount >= 13470 And Amount < 52882) Then
			' Example for Amount 20000: AuxiliaryValue = 0.6531, (0.6531 * 228.74 + 2397) * 0.6531
			' = 1663.05, plus 1014 gives 2677.05, which is truncated to 2677.
			AuxiliaryValue = ((Amount - 13469) / 10000)
			AuxiliaryValue *= 1000000
			AuxiliaryValue = Int(AuxiliaryValue)
			AuxiliaryValue /= 1000000
			ComputedValue = AuxiliaryValue * 228.74
			ComputedValue = ComputedValue + 2397
			ComputedValue = ComputedValue * AuxiliaryValue
			'''''''''TRUNC abschneiden ohne auf- oder abzurunden
			Tax = CDbl(ComputedValue + 1014)
			Tax = Int(Tax)
			''''''''TRUNC
			EStGrenz = (457.48 * AuxiliaryValue + 2397) / 100
		End If
		
		If (Amount >= 52882 And Amount < 250731) Then
			' Linear band; for example, Amount 60000 gives 25200 - 8196 = 17004.
			Tax = (Amount * 0.42) - 8196
			''''''''TRUNC abschneiden ohne auf- oder abzurunden
			Tax = Int(Tax)
			'''''''''''TRUNC
			EStGrenz = 42
		End If
		
		If (Amount >= 250731) Then
			' This band also raises Spitzensteuersatz to 45, which the start of this routine
			' resets to 42 on every call.
			Tax = (Amount * 0.45) - 15718
			'''''''TRUNC abschneiden ohne auf- oder abzurunden
			Tax = Int(Tax)
			'''''''''TRUNC
			EStGrenz = 45
			Spitzensteuersatz = 45
		End If
		'  Splittingverfahren
		Tax *= TariffCode
	End Sub
	
	
	''' <summary>
	''' WageTaxPart1 is the tax without compensation, WageTaxPart3 the tax with it added in full
	''' (VmtIndicator 2), and WageTaxPart2 the tax under the one-fifth method (VmtIndicator 1). The
	''' lower of the two increases becomes TaxVariable, all in cents. This routine runs after
	''' MSONST, which sets LSTSO and PayPeriod 1.
	''' </summary>
	Private Shared Sub MVMT()
		If VKAPA < 0 Then
			VKAPA = 0
		End If
		
		If CompensationPayment + VKAPA > 0 Then
			' LSTSO is zero when there are no other payments or their tax was zero, so the
			' baseline without compensation is rebuilt by MOSONST; otherwise the tax that already
			' includes other payments serves as the baseline.
			If LSTSO = 0 Then
				MOSONST()
				WageTaxPart1 = LSTOSO
			Else
				WageTaxPart1 = LSTSO
			End If
			PensionBaseSpecial = STERBE + VKAPA
			AnnualTaxableGross = (System.Math.Floor(AnnualGrossWage + SONSTB + CompensationPayment + VKAPA) / 100)
			AnnualTaxablePension = (System.Math.Floor(AnnualPension + PensionExempt + VKAPA) / 100)
			VmtIndicator = 2
			MRE4SONST()
			MLSTJAHR()
			WageTaxPart3 = Tax * 100
			' MRE4ABZ resets TaxableGrossWagePension, which was reduced above and then capped
			' inside MLSTJAHR, so the deductions are applied again before the second tax run.
			MRE4ABZ()
			TaxableGrossWagePension = TaxableGrossWagePension - (GrossWageEntry / 100) - (SONSTENT / 100)
			VmtIndicator = 1
			MLSTJAHR()
			WageTaxPart2 = Tax * 100
			TaxVariable = WageTaxPart2 - WageTaxPart1
			WageTaxPart3 -= WageTaxPart1
			' Example: baseline 500000, full-addition tax 800000 and one-fifth tax 700000 give
			' increases of 300000 and 200000, so TaxVariable is 200000 before scaling.
			If WageTaxPart3 < TaxVariable Then
				TaxVariable = WageTaxPart3
			End If
			
			If TaxVariable < 0 Then
				TaxVariable = 0
			Else
				TaxVariable *= ScalingFactor
				' The scaled increase is rounded down to whole euros, that is, multiples of 100
				' cents.
				TaxVariable = System.Math.Floor(TaxVariable / 100) * 100
			End If
			
			SolidarityTaxVariable = System.Math.Floor(TaxVariable * 5.5 / 100)
			If ChurchTaxFlag > 0 Then
				ChurchTaxBaseLevy = TaxVariable
			Else
				ChurchTaxBaseLevy = 0
			End If
		Else
			TaxVariable = 0
			SolidarityTaxVariable = 0
			ChurchTaxBaseLevy = 0
		End If
	End Sub
	
	''' <summary>
	''' Computes LSTOSO, the annual tax in cents without other payments. It works from the annual
	''' input fields (AnnualGrossWage, AnnualPension, JFREIB, AnnualAddition) rather than the
	''' period-derived ones, through the same relief, deduction, lump-sum and tariff chain.
	''' </summary>
	Private Shared Sub MOSONST()
		AnnualTaxableGross = (AnnualGrossWage / 100)
		AnnualTaxablePension = (AnnualPension / 100)
		AnnualWageTaxAllowance = (JFREIB / 100)
		AnnualWageTaxAddition = (AnnualAddition / 100)
		MRE4()
		MRE4ABZ()
		TaxableGrossWagePension -= GrossWageEntry / 100
		MZTABFB()
		MLSTJAHR()
		LSTOSO = Tax * 100
	End Sub
	
	''' <summary>
	''' Runs MRE4, then swaps in the special relief and supplement, which include
	''' PensionBaseSpecial, before MRE4ABZ and MZTABFB read them. The caller must set the annual
	''' gross and PensionBaseSpecial first.
	''' </summary>
	Private Shared Sub MRE4SONST()
		MRE4()
		PensionRelief = PensionReliefSpecial
		MRE4ABZ()
		TaxableGrossWagePension = TaxableGrossWagePension - (GrossWageEntry / 100) - (SONSTENT / 100)
		PensionReliefSupplement = PensionReliefSupplementSpecial
		MZTABFB()
	End Sub
	
	''' <summary>
	''' Entry point. The order matters because each step reads fields set by the previous one.
	''' Zeroing PensionBaseSpecial and VmtIndicator keeps other-payment and compensation figures out
	''' of the regular run.
	''' </summary>
	Public Shared Sub CalcWageTax2013()
		MRE4JL()
		PensionBaseSpecial = 0
		VmtIndicator = 0
		MRE4()
		MRE4ABZ()
		MZTABFB()
		MLSTJAHR()
		WageTaxAnnual = Tax * ScalingFactor
		UPLSTLZZ()
		UPVKVLZZ()
		If ChildAllowanceCount > 0 Then
			' Child allowances lower only the base for solidarity and church tax, not
			' WageTaxAnnual. MRE4ABZ is rerun because UPEVP and MVSP capped
			' TaxableGrossWagePension during the first MLSTJAHR.
			TariffAllowance += ChildAllowanceTotal
			MRE4ABZ()
			MLSTJAHR()
			AnnualAssessmentBase = Tax * ScalingFactor
		Else
			AnnualAssessmentBase = WageTaxAnnual
		End If
		MSOLZ()
		MSONST()
		MVMT()
	End Sub
	
	''' <summary>
	''' Converts period amounts in cents to annual euros. PayPeriod 1 keeps them as they are, 2
	''' multiplies by 12, 3 by 360/7 (truncated to whole cents first) and 4 by 360; for example, a
	''' monthly 300000 becomes 36000. Other PayPeriod values leave the annual fields unchanged.
	''' </summary>
	Private Shared Sub MRE4JL()
		If PayPeriod = 1 Then
			''''' Anpassen von AnnualTaxableGross
			AnnualTaxableGross = GrossWage / 100
			AnnualTaxablePension = Pension / 100
			AnnualWageTaxAllowance = PeriodAllowance / 100
			AnnualWageTaxAddition = PeriodAddition / 100
		End If
		
		If PayPeriod = 2 Then
			''''' Anpassen von AnnualTaxableGross
			AnnualTaxableGross = (GrossWage * 12) / 100
			AnnualTaxablePension = (Pension * 12) / 100
			AnnualWageTaxAllowance = (PeriodAllowance * 12) / 100
			AnnualWageTaxAddition = (PeriodAddition * 12) / 100
		End If
		
		If PayPeriod = 3 Then
			'''''' Anpassen von AnnualTaxableGross
			AnnualTaxableGross = (GrossWage * 360) / 7
			''''''''Truncate
			AnnualTaxableGross = Int(AnnualTaxableGross)
			AnnualTaxableGross = (AnnualTaxableGross / 100)
			AnnualTaxablePension = (Pension * 360) / 7
			'''''''''Truncate
			AnnualTaxablePension = Int(AnnualTaxablePension)
			AnnualTaxablePension = (AnnualTaxablePension / 100)
			AnnualWageTaxAllowance = (PeriodAllowance * 360) / 7
			''''''''''Truncate
			AnnualWageTaxAllowance = Int(AnnualWageTaxAllowance)
			AnnualWageTaxAllowance = (AnnualWageTaxAllowance / 100)
			AnnualWageTaxAddition = (PeriodAddition * 360) / 7
			'''''''''Truncate
			AnnualWageTaxAddition = Int(AnnualWageTaxAddition)
			AnnualWageTaxAddition = (AnnualWageTaxAddition / 100)
		End If
		
		If PayPeriod = 4 Then
			'''''' Anpassen von AnnualTaxableGross
			AnnualTaxableGross = (GrossWage * 360) / 100
			AnnualTaxablePension = (Pension * 360) / 100
			AnnualWageTaxAllowance = (PeriodAllowance * 360) / 100
			AnnualWageTaxAddition = (PeriodAddition * 360) / 100
		End If
		
		' With FactorMethodFlag 0 the tax is not scaled. Otherwise ScalingFactor keeps its incoming
		' value.
		If FactorMethodFlag = 0 Then
			ScalingFactor = 1
		End If
	End Sub
	
	''' <summary>
	''' Computes PensionRelief (capped at TAB2) and PensionReliefSupplement (capped at TAB3 and at
	''' pension minus relief), plus special variants that also include PensionBaseSpecial. The table
	''' row comes from the pension start year, and with no pension all four are zero.
	''' </summary>
	Private Shared Sub MRE4()
		If AnnualTaxablePension = 0 Then
			PensionReliefSupplement = 0
			PensionRelief = 0
			PensionReliefSupplementSpecial = 0
			PensionReliefSpecial = 0
		Else
			' Years before 2006 map to 1, 2006 to 2039 map to the year minus 2004 (2013 gives 9),
			' and later years map to 36.
			If PensionStartYear < 2006 Then
				LoopIndexJ = 1
			ElseIf PensionStartYear < 2040 Then 
				LoopIndexJ = PensionStartYear - 2004
			Else
				LoopIndexJ = 36
			End If
			
			If PayPeriod = 1 Then
				' For PayPeriod 1 only PensionMonthCount months count and the caps are prorated;
				' PensionBase stays in cents.
				PensionBase = (PensionMonth * PensionMonthCount) + PensionSpecial
				PensionReliefMax = TAB2(LoopIndexJ) / 12 * PensionMonthCount
				PensionReliefSupplement = TAB3(LoopIndexJ) / 12 * PensionMonthCount
				''''''' Aufrunden
				PensionReliefSupplement = System.Math.Ceiling(PensionReliefSupplement)
			Else
				PensionBase = (PensionMonth * 12) + PensionSpecial
				PensionReliefMax = TAB2(LoopIndexJ)
				PensionReliefSupplement = TAB3(LoopIndexJ)
			End If
			' Cents times the table rate, rounded up and then divided by 100, gives euros rounded
			' up to the cent.
			PensionRelief = CDbl(PensionBase * TAB1(LoopIndexJ))
			''''''' Aufrunden
			PensionRelief = System.Math.Ceiling(PensionRelief)
			PensionRelief /= 100
			If PensionRelief > PensionReliefMax Then
				PensionRelief = PensionReliefMax
			End If
			
			PensionReliefSpecial = (PensionRelief + (PensionBaseSpecial * TAB1(LoopIndexJ)) / 100)
			PensionReliefSpecial *= 100
			''''''''Aufrunden
			PensionReliefSpecial = System.Math.Ceiling(PensionReliefSpecial)
			PensionReliefSpecial /= 100
			If PensionReliefSpecial > TAB2(LoopIndexJ) Then
				PensionReliefSpecial = TAB2(LoopIndexJ)
			End If
			
			PensionReliefSupplementMaxSpecial = ((PensionBase + PensionBaseSpecial) / 100) - PensionReliefSpecial
			
			PensionReliefSupplementSpecial = (PensionReliefSupplement + PensionBaseSpecial / 100)
			''''''''Aufrunden
			PensionReliefSupplementSpecial = System.Math.Ceiling(PensionReliefSupplementSpecial)
			If PensionReliefSupplementSpecial > PensionReliefSupplementMaxSpecial Then
				PensionReliefSupplementSpecial = PensionReliefSupplementMaxSpecial
			End If
			
			If PensionReliefSupplementSpecial > TAB3(LoopIndexJ) Then
				PensionReliefSupplementSpecial = TAB3(LoopIndexJ)
			End If
			
			PensionReliefSupplementMax = (PensionBase / 100) - PensionRelief
			If PensionReliefSupplement > PensionReliefSupplementMax Then
				PensionReliefSupplement = PensionReliefSupplementMax
				''''''' Aufrunden
				PensionReliefSupplement = System.Math.Ceiling(PensionReliefSupplement)
			End If
		End If
		
		MRE4ALTE()
	End Sub
	
	''' <summary>
	''' ALTE is (AnnualTaxableGross - AnnualTaxablePension) times TAB4, rounded up to the cent and
	''' capped at TAB5. The row is chosen from AgeReliefStartYear as in MRE4, and ALTE is zero when
	''' ALTER1 is 0.
	''' </summary>
	Private Shared Sub MRE4ALTE()
		If ALTER1 = 0 Then
			ALTE = 0
		Else
			If AgeReliefStartYear < 2006 Then
				LoopIndexK = 1
			ElseIf AgeReliefStartYear < 2040 Then 
				LoopIndexK = AgeReliefStartYear - 2004
			Else
				LoopIndexK = 36
			End If
			AssessmentBase = AnnualTaxableGross - AnnualTaxablePension
			ALTE = (AssessmentBase * TAB4(LoopIndexK))
			ALTE *= 100
			''''''' Aufrunden
			ALTE = System.Math.Ceiling(ALTE)
			ALTE /= 100
			HBALTE = TAB5(LoopIndexK)
			If ALTE > HBALTE Then
				ALTE = HBALTE
			End If
		End If
	End Sub
	
	''' <summary>
	''' Derives the taxable wage (floored at zero), the insurance base TaxableGrossWagePension and
	''' the taxable pension. Callers subtract further amounts from TaxableGrossWagePension after
	''' this call, because it resets that field.
	''' </summary>
	Private Shared Sub MRE4ABZ()
		TaxableGrossWage = AnnualTaxableGross - PensionRelief - ALTE - AnnualWageTaxAllowance + AnnualWageTaxAddition
		If TaxableGrossWage < 0 Then
			TaxableGrossWage = 0
		End If
		
		TaxableGrossWagePension = AnnualTaxableGross
		If VmtIndicator = 2 Then
			TaxableGrossWagePension -= ENTSCH / 100
		End If
		TaxablePension = AnnualTaxablePension - PensionRelief
		If TaxablePension < 0 Then
			TaxablePension = 0
		End If
	End Sub
	
	''' <summary>
	''' Builds TariffAllowance and sets TariffCode, which is 2 only for class 3. Below class 6,
	''' EmployeeLumpSum adds up to 102 for the pension left after the supplement and up to 1000 for
	''' wage above the pension; for example, wage 600 above the pension adds 600.
	''' </summary>
	Private Shared Sub MZTABFB()
		EmployeeLumpSum = 0
		If TaxablePension >= 0 AndAlso TaxablePension < PensionReliefSupplement Then
			PensionReliefSupplement = TaxablePension
		End If
		If TaxClass < 6 Then
			If TaxablePension > 0 Then
				If TaxablePension - PensionReliefSupplement < 102 Then
					EmployeeLumpSum = Math.Ceiling(TaxablePension - PensionReliefSupplement)
				Else
					EmployeeLumpSum = 102
				End If
			End If
		Else 
			PensionReliefSupplement = 0
			PensionReliefSupplementSpecial = 0
		End If
		If TaxClass < 6 Then
			If TaxableGrossWage > TaxablePension Then
				If TaxableGrossWage - TaxablePension < 1000 Then
					EmployeeLumpSum = EmployeeLumpSum + TaxableGrossWage - TaxablePension
					''''''' Aufrunden
					EmployeeLumpSum = System.Math.Ceiling(EmployeeLumpSum)
				Else
					EmployeeLumpSum = EmployeeLumpSum + 1000
				End If
			End If
		End If
		TariffCode = 1
		If TaxClass = 1 Then
			SpecialExpensesLumpSum = 36
			' Child allowance per child is 7008 in classes 1 to 3, 3504 in class 4 and none
			' otherwise; only CalcWageTax2013 adds it, and only for the solidarity and church
			' base.
			ChildAllowanceTotal = ChildAllowanceCount * 7008
		ElseIf TaxClass = 2 Then 
			SingleParentAllowance = 1308
			SpecialExpensesLumpSum = 36
			ChildAllowanceTotal = ChildAllowanceCount * 7008
		ElseIf TaxClass = 3 Then 
			TariffCode = 2
			SpecialExpensesLumpSum = 36
			ChildAllowanceTotal = ChildAllowanceCount * 7008
		ElseIf TaxClass = 4 Then 
			SpecialExpensesLumpSum = 36
			ChildAllowanceTotal = ChildAllowanceCount * 3504
		ElseIf TaxClass = 5 Then 
			SpecialExpensesLumpSum = 36
			ChildAllowanceTotal = 0
		Else
			ChildAllowanceTotal = 0
		End If
		TariffAllowance = SingleParentAllowance + EmployeeLumpSum + SpecialExpensesLumpSum + PensionReliefSupplement
	End Sub
	
	''' <summary>
	''' Leaves the annual tax in euros in Tax after refreshing InsuranceLumpSum. Under VmtIndicator
	''' 1, the tax on the base plus one fifth of the compensation minus the base tax is multiplied
	''' by five and added to the base tax.
	''' </summary>
	Private Shared Sub MLSTJAHR()

		'    Lohnsteuer für SZENARIO 1 - das volle Programm
		
		    UPEVP()
		
		    If VmtIndicator <> 1 Then
		       TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum
		       UPMLST()
		    Else
		        TaxableIncome = TaxableGrossWage - TariffAllowance - InsuranceLumpSum - CompensationPayment / 100 - VKAPA / 100
		        If TaxableIncome < 0 Then
		            ' When the base alone is negative, one fifth of the whole amount is taxed and
		            ' the result is multiplied by five.
		            TaxableIncome = (TaxableIncome + CompensationPayment / 100 + VKAPA / 100) / 5
		            TaxableIncome *= 100
		            TaxableIncome = System.Math.Floor(TaxableIncome) / 100
		            UPMLST()
		            Tax *= 5
		        Else
		            UPMLST()
		            STOVMT = Tax
		            ' Example: 500000 cents adds 1000 euros; if the tax rises from 4000 to 4300,
		            ' Tax becomes 300 * 5 + 4000 = 5500.
		            TaxableIncome += (CompensationPayment + VKAPA) / 500
		            TaxableIncome *= 100
		            TaxableIncome = System.Math.Floor(TaxableIncome) / 100
		            UPMLST()
		            Tax = ((Tax - STOVMT) * 5) + STOVMT
		        End If
		    End If
		

	End Sub
	
	Private Shared Sub UPVKVLZZ()
		UPVKV()
		AnnualTaxable = HealthInsuranceAmount
		UPANTEIL()
		HealthInsurancePeriod = ANTEIL1
	End Sub
	
	''' <summary>
	''' For private insurance, takes the larger of InsuranceLumpSum2 and InsuranceLumpSum3 from the
	''' latest UPEVP run, in cents; otherwise the amount is zero.
	''' </summary>
	Private Shared Sub UPVKV()
		If PrivateHealthFlag > 0 Then
			If InsuranceLumpSum2 > InsuranceLumpSum3 Then
				HealthInsuranceAmount = InsuranceLumpSum2 * 100
			Else
				HealthInsuranceAmount = InsuranceLumpSum3 * 100
			End If
		Else
			HealthInsuranceAmount = 0
		End If
	End Sub
	
	Private Shared Sub UPLSTLZZ()
		AnnualTaxable = WageTaxAnnual * 100
		UPANTEIL()
		WageTaxPeriod = ANTEIL1
	End Sub
	
	''' <summary>
	''' Keeps the unrounded income in ZVEFAKTOR and sets Amount to whole euros per tariff share;
	''' incomes below 1 give zero.
	''' </summary>
	Private Shared Sub UPMLST()

		'    Anpassung der Eingangsparameter und Aufruf der Grundtabelle
		
		    ZVEFAKTOR = TaxableIncome
		    If TaxableIncome < 1 Then
		        TaxableIncome = 0
		        Amount = 0
		    Else
		        Amount = TaxableIncome / TariffCode       ' Ganzjahresteilbetrag berechnen
		        Amount = System.Math.Floor(Amount)         ' Abrunden
		    End If
		    If TaxClass < 5 Then
		        UPTAB13()
		    Else
		        MST56()
		    End If
		

	End Sub
	
	''' <summary>
	''' InsuranceLumpSum becomes the larger of two sums rounded up to whole euros: InsuranceLumpSum1
	''' plus the capped 12 percent amount, or InsuranceLumpSum1 plus InsuranceLumpSum3 from MVSP.
	''' TaxableGrossWagePension is capped in place.
	''' </summary>
	Private Shared Sub UPEVP()
		If PensionInsuranceStatus > 1 Then
			InsuranceLumpSum1 = 0
		Else
			If PensionInsuranceStatus = 0 Then
				If TaxableGrossWagePension > 69600 Then
					TaxableGrossWagePension = 69600
				End If
			Else
				If TaxableGrossWagePension > 58800 Then
					TaxableGrossWagePension = 58800
				End If
			End If
			' Example with base 30000: 15600 * 0.0945 = 1474.20, with each product truncated to
			' the cent. The 12 percent amount of 3600 is capped at 1900, so InsuranceLumpSumN is
			' 3375.
			InsuranceLumpSum1 = (TaxableGrossWagePension * 0.52)
			InsuranceLumpSum1 *= 100
			InsuranceLumpSum1 = Int(InsuranceLumpSum1)
			InsuranceLumpSum1 /= 100
			InsuranceLumpSum1 = (InsuranceLumpSum1 * 0.0945)
			InsuranceLumpSum1 *= 100
			InsuranceLumpSum1 = Int(InsuranceLumpSum1)
			InsuranceLumpSum1 /= 100
		End If
		InsuranceLumpSum2 = (TaxableGrossWagePension * 0.12)
		InsuranceLumpSum2 *= 100
		InsuranceLumpSum2 = Int(InsuranceLumpSum2)
		InsuranceLumpSum2 /= 100
		If TaxClass = 3 Then
			MaxInsuranceDeduction = 3000
		Else
			MaxInsuranceDeduction = 1900
		End If
		If InsuranceLumpSum2 > MaxInsuranceDeduction Then
			InsuranceLumpSum2 = MaxInsuranceDeduction
		End If
		InsuranceLumpSumN = InsuranceLumpSum1 + InsuranceLumpSum2
		InsuranceLumpSumN = System.Math.Ceiling(InsuranceLumpSumN)
		
		' MVSP applies the lower 47250 cap only after the amounts above used the higher caps.
		' Continuing the example with statutory insurance: 30000 * 0.08925 = 2677.50, plus 1474.20
		' gives 4152, which replaces 3375.
		MVSP()
		If InsuranceLumpSumN > InsuranceLumpSum Then
			InsuranceLumpSum = InsuranceLumpSumN
		End If
	End Sub
	
	''' <summary>
	''' For statutory insurance, multiplies the employee health and care rates by the capped base.
	''' For private insurance, uses the monthly premium in cents times 12, in euros, minus the
	''' employer rates when PrivateHealthFlag is 2, and zero in class 6.
	''' </summary>
	Private Shared Sub MVSP()
		If TaxableGrossWagePension > 47250 Then
			TaxableGrossWagePension = 47250
		End If
		If PrivateHealthFlag > 0 Then
			If TaxClass = 6 Then
				InsuranceLumpSum3 = 0
			Else
				InsuranceLumpSum3 = (PrivateHealthPremium * 12) / 100
				InsuranceLumpSum3 = System.Math.Floor(InsuranceLumpSum3 * 100) / 100
				If PrivateHealthFlag = 2 Then
					HealthRateEmployer = 0.07 '    Art.1a
					If CareInsuranceState = 1 Then
						CareRateEmployer = 0.00525 '    Art.1a
					Else
						CareRateEmployer = 0.01025 '    Art.1a
					End If
					InsuranceLumpSum3 -= TaxableGrossWagePension * (HealthRateEmployer + CareRateEmployer) '    Art.1a
					InsuranceLumpSum3 = System.Math.Floor(InsuranceLumpSum3 * 100) / 100
				End If
			End If
		Else
			HealthRateEmployee = 0.079 '    Art.1a
			If CareInsuranceState = 1 Then
				CareRateEmployee = 0.01525 '    Art.1
			Else
				CareRateEmployee = 0.01025 '    Art.1
			End If
			If CareInsuranceSurcharge = 1 Then
				CareRateEmployee = CareRateEmployee + 0.0025 '    Art.1
			End If
			InsuranceLumpSum3 = TaxableGrossWagePension * (HealthRateEmployee + CareRateEmployee) '    Art.1a
			InsuranceLumpSum3 = System.Math.Floor(InsuranceLumpSum3 * 100) / 100
		End If
		InsuranceLumpSum = InsuranceLumpSum3 + InsuranceLumpSum1
		InsuranceLumpSum = System.Math.Ceiling(InsuranceLumpSum)
	End Sub
	
	''' <summary>
	''' Up to 26441, UP56 gives the tax, and above 9550 it is limited to the tax at 9550 plus 42
	''' percent of the excess. Above 26441, 42 percent of the excess is added to the tax at 26441,
	''' except that beyond 200584 a fixed 73140.06 plus 45 percent of the excess over 200584 is
	''' added instead.
	''' </summary>
	Private Shared Sub MST56()

		'    Lohnsteuer für SZENARIO 3 Steuerklasse 5 und 6
		
		    TaxRoundedX = Amount
		    If TaxRoundedX > 26441 Then
		        TaxRounded = 26441
		        UP56()
		        If TaxRoundedX > 200584 Then
		            Tax = Tax + 73140.06
		            Tax = Tax + ((TaxRoundedX - 200584) * 0.45)
		            Tax = Int(Tax)
		        Else
		            Tax = Tax + ((TaxRoundedX - 26441) * 0.42)
		            Tax = Int(Tax)
		        End If
		    Else
		        TaxRounded = TaxRoundedX
		        UP56()
		        If TaxRoundedX > 9550 Then
		            VERGL = Tax
		            TaxRounded = 9550
		            UP56()
		            HOCH = Tax + ((TaxRoundedX - 9550) * 0.42)
		            HOCH = Int(HOCH)
		            If HOCH < VERGL Then
		                Tax = HOCH
		            Else
		                Tax = VERGL
		            End If
		        End If
		    End If
		

	End Sub
	
	''' <summary>
	''' Doubles the tariff difference between 125 and 75 percent of TaxRounded, each cut to cents,
	''' with a floor of 14 percent of TaxRounded. Example: 10000 gives 790 and 0, so 1580 beats
	''' 1400. This overwrites Amount.
	''' </summary>
	Private Shared Sub UP56()

		    Amount = TaxRounded * 1.25
		    Amount *= 100
		    Amount = Int(Amount)
		    Amount /= 100
		    UPTAB13()
		    Tax1 = Tax
		    Amount = TaxRounded * 0.75
		    Amount *= 100
		    Amount = Int(Amount)
		    Amount /= 100
		    UPTAB13()
		    Tax2 = Tax
		
		    DIFF = (Tax1 - Tax2) * 2
		    MIST = (TaxRounded * 0.14)
		    MIST = Int(MIST)
		    If MIST > DIFF Then
		        Tax = MIST
		    Else
		        Tax = DIFF
		    End If
		    

	End Sub
	
	''' <summary>
	''' Solidarity is 5.5 percent of AnnualAssessmentBase, truncated to the cent and limited to 20
	''' percent of the excess over 972 times TariffCode. Example: base 1000 gives 55.00 against
	''' 5.60, so the result is 5.60.
	''' </summary>
	Private Shared Sub MSOLZ()
		SolidarityFreeAmount = 972 * TariffCode
		If AnnualAssessmentBase > SolidarityFreeAmount Then
			SolidarityAnnual = (AnnualAssessmentBase * 5.5)
			SolidarityAnnual = Int(SolidarityAnnual)
			SolidarityAnnual /= 100
			SOLZMIN = (AnnualAssessmentBase - SolidarityFreeAmount) * 20 / 100
			If SOLZMIN < SolidarityAnnual Then
				SolidarityAnnual = SOLZMIN
			End If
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
	
	''' <summary>
	''' Splits AnnualTaxable in cents by PayPeriod and truncates to whole cents, except for annual,
	''' which is left unchanged; for example, 123456 monthly gives 10288.
	''' </summary>
	Private Shared Sub UPANTEIL()
		If (PayPeriod = 1) Then
			ANTEIL1 = AnnualTaxable
		End If
		
		If (PayPeriod = 2) Then
			ANTEIL1 = AnnualTaxable / 12
			ANTEIL1 = Int(ANTEIL1)
		End If
		
		If (PayPeriod = 3) Then
			ANTEIL1 = (AnnualTaxable * 7) / 360
			ANTEIL1 = Int(ANTEIL1)
		End If
		
		If (PayPeriod = 4) Then
			ANTEIL1 = AnnualTaxable / 360
			ANTEIL1 = Int(ANTEIL1)
		End If
	End Sub
	
	''' <summary>
	''' Taxes other payments as LSTSO minus LSTOSO, scaled and rounded down to whole euros; for
	''' example, 350000 minus 300000 with ScalingFactor 1 gives 50000 cents. PayPeriod 1 and the
	''' PensionMonthCount default stay set for the rest of the run.
	''' </summary>
	Private Shared Sub MSONST()
		PayPeriod = 1
		If PensionMonthCount = 0 Then
			PensionMonthCount = 12
		End If
		If SONSTB = 0 Then
			HealthInsuranceOther = 0
			LSTSO = 0
			TaxSupplement = 0
			SolidarityTaxSpecial = 0
			ChurchTaxBaseSpecial = 0
		Else
			MOSONST()
			' UPVKV is read before and after the recomputation, so HealthInsuranceOther keeps only
			' the increase caused by other payments.
			UPVKV()
			HealthInsuranceOther = HealthInsuranceAmount
			AnnualTaxableGross = System.Math.Floor(AnnualGrossWage + SONSTB) / 100
			AnnualTaxablePension = System.Math.Floor(AnnualPension + PensionExempt) / 100
			PensionBaseSpecial = STERBE
			MRE4SONST()
			MLSTJAHR()
			UPVKV()
			HealthInsuranceOther = HealthInsuranceAmount - HealthInsuranceOther
			LSTSO = Tax * 100
			'************ Berechnung der sonstigen Bezüge
			TaxSupplement = System.Math.Floor((LSTSO - LSTOSO) * ScalingFactor / 100) * 100
			If TaxSupplement < 0 Then 'd.h., die Sonstigen Bezüge wurden negativ
				TaxSupplement = 0
			End If
			SolidarityTaxSpecial = Int(TaxSupplement * 5.5 / 100)
			If ChurchTaxFlag > 0 Then
				ChurchTaxBaseSpecial = TaxSupplement
			Else
				ChurchTaxBaseSpecial = 0
			End If
			
		End If
	End Sub
	
End Class
