' Computes the annual tariff tax for a rounded income held in clMain.Amount and leaves the result
' in clMain.Tax. UPTAB10 applies a five-zone formula and scales it by TariffCode. MST56 serves the
' tax classes that UPMLST sends to it. It calls UP56 at fixed points and extends the result
' linearly. UP56 runs UPTAB10 at 125% and 75% of a value and turns the difference into a tax.
' Every step reads and writes shared clMain fields, so each call overwrites Amount and Tax.
Partial Public Class WageTaxCalculator2010
    Private Shared Sub MST56()
        ' Amount must be saved here because every UP56 call overwrites it. Above 26441, the tax at
        ' 26441 is extended linearly. Otherwise the UP56 result on the full value competes with a
        ' 42% extension from 9429.
        clMain.TaxRoundedX = clMain.Amount
        If clMain.TaxRoundedX > 26441 Then
            clMain.TaxRounded = 26441
            UP56()
            If clMain.TaxRoundedX > 200584 Then
                ' 73140.06 equals (200584 − 26441) × 0.42. The whole 42% band up to 200584 is
                ' added as one constant before 45% is charged on the excess.
                clMain.Tax += 73140.06
                clMain.Tax += (clMain.TaxRoundedX - 200584) * 0.45
                clMain.Tax = Int(clMain.Tax)
            Else
                clMain.Tax += (clMain.TaxRoundedX - 26441) * 0.42
                clMain.Tax = Int(clMain.Tax)
            End If
        Else
            clMain.TaxRounded = clMain.TaxRoundedX
            UP56()
            If clMain.TaxRoundedX > 9429 Then
                ' VERGL keeps the tax on the full value. The tax at 9429 plus 42% of the excess is
                ' the alternative, and the smaller of the two is kept.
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

    Private Shared Sub UP56()
        ' Both scaled amounts are truncated to cents before UPTAB10 runs. Example with TaxRounded
        ' 10000: UPTAB10 gives 813 on 12500 and 0 on 7500. DIFF is then 1626, which beats MIST of
        ' 1400, so Tax becomes 1626.
        clMain.Amount = clMain.TaxRounded * 1.25
        clMain.Amount *= 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount /= 100
        UPTAB10()
        clMain.Tax1 = clMain.Tax
        clMain.Amount = clMain.TaxRounded * 0.75
        clMain.Amount *= 100
        clMain.Amount = Int(clMain.Amount)
        clMain.Amount /= 100
        UPTAB10()
        clMain.Tax2 = clMain.Tax
        clMain.DIFF = (clMain.Tax1 - clMain.Tax2) * 2
        ' MIST is a floor of 14% of the value, truncated to a whole number.
        clMain.MIST = clMain.TaxRounded * 0.14
        clMain.MIST = Int(clMain.MIST)
        If clMain.MIST > clMain.DIFF Then
            clMain.Tax = clMain.MIST
        Else
            clMain.Tax = clMain.DIFF
        End If
    End Sub

    Public Shared Sub UPTAB10()
        ' The top rate is reset on every call and raised to 45 only in the last zone. The five
        ' zone bounds are contiguous, so exactly one block sets Tax for any Amount.
        clMain.Spitzensteuersatz = 42

        If clMain.Amount < 8005 Then
            clMain.Tax = 0
            clMain.EStGrenz = 0
        End If

        If clMain.Amount >= 8005 And clMain.Amount < 13470 Then
            ' Example with Amount 10000: AuxiliaryValue is 0.1996 and ComputedValue is 1582.069.
            ' Tax is 315.78, which truncates to 315.
            clMain.AuxiliaryValue = (clMain.Amount - 8004) / 10000
            clMain.AuxiliaryValue *= 1000000
            ' Truncates the zone variable to six decimal places before it enters the polynomial.
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue) / 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 912.17
            clMain.ComputedValue += 1400
            clMain.Tax = clMain.ComputedValue * clMain.AuxiliaryValue
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = (1824.34 * clMain.AuxiliaryValue * 1 + 1400) / 100
        End If

        If clMain.Amount >= 13470 And clMain.Amount < 52882 Then
            clMain.AuxiliaryValue = (clMain.Amount - 13469) / 10000
            clMain.AuxiliaryValue *= 1000000
            clMain.AuxiliaryValue = Int(clMain.AuxiliaryValue)
            clMain.AuxiliaryValue /= 1000000
            clMain.ComputedValue = clMain.AuxiliaryValue * 228.74
            clMain.ComputedValue += 2397
            clMain.ComputedValue *= clMain.AuxiliaryValue
            clMain.Tax = clMain.ComputedValue + 1038
            clMain.Tax = Int(clMain.Tax)
            ' 457.48 is twice 228.74, so this is the slope of the zone polynomial expressed as a
            ' percentage.
            clMain.EStGrenz = (457.48 * clMain.AuxiliaryValue * 1 + 2397) / 100
        End If

        If clMain.Amount >= 52882 And clMain.Amount < 250731 Then
            clMain.Tax = clMain.Amount * 0.42 - 8172
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 42
        End If

        If clMain.Amount >= 250731 Then
            clMain.Tax = clMain.Amount * 0.45 - 15694
            clMain.Tax = Int(clMain.Tax)
            clMain.EStGrenz = 45
            clMain.Spitzensteuersatz = 45
        End If

        ' UPMLST divided the income by TariffCode, so with TariffCode 2 this doubles the tax
        ' computed on half the income.
        clMain.Tax *= clMain.TariffCode
    End Sub
End Class
