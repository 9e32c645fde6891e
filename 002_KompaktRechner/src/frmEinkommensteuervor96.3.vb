' Computes German income tax under several historical tariff schedules. Each routine reads the
' shared field _income, sets the label _lawReference, and leaves the whole-DM tax in _incomeTax
' and the marginal rate in percent in _marginalRate. Every routine overwrites _pendingAmount,
' _scaledIncome and _calculationBase as scratch state, so _income must be set before the call and
' only the two result fields matter afterwards. Flat zones use a linear formula. Progressive zones
' evaluate a polynomial in Horner form, truncating after each step, and take the marginal rate
' from its derivative. Int floors toward negative infinity, and UPTAB90 also truncates _income
' itself.
Imports System.Math

Partial Public Class frmEinkommensteuervor96
    Inherits Standartformular

    'Einkommensteuertarife vor 1996


    Private Sub UPTAB79()
        'Tarif 1979

        _lawReference = "Tarif 1979"

        ' The income is copied into _pendingAmount before it is cut to one decimal, so _income
        ' itself stays unchanged.
        _pendingAmount = _income

        _pendingAmount = Int(_pendingAmount * 10) / 10

        ' The limits are tested in rising order with ElseIf, so each branch implies that the
        ' earlier tests failed; 3690.9 pays nothing and 3691 enters zone 2.
        If _pendingAmount < 3691 Then                           'Kein zu versteuerndes Einkommen
            _incomeTax = 0
            _marginalRate = 0
            Exit Sub

        ElseIf _pendingAmount < 16000.5 Then                    'Tarifzone 2
            ' Linear zone: 10000 gives Int(2200 - 812) = 1388, and Int drops any fractional DM.
            _incomeTax = Int(0.22 * _pendingAmount - 812)
            _marginalRate = 22

        ElseIf _pendingAmount < 48000 Then                      'Tarifzone 3

            ' The zone variable y is the distance above 16000 in units of 10000 DM, cut to five
            ' decimals; 26000 gives y = 1.0.
            _scaledIncome = (_pendingAmount - 16000) / 10000
            _scaledIncome = Int(_scaledIncome * 100000) / 100000

            ' Horner evaluation of ((10.86y - 154.42)y + 925)y + 2200, truncated to three decimals
            ' after each product; for y = 1.0 the steps give about 10.86, -143.56, 781.44 and
            ' 2981.44.
            _calculationBase = Int(10.86 * _scaledIncome * 1000) / 1000

            _calculationBase = Int((_calculationBase - 154.42) * _scaledIncome * 1000) / 1000

            _calculationBase = Int((_calculationBase + 925) * _scaledIncome * 1000) / 1000

            _calculationBase = _calculationBase + 2200
            ' One more multiplication by y plus 2708 makes the tax a quartic in y; for y = 1.0 it
            ' comes to about 5689.44, which Int turns into 5689.
            _incomeTax = _calculationBase * _scaledIncome

            _incomeTax = Int(_incomeTax * 1000) / 1000

            _incomeTax = _incomeTax + 2708

            _incomeTax = Int(_incomeTax)

            ' This is the quartic's derivative in y, with coefficients 4·10.86, 3·154.42, 2·925
            ' and 2200. Because y counts 10000 DM, dividing by 100 gives percent: y = 1.0 gives
            ' 3630.18 / 100 = 36.3018.
            _marginalRate = 43.44 * _scaledIncome * _scaledIncome * _scaledIncome - 463.26 * _scaledIncome * _scaledIncome + 1850 * _scaledIncome + 2200           'berechnung des Grenzsteuersatzes

            _marginalRate = _marginalRate / 100

        ElseIf _pendingAmount <= 129999.5 Then                  'Tarifzone 4

            ' The same scheme, measured from 48000: tax = (((0.1y - 6.07)y + 109.95)y + 4800)y +
            ' 15298, truncated step by step.
            _scaledIncome = (_pendingAmount - 48000) / 10000
            _scaledIncome = Int(_scaledIncome * 100000) / 100000

            _calculationBase = Int((0.1 * _scaledIncome) * 1000) / 1000

            _calculationBase = Int((_calculationBase - 6.07) * _scaledIncome * 1000) / 1000

            _calculationBase = Int((_calculationBase + 109.95) * _scaledIncome * 1000) / 1000

            _calculationBase = _calculationBase + 4800
            _incomeTax = _calculationBase * _scaledIncome

            _incomeTax = Int(_incomeTax * 1000) / 1000

            _incomeTax = _incomeTax + 15298

            _incomeTax = Int(_incomeTax)

            ' Derivative of that quartic: 0.4 = 4·0.1, 18.21 = 3·6.07 and 219.9 = 2·109.95; at y =
            ' 0 the rate is 48 percent.
            _marginalRate = 0.4 * _scaledIncome * _scaledIncome * _scaledIncome - 18.21 * _scaledIncome * _scaledIncome + 219.9 * _scaledIncome + 4800

            _marginalRate = _marginalRate / 100

        Else                                                    'Tarifzone 5

            ' Flat 56 percent zone: 140000 gives Int(78400 - 13644) = 64756.
            _incomeTax = Int(0.56 * _pendingAmount - 13644)
            _marginalRate = 56

        End If

    End Sub


    ''' <summary>
    ''' The 1958 tariff works in whole DM because the income is cut to an integer first, so integer
    ''' limits such as 8009 and 23999 leave no gaps.
    ''' </summary>
    Private Sub UPTAB58()
        'Tarif 1958

        _lawReference = "Tarif 1958"

        _pendingAmount = Int(_income)

        If _pendingAmount < 1680 Then                         'Kein zu versteuerndes Einkommen
            _incomeTax = 0
            _marginalRate = 0
            Exit Sub

        ElseIf _pendingAmount <= 8009 Then                   'Tarifzone 2
            ' Linear zone measured from the 1680 threshold: 5000 gives Int(0.2 · 3320) = 664.
            _calculationBase = _pendingAmount - 1680
            _incomeTax = Int(0.2 * _calculationBase)
            _marginalRate = 20

        ElseIf _pendingAmount <= 23999 Then                  'Tarifzone 3

            ' Here y counts 1000 DM above 8000, is not truncated, and feeds a plain quadratic
            ' instead of a Horner chain.
            _scaledIncome = (_pendingAmount - 8000) / 1000
            _incomeTax = Int(1264 + 272 * _scaledIncome + 2.9 * _scaledIncome * _scaledIncome)

            ' The derivative 272 + 2·2.9y is tax per 1000 DM (per mille), hence the division by
            ' 10: y = 10 gives (272 + 58) / 10 = 33 percent.
            _marginalRate = 5.8 * _scaledIncome + 272

            _marginalRate = _marginalRate / 10

        ElseIf _pendingAmount <= 110039 Then                 'Tarifzone 4

            _scaledIncome = (_pendingAmount - 24000) / 1000
            ' A cubic in y, counted in thousands above 24000; the rate below is its derivative 382
            ' + 2·1.572y - 3·0.006y².
            _incomeTax = Int(6358 + 382 * _scaledIncome + 1.572 * _scaledIncome * _scaledIncome - 0.006 * _scaledIncome * _scaledIncome * _scaledIncome)

            _marginalRate = 382 + 3.144 * _scaledIncome - 0.018000000000000002 * _scaledIncome * _scaledIncome

            _marginalRate = _marginalRate / 10

        Else                                ' Tarifzone 5

            ' Top zone: 53 percent flat, floored to whole DM after the multiplication.
            _incomeTax = 0.53 * _pendingAmount - 11281
            _incomeTax = Int(_incomeTax)
            _marginalRate = 53

        End If

    End Sub


    ''' <summary>
    ''' The 1978 tariff follows the layout of UPTAB79 but uses inclusive upper limits (&lt;=) on the
    ''' one-decimal amount.
    ''' </summary>
    Private Sub UPTAB78()
        'Tarif 1978

        _lawReference = "Tarif 1978"

        _pendingAmount = _income

        _pendingAmount = Int(_pendingAmount * 10) / 10

        If _pendingAmount <= 3329 Then                  'Kein zu versteuerndes Einkommen
            _incomeTax = 0
            _marginalRate = 0
            Exit Sub

        ElseIf _pendingAmount <= 16019 Then             'Tarifzone 2
            ' Zone 2: 10000 gives Int(2200 - 726) = 1474.
            _incomeTax = 0.22 * _pendingAmount - 726
            _incomeTax = Int(_incomeTax)
            _marginalRate = 22

        ElseIf _pendingAmount <= 47999 Then             'Tarifzone 3

            _scaledIncome = (_pendingAmount - 16000) / 10000
            _scaledIncome = Int(_scaledIncome * 100000) / 100000

            ' A cubic in Horner form, ((-49.2y + 505.3)y + 3077)y, with no quartic term. Because
            ' Int floors, a negative intermediate here is pushed further below zero, not toward
            ' it.
            _calculationBase = Int((-49.2 * _scaledIncome) * 1000) / 1000

            _calculationBase = Int((_calculationBase + 505.3) * _scaledIncome * 1000) / 1000

            _calculationBase = Int((_calculationBase + 3077) * _scaledIncome * 1000) / 1000

            ' 2792 is added after the last truncation; for y = 1.0 the chain gives about 3533.1,
            ' so the tax is Int(6325.1) = 6325.
            _incomeTax = _calculationBase + 2792
            _incomeTax = Int(_incomeTax)

            ' Derivative of the cubic: 147.6 = 3·49.2 and 1010.6 = 2·505.3; y = 0 gives 30.77
            ' percent.
            _marginalRate = -147.60000000000002 * _scaledIncome * _scaledIncome + 1010.6 * _scaledIncome + 3077
            _marginalRate = _marginalRate / 100

        ElseIf _pendingAmount <= 130019 Then            'Tarifzone 4

            _scaledIncome = (_pendingAmount - 48000) / 10000

            _calculationBase = Int((0.1 * _scaledIncome) * 1000) / 1000

            _calculationBase = Int((_calculationBase - 6.07) * _scaledIncome * 1000) / 1000

            _calculationBase = Int((_calculationBase + 109.95) * _scaledIncome * 1000) / 1000

            _calculationBase = _calculationBase + 4800
            _incomeTax = _calculationBase * _scaledIncome

            _incomeTax = Int(_incomeTax * 1000) / 1000

            ' The quartic matches zone 4 of UPTAB79, and only the constant differs: at 48000 (y =
            ' 0) the tax is 16200.
            _incomeTax = _incomeTax + 16200

            _incomeTax = Int(_incomeTax)

            _marginalRate = 0.4 * _scaledIncome * _scaledIncome * _scaledIncome - 18.21 * _scaledIncome * _scaledIncome + 219.9 * _scaledIncome + 4800
            _marginalRate = _marginalRate / 100

        Else                                            'Tarifzone 5

            ' Flat 56 percent: 140000 gives Int(78400 - 12742) = 65658.
            _incomeTax = Int(0.56 * _pendingAmount - 12742)
            _marginalRate = 56

        End If

    End Sub


    ''' <summary>
    ''' The 1975 tariff uses the zone polynomials of UPTAB78 with its own zero threshold and added
    ''' constants.
    ''' </summary>
    Private Sub UPTAB75()
        'Tarif 1975

        _lawReference = "Tarif 1975"

        _pendingAmount = _income

        _pendingAmount = Int(_pendingAmount * 10) / 10

        If _pendingAmount <= 3029 Then                          'Kein zu versteuerndes Einkommen
            _incomeTax = 0
            _marginalRate = 0
            Exit Sub

        ElseIf _pendingAmount <= 16019 Then                     'Tarifzone 2
            ' 10000 gives Int(2200 - 660) = 1540.
            _incomeTax = 0.22 * _pendingAmount - 660
            _incomeTax = Int(_incomeTax)
            _marginalRate = 22

        ElseIf _pendingAmount <= 47999 Then                     'Tarifzone 3

            _scaledIncome = (_pendingAmount - 16000) / 10000    'Berechnung der Steuer
            _scaledIncome = Int(_scaledIncome * 100000) / 100000

            _calculationBase = Int((-49.2 * _scaledIncome) * 1000) / 1000

            _calculationBase = Int((_calculationBase + 505.3) * _scaledIncome * 1000) / 1000

            _calculationBase = Int((_calculationBase + 3077) * _scaledIncome * 1000) / 1000

            ' For y = 1.0 the chain gives about 3533.1, and adding 2858 yields a tax of 6391.
            _incomeTax = _calculationBase + 2858
            _incomeTax = Int(_incomeTax)
            _marginalRate = -147.60000000000002 * _scaledIncome * _scaledIncome + 1010.6 * _scaledIncome + 3077
            _marginalRate = _marginalRate / 100

        ElseIf _pendingAmount <= 130019 Then                    'Tarifzone 4

            ' y is cut to five decimals here before the Horner chain.
            _scaledIncome = (_pendingAmount - 48000) / 10000
            _scaledIncome = Int(_scaledIncome * 100000) / 100000

            _calculationBase = Int((0.1 * _scaledIncome) * 1000) / 1000

            _calculationBase = Int((_calculationBase - 6.07) * _scaledIncome * 1000) / 1000

            _calculationBase = Int((_calculationBase + 109.95) * _scaledIncome * 1000) / 1000

            _calculationBase = _calculationBase + 4800
            _incomeTax = _calculationBase * _scaledIncome

            _incomeTax = Int(_incomeTax * 1000) / 1000

            ' At 48000 the tax is 16266, and the quartic adds the progression above that.
            _incomeTax = _incomeTax + 16266

            _incomeTax = Int(_incomeTax)

            _marginalRate = 0.4 * _scaledIncome * _scaledIncome * _scaledIncome - 18.21 * _scaledIncome * _scaledIncome + 219.9 * _scaledIncome + 4800
            _marginalRate = _marginalRate / 100

        Else                                                    'Tarifzone 5

            ' 140000 gives Int(78400 - 12676) = 65724.
            _incomeTax = Int(0.56 * _pendingAmount - 12676)
            _marginalRate = 56

        End If

    End Sub


    ''' <summary>
    ''' The 1965 tariff has six stages and, like UPTAB58, works in whole DM with y counting
    ''' thousands.
    ''' </summary>
    Private Sub UPTAB65()
        'Tarif 1965

        _lawReference = "Tarif 1965"

        _pendingAmount = Int(_income)

        If _pendingAmount < 1680 Then                   'Kein zu versteuerndes Einkommen
            _incomeTax = 0
            _marginalRate = 0
            Exit Sub

        ElseIf _pendingAmount <= 8009 Then              '2.Tarifstufe
            ' Stage 2: 5000 gives Int(0.19 · 3320) = Int(630.8) = 630.
            _incomeTax = Int(0.19 * (_pendingAmount - 1680))
            _marginalRate = 19

        ElseIf _pendingAmount <= 29999 Then             '3.Tarifstufe

            _scaledIncome = (_pendingAmount - 8000) / 1000

            ' A cubic in y above 8000; at y = 0 the tax is 1201 and the rate is 19 percent, the
            ' same rate as stage 2.
            _incomeTax = Int(1201 + 190 * _scaledIncome + 7.764 * _scaledIncome * _scaledIncome - 0.086 * _scaledIncome * _scaledIncome * _scaledIncome)

            ' Derivative of the cubic: 15.528 = 2·7.764 and 0.258 = 3·0.086, in per mille before
            ' the division by 10.
            _marginalRate = 190 + 15.528 * _scaledIncome - 0.258 * _scaledIncome * _scaledIncome

            _marginalRate = _marginalRate / 10

        ElseIf _pendingAmount <= 77999 Then             '4.Tarifstufe

            ' Stage 4 restarts y at 30000; its rate below is 407 + 2·1.82y - 3·0.012y².
            _scaledIncome = (_pendingAmount - 30000) / 1000

            _incomeTax = Int(8223 + 407 * _scaledIncome + 1.82 * _scaledIncome * _scaledIncome - 0.012 * _scaledIncome * _scaledIncome * _scaledIncome)

            _marginalRate = 407 + 3.64 * _scaledIncome - 0.036 * _scaledIncome * _scaledIncome

            _marginalRate = _marginalRate / 10

        ElseIf _pendingAmount <= 110039 Then            '5.Tarifstufe

            ' Stage 5 measures y from 24000 and uses the same cubic and constants as zone 4 of
            ' UPTAB58.
            _scaledIncome = (_pendingAmount - 24000) / 1000

            _incomeTax = Int(6358 + 382 * _scaledIncome + 1.572 * _scaledIncome * _scaledIncome - 0.006 * _scaledIncome * _scaledIncome * _scaledIncome)

            _marginalRate = 382 + 3.144 * _scaledIncome - 0.018000000000000002 * _scaledIncome * _scaledIncome

            _marginalRate = _marginalRate / 10

        Else                                            ' 6.Tarifstufe

            _incomeTax = 0.53 * _pendingAmount - 11281
            _incomeTax = Int(_incomeTax)
            _marginalRate = 53

        End If

    End Sub

    ''' <summary>
    ''' The 2001 tariff uses separate If blocks instead of ElseIf. Their ranges are disjoint and
    ''' together cover all numeric incomes, so exactly one block sets the results. It reads _income
    ''' without a one-decimal cut.
    ''' </summary>
    Private Sub upTAB2001()

        'Einkommensteuertarif vom 1.1.2001 bis 31.12.2001
        '(letzter Tarif in DM)
        _lawReference = "Tarif 2001 (letzter DM-Tarif)"

        If _income < 14094 Then
            _incomeTax = 0
            _marginalRate = 0
        End If

        If _income >= 14094 And _income < 18090 Then
            'Berechnung Tarifzone 2 (Eingangssteuersatz 19,9 %)
            _pendingAmount = Int(((_income - 14040) / 10000) * 1000000) / 1000000
            ' y is cut to six decimals; 15040 gives y = 0.1, a bracket of about 2028.789 and a tax
            ' of Int(202.88) = 202.
            _calculationBase = Int(_pendingAmount * 387.89 * 1000) / 1000
            _calculationBase = _calculationBase + 1990
            _incomeTax = Int(_calculationBase * _pendingAmount)
            ' 775.78 = 2·387.89; y = 0.1 gives about 20.68 percent.
            _marginalRate = (775.78 * _pendingAmount + 1990) / 100
        End If

        If _income >= 18090 And _income < 107568 Then
            ' The zone 3 polynomial is (142.49y + 2300)y + 857, with y above 18036 and the product
            ' truncated to three decimals before 857 is added.
            _pendingAmount = Int(((_income - 18036) / 10000) * 1000000) / 1000000
            _calculationBase = _pendingAmount * 142.49
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 2300
            _calculationBase = Int(_calculationBase * _pendingAmount * 1000) / 1000
            _incomeTax = Int(_calculationBase + 857)
            ' 284.98 = 2·142.49; at y = 0 the rate is 23 percent.
            _marginalRate = (284.98 * _pendingAmount + 2300) / 100
        End If

        If _income >= 107568 Then
            ' Flat 48.5 percent: 200000 gives Int(97000 - 19299) = 77701.
            _incomeTax = Int(_income * 0.485 - 19299)
            _marginalRate = 48.5
        End If

    End Sub

    ''' <summary>
    ''' The 1990 tariff truncates _income itself to one decimal, so the shared field keeps that
    ''' value after the call; each zone ends with Exit Sub.
    ''' </summary>
    Private Sub UPTAB90()
        'Tarif 1990

        _lawReference = "Tarif 1990"

        _income = Int(_income * 10) / 10

        If _income < 5617 Then                              'Kein zu versteuerndes Einkommen
            _incomeTax = 0
            _marginalRate = 0
            Exit Sub
        End If

        If _income < 8154 Then                              'Tarifzone 2
            _incomeTax = Int(_income * 0.19 - 1067)
            _marginalRate = 19
            Exit Sub
        End If

        If _income < 120042 Then                            'Tarifzone 3

            _pendingAmount = (_income - 8100) / 10000
            ' Unlike the other routines, y is rounded half up to five decimals, since 0.5 is added
            ' before Int.
            _pendingAmount = Int(_pendingAmount * 100000 + 0.5) / 100000

            ' Quadratic (151.94y + 1900)y + 472: income 18100 (y = 1.0) gives 2051.94 + 472, a tax
            ' of 2523.
            _calculationBase = _pendingAmount * 151.94
            _calculationBase = Int(_calculationBase * 1000) / 1000

            _calculationBase = _calculationBase + 1900
            _calculationBase = _calculationBase * _pendingAmount
            _calculationBase = Int(_calculationBase * 1000) / 1000

            _incomeTax = _calculationBase + 472
            _incomeTax = Int(_incomeTax)

            ' 303.88 = 2·151.94; y = 1.0 gives 22.0388 percent.
            _marginalRate = (303.88 * _pendingAmount + 1900) / 100
            Exit Sub
        End If

        ' Reached only from 120042 upward: flat 53 percent.
        _incomeTax = Int(_income * 0.53 - 22842)
        _marginalRate = 53

    End Sub


    ''' <summary>
    ''' The 1996 tariff uses independent If blocks with disjoint ranges and reads _income without
    ''' cutting it.
    ''' </summary>
    Private Sub UPTAB96()
        'Tarif 1996

        _lawReference = "Tarif 1996"

        'Einkommensteuertarif vom 1.1.1996 bis 31.12.1997
        '(die Zonengrenzen entsprechen dem 94er-Koordinatensystem)

        'Kein zu versteuerndes Einkommen
        If _income < 12096 Then
            _incomeTax = 0
            _marginalRate = 0
        End If

        '1. Berechnung Tarifzone 2 (Eingangssteuersatz 25,9%):
        'Rundungen nach GERT

        If _income >= 12096 And _income < 55728 Then

            ' y counts tens of thousands above 12042, cut to five decimals; 22042 gives y = 1.0, a
            ' bracket of 2676.63 and a tax of 2676.
            _pendingAmount = (_income - 12042) / 10000
            _pendingAmount = Int(_pendingAmount * 100000) / 100000

            _calculationBase = Int(_pendingAmount * 86.63 * 1000) / 1000

            _calculationBase = _calculationBase + 2590

            _incomeTax = Int(_calculationBase * _pendingAmount)
            ' 173.26 = 2·86.63; y = 1.0 gives 27.6326 percent.
            _marginalRate = (173.26 * _pendingAmount + 2590) / 100
        End If

        '2. Berechnung Tarifzone 3:
        'Rundungen nach GERT
        'Die zwingenden Rundungen werden ausgenutzt!

        If _income >= 55728 And _income < 120042 Then

            ' Zone 3 measures y above 55674; 65674 gives a bracket of 3497.91 and a tax of
            ' Int(3497.91 + 12949) = 16446.
            _pendingAmount = (_income - 55674) / 10000
            _pendingAmount = Int(_pendingAmount * 100000) / 100000

            _calculationBase = Int(_pendingAmount * 151.91 * 1000) / 1000

            _calculationBase = _calculationBase + 3346
            _calculationBase = Int(_calculationBase * _pendingAmount * 1000) / 1000

            _incomeTax = Int(_calculationBase + 12949)

            ' 303.82 = 2·151.91, so the rate starts at 33.46 percent when y = 0.
            _marginalRate = (303.82 * _pendingAmount + 3346) / 100
        End If

        '3. Berechnung fuer hoehere Einkommen (5. Tarifzone):
        'keine Rundungen

        If _income >= 120042 Then
            _incomeTax = Int(_income * 0.53 - 22842)
            _marginalRate = 53
        End If

    End Sub


    ''' <summary>
    ''' The 1998 tariff has the same layout as UPTAB96 with shifted zone limits and constants.
    ''' </summary>
    Private Sub UPTAB98()
        'Tarif 1998

        _lawReference = "Tarif 1998"

        'Einkommensteuertarif vom 1.1.1998 bis 31.12.1998
        '(die Zonengrenzen entsprechen dem 94er-Koordinatensystem)
        'Rundungsvorschriften: GERT

        'Kein zu versteuerndes Einkommen
        If _income < 12366 Then
            _incomeTax = 0
            _marginalRate = 0
        End If

        '1. Tarifzone 2
        If _income >= 12366 And _income < 58644 Then
            ' 22312 gives y = 1.0, a bracket of 2681.19 and a tax of 2681.
            _pendingAmount = Int(((_income - 12312) / 10000) * 100000) / 100000

            _calculationBase = Int(_pendingAmount * 91.19 * 1000) / 1000

            _calculationBase = _calculationBase + 2590

            _incomeTax = Int(_calculationBase * _pendingAmount)
            _marginalRate = (182.38 * _pendingAmount + 2590) / 100
        End If

        '2. Tarifzone 3
        If _income >= 58644 And _income < 120042 Then
            ' Zone 3 is (151.96y + 3434)y + 13938, with the product truncated to three decimals
            ' before the constant is added.
            _pendingAmount = Int(((_income - 58590) / 10000) * 100000) / 100000

            _calculationBase = Int(_pendingAmount * 151.96 * 1000) / 1000

            _calculationBase = _calculationBase + 3434
            _calculationBase = _calculationBase * _pendingAmount
            _calculationBase = Int(_calculationBase * 1000) / 1000

            _incomeTax = Int(_calculationBase + 13938)

            _marginalRate = (303.92 * _pendingAmount + 3434) / 100
        End If

        '3. Tarifzone 5 ( Rest)
        If _income >= 120042 Then
            ' 200000 gives Int(106000 - 22843) = 83157.
            _incomeTax = Int(_income * 0.53 - 22843)
            _marginalRate = 53
        End If

    End Sub


    ''' <summary>
    ''' The 1999 tariff splits the progressive range into three polynomial zones instead of two.
    ''' </summary>
    Private Sub UPTAB99()
        'Tarif 1999

        _lawReference = "Tarif 1999"

        'Einkommensteuertarif vom 1.1.1999 bis 31.12.1999
        '(die Zonengrenzen entsprechen dem 94er-Koordinatensystem)
        'Rundungsvorschriften: GERT

        'Kein zu versteuerndes Einkommen
        If _income < 13068 Then
            _incomeTax = 0
            _marginalRate = 0
        End If

        '1. Tarifzone 2
        If _income >= 13068 And _income < 17064 Then
            ' Narrow entry zone: 14014 gives y = 0.1, a bracket of about 2425.035 and a tax of
            ' Int(242.50) = 242.
            _pendingAmount = Int(((_income - 13014) / 10000) * 100000) / 100000

            _calculationBase = Int(_pendingAmount * 350.35 * 1000) / 1000
            _calculationBase = _calculationBase + 2390

            _incomeTax = Int(_calculationBase * _pendingAmount)
            ' 700.7 = 2·350.35, so the rate rises from 23.9 percent.
            _marginalRate = (700.7 * _pendingAmount + 2390) / 100
        End If

        '2. Tarifzone 3
        If _income >= 17064 And _income < 66366 Then
            _pendingAmount = Int(((_income - 17010) / 10000) * 100000) / 100000

            _calculationBase = Int(_pendingAmount * 101.31 * 1000) / 1000

            _calculationBase = _calculationBase + 2670

            _calculationBase = Int(_calculationBase * _pendingAmount * 1000) / 1000

            ' 27010 (y = 1.0) gives 2771.31 + 1011, a tax of 3782.
            _incomeTax = Int(_calculationBase + 1011)

            _marginalRate = (202.62 * _pendingAmount + 2670) / 100
        End If

        '3. Tarifzone 4
        If _income >= 66366 And _income < 120042 Then
            _pendingAmount = Int(((_income - 66312) / 10000) * 100000) / 100000

            _calculationBase = Int(_pendingAmount * 151.93 * 1000) / 1000

            _calculationBase = _calculationBase + 3669

            _calculationBase = _calculationBase * _pendingAmount
            _calculationBase = Int(_calculationBase * 1000) / 1000

            ' 76312 (y = 1.0) gives 3820.93 + 16637, a tax of 20457.
            _incomeTax = Int(_calculationBase + 16637)

            _marginalRate = (303.86 * _pendingAmount + 3669) / 100
        End If

        '4. Tarifzone 5 ( Rest)
        If _income >= 120042 Then
            ' 200000 gives Int(106000 - 22886) = 83114.
            _incomeTax = Int(_income * 0.53 - 22886)
            _marginalRate = 53
        End If

    End Sub

End Class
