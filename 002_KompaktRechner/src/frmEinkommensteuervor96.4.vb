Partial Public Class frmEinkommensteuervor96
    Inherits Standartformular

    ''' <summary>
    ''' The zones are tested in ascending order, and each If assigns only when its range matches.
    ''' Incomes below the first zone get zero tax and a zero marginal rate.
    ''' </summary>
    Private Sub UPTAB2000()
        _lawReference = "Tarif 2000"
        If _income <= 13499 Then _incomeTax = 0 : _marginalRate = 0
        If _income >= 13500 And _income <= 17495 Then
            ' Progression zone: y = (income - 13446) / 10000, cut to 5 decimals. The tax is
            ' (262.76 * y + 2290) * y. The marginal-rate factor 525.52 is twice 262.76, so
            ' _marginalRate is the derivative of that formula, expressed in percent.
            _pendingAmount = Int((_income - 13446) / 10000 * 100000) / 100000
            ' Each intermediate value is cut to 3 decimals before the next step. Dropping a cut
            ' may move the final Int result by a whole unit.
            _calculationBase = Int(_pendingAmount * 262.76 * 1000) / 1000
            _calculationBase = _calculationBase + 2290
            _incomeTax = Int(_calculationBase * _pendingAmount)
            _marginalRate = (525.52 * _pendingAmount + 2290) / 100
        End If
        ' Middle zone example at income 30000: y = 1.2558. The base is cut to 167.95, plus 2500
        ' gives 2667.95. Times y and cut, that is 3350.411, plus 957 gives 4307.411. So the tax is
        ' 4307 and the marginal rate is 28.36.
        If _income >= 17496 And _income <= 114695 Then
            _pendingAmount = Int((_income - 17442) / 10000 * 100000) / 100000
            _calculationBase = _pendingAmount * 133.74
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 2500
            _calculationBase = Int(_calculationBase * _pendingAmount * 1000) / 1000
            _incomeTax = Int(_calculationBase + 957)
            _marginalRate = (267.48 * _pendingAmount + 2500) / 100
        End If
        ' At 114695 the middle formula gives 37919.568, so the tax is 37919. At 114696 the top
        ' formula gives Int(37919.96) = 37919, so the tax does not jump at this boundary. Changing
        ' 20575 or the middle-zone constants without checking this pair would break that.
        If _income >= 114696 Then
            ' The top zone is linear: a flat rate minus a constant, so the marginal rate is fixed.
            _incomeTax = Int(_income * 0.51 - 20575)
            _marginalRate = 51
        End If
    End Sub

    ''' <summary>
    ''' Same shape as UPTAB2000: a zero zone, two zones with quadratic formulas in y, then a linear
    ''' top zone. Each zone writes _incomeTax and _marginalRate. The top zone does not touch
    ''' _pendingAmount or _calculationBase, so those keep the values from any earlier call.
    ''' </summary>
    Private Sub UPTAB2002()
        _lawReference = "Tarif 2002 (erster EURO-Tarif)"
        ' 2003 uses exactly the same formulas as 2002. Only the law label changes.
        If sbJahr.Value = 2003 Then _lawReference = "Tarif 2002 (verläng. durch FlutopferSolG)"

        ' From here on the limits use < and >=, so every income value matches exactly one of the
        ' four Ifs. This differs from UPTAB2000, whose limits are whole numbers on both sides.
        If _income < 7236 Then _incomeTax = 0 : _marginalRate = 0
        If _income >= 7236 And _income < 9252 Then
            ' Here y = (income - 7200) / 10000, cut to 5 decimals. The factor 1537.7 is twice
            ' 768.85, so _marginalRate is the derivative of the tax formula in percent. Example at
            ' 8000: y = 0.08 and the base is about 2051.51. The tax is Int(164.12) = 164 and the
            ' marginal rate 21.13.
            _pendingAmount = (_income - 7200) / 10000 : _pendingAmount = Int(_pendingAmount * 100000) / 100000
            _calculationBase = Int(_pendingAmount * 768.85 * 1000) / 1000
            _calculationBase = _calculationBase + 1990
            _incomeTax = Int(_calculationBase * _pendingAmount)
            _marginalRate = (1537.7 * _pendingAmount + 1990) / 100
        End If
        If _income >= 9252 And _income < 55008 Then
            ' This zone cuts y to 6 decimals, while the first zone cuts it to 5.
            _pendingAmount = (_income - 9216) / 10000 : _pendingAmount = Int(_pendingAmount * 1000000) / 1000000
            _calculationBase = _pendingAmount * 278.65
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 2300
            _calculationBase = Int(_calculationBase * _pendingAmount * 1000) / 1000
            _incomeTax = Int(_calculationBase + 432)
            _marginalRate = (557.3 * _pendingAmount + 2300) / 100
        End If
        If _income >= 55008 Then
            ' Example at 55008: 0.485 * 55008 - 9872 = 16806.88, so the tax is 16806.
            _incomeTax = Int(_income * 0.485 - 9872)
            _marginalRate = 48.5
        End If
    End Sub

    ''' <summary>
    ''' This routine writes the same _lawReference text as UPTAB2004, so the label alone does not
    ''' show which of the two produced a result.
    ''' </summary>
    Private Sub UPTAB2004_der_nie_Gesetz_wurde()
        _lawReference = "HaushaltsbegleitG 2004 (teilw vorgez T2005)"

        If _income < 7427 Then _incomeTax = 0 : _marginalRate = 0
        If _income >= 7427 And _income < 12756 Then
            ' Unlike UPTAB2000 and UPTAB2002, only y is cut here, to 6 decimals. The products keep
            ' full precision until the final Int, so results can differ by a unit from a version
            ' that cuts each step.
            _pendingAmount = (_income - 7426) / 10000 : _pendingAmount = Int(_pendingAmount * 1000000) / 1000000
            _calculationBase = _pendingAmount * 747.8
            _calculationBase = _calculationBase + 1700
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            _marginalRate = (1495.6 * _pendingAmount + 1700) / 100
        End If
        If _income >= 12756 And _income < 52293 Then
            _pendingAmount = (_income - 12755) / 10000 : _pendingAmount = Int(_pendingAmount * 1000000) / 1000000
            _calculationBase = _pendingAmount * 278.59
            _calculationBase = _calculationBase + 2497
            _calculationBase = _calculationBase * _pendingAmount
            _incomeTax = _calculationBase + 1118
            _incomeTax = Int(_incomeTax)
            _marginalRate = (557.18 * _pendingAmount + 2497) / 100
        End If
        If _income >= 52293 Then
            ' Example at 52293: 0.47 * 52293 - 9232 = 15345.71, giving 15345.
            _incomeTax = _income * 0.47 - 9232
            _incomeTax = Int(_incomeTax)
            _marginalRate = 47
        End If
    End Sub

    ''' <summary>
    ''' Same zone limits as UPTAB2005, with different coefficients and top rate.
    ''' </summary>
    Private Sub UPTAB2004()
        _lawReference = "HaushaltsbegleitG 2004 (teilw vorgez T2005)"

        If _income < 7665 Then _incomeTax = 0 : _marginalRate = 0
        If _income >= 7665 And _income < 12740 Then
            ' The 6-decimal cut of y is spread over three statements. It yields the same value as
            ' the one-line form used in the middle zone below.
            _pendingAmount = (_income - 7664) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            _calculationBase = _pendingAmount * 793.1
            _calculationBase = _calculationBase + 1600
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            ' 1586.2 is twice 793.1, so the marginal rate is again the derivative of the
            ' first-zone tax formula.
            _marginalRate = (1586.2 * _pendingAmount + 1600) / 100
        End If
        If _income >= 12740 And _income < 52152 Then
            _pendingAmount = (_income - 12739) / 10000
            _pendingAmount = Int(_pendingAmount * 1000000) / 1000000
            _calculationBase = _pendingAmount * 265.78
            _calculationBase = _calculationBase + 2405
            _calculationBase = _calculationBase * _pendingAmount
            _incomeTax = _calculationBase + 1016
            _incomeTax = Int(_incomeTax)
            _marginalRate = (531.56 * _pendingAmount + 2405) / 100
        End If
        If _income >= 52152 Then
            ' Example at 60000: 0.45 * 60000 - 8845 = 18155.
            _incomeTax = _income * 0.45 - 8845
            _incomeTax = Int(_incomeTax)
            _marginalRate = 45
        End If
    End Sub

    Private Sub UPTAB2005()
        _lawReference = "StSenkErgG v. 19.12.2000, EuroUmRechG"
        If _income < 7665 Then _incomeTax = 0 : _marginalRate = 0
        If _income >= 7665 And _income < 12740 Then
            _pendingAmount = (_income - 7664) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            ' Example at income 10000: y = 0.2336, giving 0.2336 * 883.74 + 1500 = 1706.44. Then
            ' 1706.44 * 0.2336 = 398.62, so the tax is 398. The marginal rate is (1767.48 * 0.2336
            ' + 1500) / 100 = 19.13.
            _calculationBase = _pendingAmount * 883.74
            _calculationBase = _calculationBase + 1500
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            _marginalRate = (1767.48 * _pendingAmount + 1500) / 100
        End If
        ' Example at income 30000: y = 1.7261 and the base 394.83 + 2397 = 2791.83. Times y that
        ' gives about 4818.97, plus 989 is 5807.97, so the tax is 5807. The marginal rate is
        ' (457.48 * 1.7261 + 2397) / 100 = 31.87.
        If _income >= 12740 And _income < 52152 Then
            _pendingAmount = (_income - 12739) / 10000
            _pendingAmount = Int(_pendingAmount * 1000000) / 1000000
            _calculationBase = _pendingAmount * 228.74
            _calculationBase = _calculationBase + 2397
            _calculationBase = _calculationBase * _pendingAmount
            _incomeTax = _calculationBase + 989
            _incomeTax = Int(_incomeTax)
            _marginalRate = (457.48 * _pendingAmount + 2397) / 100
        End If
        ' At 52151 the middle formula gives 13989.09 and at 52152 this one gives 13989.84, so both
        ' yield a tax of 13989. Keep 7914 and the middle-zone constant 989 consistent when
        ' changing either.
        If _income >= 52152 Then
            _incomeTax = _income * 0.42 - 7914
            _incomeTax = Int(_incomeTax)
            _marginalRate = 42
        End If
    End Sub

    ''' <summary>
    ''' Same as UPTAB2005, except the 42% zone ends below 250001 and a 45% zone follows.
    ''' </summary>
    Private Sub UPTAB2007()
        _lawReference = "StÄndG 2007 v. 19.06.2006"
        If _income < 7665 Then _incomeTax = 0 : _marginalRate = 0
        ' This zone's formula and limits match the first progression zone of UPTAB2005 line for
        ' line.
        If _income >= 7665 And _income < 12740 Then
            _pendingAmount = (_income - 7664) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            _calculationBase = _pendingAmount * 883.74
            _calculationBase = _calculationBase + 1500
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            _marginalRate = (1767.48 * _pendingAmount + 1500) / 100
        End If
        If _income >= 12740 And _income < 52152 Then
            _pendingAmount = (_income - 12739) / 10000
            ' The 6-decimal cut is split into three statements, but it produces the same y as the
            ' middle zone of UPTAB2005.
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount)
            _pendingAmount = _pendingAmount / 1000000
            _calculationBase = _pendingAmount * 228.74
            _calculationBase = _calculationBase + 2397
            _calculationBase = _calculationBase * _pendingAmount
            _incomeTax = _calculationBase + 989
            _incomeTax = Int(_incomeTax)
            _marginalRate = (457.48 * _pendingAmount + 2397) / 100
        End If
        ' The 42% zone now has an upper limit. Incomes of 250001 and above go only to the next If,
        ' so the two top zones never both assign.
        If _income >= 52152 And _income < 250001 Then
            _incomeTax = _income * 0.42 - 7914
            _incomeTax = Int(_incomeTax)
            _marginalRate = 42
        End If
        If _income >= 250001 Then
            ' 15414 = 7914 + 0.03 * 250000, so both formulas give 97086 at 250000 and the tax is
            ' continuous across the boundary. Change both constants together.
            _incomeTax = _income * 0.45 - 15414
            _incomeTax = Int(_incomeTax)
            _marginalRate = 45
        End If
    End Sub

    Private Sub UPTAB2009()
        _lawReference = "G. zur Sicherung von Besch. u. Stab. in Deutschl."
        ' Incomes up to 7834 pay nothing. The first zone starts at 7835 and measures y from 7834,
        ' so y is 0.0001 at the lower limit.
        If _income < 7835 Then _incomeTax = 0 : _marginalRate = 0
        ' Example at 10000: y = 0.2166 and the base 203.53 + 1400 = 1603.53. Times y gives 347.33,
        ' so the tax is 347. The marginal rate is (1879.36 * 0.2166 + 1400) / 100 = 18.07. 1879.36
        ' is twice 939.68.
        If _income >= 7835 And _income < 13140 Then
            _pendingAmount = (_income - 7834) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            _calculationBase = _pendingAmount * 939.68
            _calculationBase = _calculationBase + 1400
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            _marginalRate = (1879.36 * _pendingAmount + 1400) / 100
        End If
        If _income >= 13140 And _income < 52552 Then
            _pendingAmount = (_income - 13139) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount)
            _pendingAmount = _pendingAmount / 1000000
            _calculationBase = _pendingAmount * 228.74
            _calculationBase = _calculationBase + 2397
            _calculationBase = _calculationBase * _pendingAmount
            ' The coefficients 228.74 and 2397 are the same as in the middle zones of UPTAB2005
            ' and UPTAB2007. Only the start point 13139 and the constant 1007 differ.
            _incomeTax = _calculationBase + 1007
            _incomeTax = Int(_incomeTax)
            _marginalRate = (457.48 * _pendingAmount + 2397) / 100
        End If
        If _income >= 52552 And _income < 250401 Then
            ' The limits 52552 and 250401 and the constants 8064 and 15576 belong together. Moving
            ' a limit without adjusting the constants makes the tax jump at that boundary.
            _incomeTax = _income * 0.42 - 8064
            _incomeTax = Int(_incomeTax)
            _marginalRate = 42
        End If
        If _income >= 250401 Then
            ' 15576 = 8064 + 0.03 * 250400, which keeps this zone continuous with the 42% zone.
            _incomeTax = _income * 0.45 - 15576
            _incomeTax = Int(_incomeTax)
            _marginalRate = 45
            ' Among these routines, only this one writes clMain.Spitzensteuersatz, and only for
            ' incomes in this zone.
            clMain.Spitzensteuersatz = 45
        End If
    End Sub

    Private Sub UPTAB2010()
        _lawReference = "G. zur Sicherung von Besch. u. Stab. in Deutschl."
        ' Compared with UPTAB2009, the limits move up and the first-zone coefficients change. The
        ' middle zone keeps 228.74 and 2397 and adds 1038. Unlike UPTAB2009, nothing here writes
        ' clMain.Spitzensteuersatz.
        If _income < 8005 Then _incomeTax = 0 : _marginalRate = 0
        If _income >= 8005 And _income < 13470 Then
            _pendingAmount = (_income - 8004) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            _calculationBase = _pendingAmount * 912.17
            _calculationBase = _calculationBase + 1400
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            _marginalRate = (1824.34 * _pendingAmount + 1400) / 100
        End If
        ' Example at the lower limit 13470: y = 0.0001, so the quadratic part is about 0.24. The
        ' tax is Int(1038.24) = 1038, close to the first zone's value at 13469.
        If _income >= 13470 And _income < 52882 Then
            _pendingAmount = (_income - 13469) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount)
            _pendingAmount = _pendingAmount / 1000000
            _calculationBase = _pendingAmount * 228.74
            _calculationBase = _calculationBase + 2397
            _calculationBase = _calculationBase * _pendingAmount
            _incomeTax = _calculationBase + 1038
            _incomeTax = Int(_incomeTax)
            _marginalRate = (457.48 * _pendingAmount + 2397) / 100
        End If
        ' Example at 250730: 0.42 * 250730 - 8172 = 97134.6, so the tax is 97134.
        If _income >= 52882 And _income < 250731 Then
            _incomeTax = _income * 0.42 - 8172
            _incomeTax = Int(_incomeTax)
            _marginalRate = 42
        End If
        If _income >= 250731 Then
            ' 15694 is 8172 + 0.03 * 250730 = 15693.9, rounded up to a whole number.
            _incomeTax = _income * 0.45 - 15694
            ' At 250731 the formula gives Int(97134.95) = 97134. That equals the 42% result at
            ' 250730, so the rounded constant 15694 causes no jump between the two zones.
            _incomeTax = Int(_incomeTax)
            _marginalRate = 45
        End If
    End Sub

End Class
