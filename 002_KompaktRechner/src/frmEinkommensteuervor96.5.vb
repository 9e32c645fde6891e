' Computes an income tax amount and a marginal rate from _income with a five-zone piecewise
' formula for each of several tariff years, plus a stepped table lookup from ERWERB into
' ZoneTableValue. Each tariff routine reads only _income and writes its results into the shared
' fields _incomeTax, _marginalRate and _lawReference, using _pendingAmount and _calculationBase as
' scratch. A caller must therefore set _income first and read the results before calling another
' routine. The zone tests are separate If blocks rather than ElseIf, but their ranges are disjoint
' and together cover every value, so exactly one block runs per call.
Partial Public Class frmEinkommensteuervor96
    Inherits Standartformular


    ''' <summary>
    ''' The zones are tax-free, then two quadratic zones in y (the excess over the zone start
    ''' divided by 10000), then linear 42 and 45 percent zones. _marginalRate is the slope of the
    ''' active formula, expressed in percent.
    ''' </summary>
    Private Sub UPTAB2013()
        _lawReference = "Gesetz zum Abbau der kalten Progression."
        If _income < 8131 Then
            _incomeTax = 0
            _marginalRate = 0
        End If
        If _income >= 8131 And _income < 13470 Then
            ' Example: _income = 10130 gives y = 2000/10000 = 0.2. Multiplying by 1000000,
            ' truncating with Int and dividing back keeps at most six decimals of y, so 0.2 stays
            ' 0.2.
            _pendingAmount = (_income - 8130) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            ' The tax is (933.7·y + 1400)·y. For y = 0.2 that is 1586.74 · 0.2 = 317.348, which
            ' Int cuts to 317.
            _calculationBase = _pendingAmount * 933.7
            _calculationBase = _calculationBase + 1400
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            ' 1867.4 is twice 933.7, so this is the derivative of the tax formula scaled to
            ' percent. For y = 0.2 it gives (373.48 + 1400)/100 = 17.7348.
            _marginalRate = (1867.4 * _pendingAmount + 1400) / 100
        End If
        If _income >= 13470 And _income < 52882 Then
            ' Same six-decimal scaling as the zone above, measured from 13469. For _income =
            ' 23469, y = 1 and the tax is 228.74 + 2397 + 1014 = 3639.74, stored as 3639, with a
            ' marginal rate of 28.5448.
            _pendingAmount = (_income - 13469) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount)
            _pendingAmount = _pendingAmount / 1000000
            _calculationBase = _pendingAmount * 228.74
            _calculationBase = _calculationBase + 2397
            _calculationBase = _calculationBase * _pendingAmount
            _incomeTax = _calculationBase + 1014
            _incomeTax = Int(_incomeTax)
            _marginalRate = (457.48 * _pendingAmount + 2397) / 100
        End If
        If _income >= 52882 And _income < 250731 Then
            ' The subtracted constant ties the linear formula to the end of the quadratic zone: at
            ' 52882 both give about 14014. For _income = 100000 the tax is 42000 - 8196 = 33804.
            _incomeTax = _income * 0.42 - 8196
            _incomeTax = Int(_incomeTax)
            _marginalRate = 42
        End If
        If _income >= 250731 Then
            ' For _income = 300000 the tax is 135000 - 15718 = 119282.
            _incomeTax = _income * 0.45 - 15718
            _incomeTax = Int(_incomeTax)
            _marginalRate = 45
        End If
    End Sub

    ''' <summary>
    ''' Same five-zone shape as UPTAB2013, with a higher tax-free limit, a steeper first quadratic
    ''' and shifted constants. The upper zone limits 13470, 52882 and 250731 are unchanged.
    ''' </summary>
    Private Sub UPTAB2014()
        _lawReference = "Gesetz zum Abbau der kalten Progression."
        If _income < 8355 Then
            _incomeTax = 0
            _marginalRate = 0
        End If
        If _income >= 8355 And _income < 13470 Then
            _pendingAmount = (_income - 8354) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            _calculationBase = _pendingAmount * 974.58
            _calculationBase = _calculationBase + 1400
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            ' 1949.16 is again twice the quadratic coefficient 974.58, so the rate stays the
            ' derivative of the tax formula.
            _marginalRate = (1949.16 * _pendingAmount + 1400) / 100
        End If
        If _income >= 13470 And _income < 52882 Then
            _pendingAmount = (_income - 13469) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount)
            _pendingAmount = _pendingAmount / 1000000
            _calculationBase = _pendingAmount * 228.74
            _calculationBase = _calculationBase + 2397
            _calculationBase = _calculationBase * _pendingAmount
            _incomeTax = _calculationBase + 971
            _incomeTax = Int(_incomeTax)
            _marginalRate = (457.48 * _pendingAmount + 2397) / 100
        End If
        If _income >= 52882 And _income < 250731 Then
            _incomeTax = _income * 0.42 - 8239
            _incomeTax = Int(_incomeTax)
            _marginalRate = 42
        End If
        If _income >= 250731 Then
            _incomeTax = _income * 0.45 - 15761
            _incomeTax = Int(_incomeTax)
            _marginalRate = 45
        End If
    End Sub
    ''' <summary>
    ''' All four zone limits move here (8653, 13670, 53666, 254447), and the second quadratic is
    ''' flatter, using 225.4 with a slope term of 450.8.
    ''' </summary>
    Private Sub UPTAB2016()
        _lawReference = "Gesetz zur Anhebung des Grundfreibetrags, des Kinderfreibetrags, des Kindergeldes und des Kinderzuschlags v. 16.7.2015."
        If _income < 8653 Then
            _incomeTax = 0
            _marginalRate = 0
        End If
        If _income >= 8653 And _income < 13670 Then
            _pendingAmount = (_income - 8652) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            _calculationBase = _pendingAmount * 993.62
            _calculationBase = _calculationBase + 1400
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            _marginalRate = (1987.24 * _pendingAmount + 1400) / 100
        End If
        If _income >= 13670 And _income < 53666 Then
            _pendingAmount = (_income - 13669) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount)
            _pendingAmount = _pendingAmount / 1000000
            _calculationBase = _pendingAmount * 225.4
            _calculationBase = _calculationBase + 2397
            _calculationBase = _calculationBase * _pendingAmount
            ' The constants here and in the linear zones carry cents, but Int still drops the
            ' fractional part of the result.
            _incomeTax = _calculationBase + 952.48
            _incomeTax = Int(_incomeTax)
            _marginalRate = (450.8 * _pendingAmount + 2397) / 100
        End If
        If _income >= 53666 And _income < 254447 Then
            _incomeTax = _income * 0.42 - 8394.14
            _incomeTax = Int(_incomeTax)
            _marginalRate = 42
        End If
        If _income >= 254447 Then
            _incomeTax = _income * 0.45 - 16027.52
            _incomeTax = Int(_incomeTax)
            _marginalRate = 45
        End If
    End Sub

    ''' <summary>
    ''' Keeps the upper limits of UPTAB2013 and UPTAB2014 but starts the first quadratic at 8473
    ''' with coefficient 997.6, and sets the same _lawReference text as UPTAB2016.
    ''' </summary>
    Private Sub UPTAB2015()
        'Gesetz zur Anhebung des Grundfreibetrags, des Kinderfreibetrags, des Kindergeldes und des Kinderzuschlags v. 16.7.2015.
        _lawReference = "Gesetz zur Anhebung des Grundfreibetrags, des Kinderfreibetrags, des Kindergeldes und des Kinderzuschlags v. 16.7.2015."
        If _income < 8473 Then
            _incomeTax = 0
            _marginalRate = 0
        End If
        If _income >= 8473 And _income < 13470 Then
            ' Because y is measured from 8472, the first taxed income of 8473 gives y = 0.0001 and
            ' a tax of about 0.14, which Int cuts to 0.
            _pendingAmount = (_income - 8472) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount) / 1000000
            _calculationBase = _pendingAmount * 997.6
            _calculationBase = _calculationBase + 1400
            _incomeTax = _calculationBase * _pendingAmount
            _incomeTax = Int(_incomeTax)
            _marginalRate = (1995.2 * _pendingAmount + 1400) / 100
        End If
        If _income >= 13470 And _income < 52882 Then
            _pendingAmount = (_income - 13469) / 10000
            _pendingAmount = _pendingAmount * 1000000
            _pendingAmount = Int(_pendingAmount)
            _pendingAmount = _pendingAmount / 1000000
            _calculationBase = _pendingAmount * 228.74
            _calculationBase = _calculationBase + 2397
            _calculationBase = _calculationBase * _pendingAmount
            _incomeTax = _calculationBase + 948.68
            _incomeTax = Int(_incomeTax)
            _marginalRate = (457.48 * _pendingAmount + 2397) / 100
        End If
        If _income >= 52882 And _income < 250731 Then
            _incomeTax = _income * 0.42 - 8261.29
            _incomeTax = Int(_incomeTax)
            _marginalRate = 42
        End If
        If _income >= 250731 Then
            _incomeTax = _income * 0.45 - 15783.19
            _incomeTax = Int(_incomeTax)
            _marginalRate = 45
        End If
    End Sub

    ''' <summary>
    ''' Steps ERWERB through ascending thresholds 54 apart. Since each If overwrites the previous
    ''' one, ZoneTableValue ends as the value of the highest threshold not above ERWERB.
    ''' </summary>
    Private Sub ComputeBracket1993()
        ' Below 10530 no threshold matches and the value stays 0.
        ZoneTableValue = 0
        If ERWERB >= 10530 Then ZoneTableValue = 30   '1993
        ' Example: ERWERB = 10600 passes 10530 and 10584 but not 10638, leaving 63.
        If ERWERB >= 10584 Then ZoneTableValue = 63
        If ERWERB >= 10638 Then ZoneTableValue = 96 '1993
        If ERWERB >= 10692 Then ZoneTableValue = 126
        If ERWERB >= 10746 Then ZoneTableValue = 159
        If ERWERB >= 10800 Then ZoneTableValue = 192 '1993
        If ERWERB >= 10854 Then ZoneTableValue = 222
        If ERWERB >= 10908 Then ZoneTableValue = 255
        If ERWERB >= 10962 Then ZoneTableValue = 288 '1993
        If ERWERB >= 11016 Then ZoneTableValue = 318
        If ERWERB >= 11070 Then ZoneTableValue = 351
        If ERWERB >= 11124 Then ZoneTableValue = 384 '1993
        If ERWERB >= 11178 Then ZoneTableValue = 417
        If ERWERB >= 11232 Then ZoneTableValue = 447
        If ERWERB >= 11286 Then ZoneTableValue = 480
        If ERWERB >= 11340 Then ZoneTableValue = 513
        If ERWERB >= 11394 Then ZoneTableValue = 546
        If ERWERB >= 11448 Then ZoneTableValue = 579
        If ERWERB >= 11502 Then ZoneTableValue = 609
        If ERWERB >= 11556 Then ZoneTableValue = 642
        If ERWERB >= 11610 Then ZoneTableValue = 675
        If ERWERB >= 11664 Then ZoneTableValue = 708
        If ERWERB >= 11718 Then ZoneTableValue = 741
        If ERWERB >= 11772 Then ZoneTableValue = 774
        If ERWERB >= 11826 Then ZoneTableValue = 807
        If ERWERB >= 11880 Then ZoneTableValue = 837
        If ERWERB >= 11934 Then ZoneTableValue = 870
        If ERWERB >= 11988 Then ZoneTableValue = 903
        If ERWERB >= 12042 Then ZoneTableValue = 936
        If ERWERB >= 12096 Then ZoneTableValue = 969
        If ERWERB >= 12150 Then ZoneTableValue = 1002
        If ERWERB >= 12204 Then ZoneTableValue = 1035
        If ERWERB >= 12258 Then ZoneTableValue = 1068
        If ERWERB >= 12312 Then ZoneTableValue = 1101
        If ERWERB >= 12366 Then ZoneTableValue = 1134
        If ERWERB >= 12420 Then ZoneTableValue = 1167
        If ERWERB >= 12474 Then ZoneTableValue = 1200
        If ERWERB >= 12528 Then ZoneTableValue = 1233
        If ERWERB >= 12582 Then ZoneTableValue = 1266
        If ERWERB >= 12636 Then ZoneTableValue = 1299
        If ERWERB >= 12690 Then ZoneTableValue = 1332
        If ERWERB >= 12744 Then ZoneTableValue = 1365
        ' From 12798 upward, every call yields 100000, the table's top entry.
        If ERWERB >= 12798 Then ZoneTableValue = 100000
    End Sub


End Class
