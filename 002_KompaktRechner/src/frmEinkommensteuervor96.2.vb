' The form works out German income tax for the year chosen in sbJahr, once on the basic table
' (Splitt = 1) and once with splitting (Splitt = 2), and shows both results and their difference.
' EStAusgabe drives each update. It sets visibility and currency labels for the year, puts the
' entered income into the shared field _income, sets Splitt and calls Berechnen, then reads back
' the shared fields _incomeTax, _marginalRate, _taxAllowance, Von, Bis and ZoneTableValue.
' Berechnen reduces the income to one table step and calls Weiche, which clears the working fields
' and runs the tariff routine for that year. Because every stage shares these fields, _income and
' Splitt must be set before each Berechnen call, and the results must be read before the next
' call.
Partial Public Class frmEinkommensteuervor96
    Inherits KompaktRechner.Standartformular

    ''' <summary>
    ''' Runs both calculations in sequence and fills the basic, splitting and difference columns.
    ''' Every field is set again from the current year and income, so repeated calls don't depend on
    ''' what was shown before.
    ''' </summary>
    Private Sub EStAusgabe()
        Dim ESt As Decimal, GrenzbelastungGrund As Decimal, DurchschnittsbelastungGrund As Decimal
        Dim ZTABAnzeige As Boolean
        ' Any failure, such as non-numeric input, ends the update and clears the result fields.
        Try
            ' The zone-table column is shown only for 1993–1995, the same years for which
            ' Berechnen calls its own routines before rounding.
            ZTABAnzeige = (sbJahr.Value >= 1993) And (sbJahr.Value <= 1995)
            lblZTAB.Visible = ZTABAnzeige
            lblZTABWährung1.Visible = ZTABAnzeige
            lblZTABWährung2.Visible = ZTABAnzeige
            txtZTABGrund.Visible = ZTABAnzeige
            txtZTABSplitting.Visible = ZTABAnzeige

            'Ausblenden des Grundfreibetrags für Jahre bis 2003
            If sbJahr.Value < 2004 Then
                lblInfo2003Text.Visible = False
                txtGrundFB.Visible = False
                lblWährung.Visible = False
                txtGrundFBSplitting.Visible = False
                lblWährungGrundFBSplitting.Visible = False
                txtGrundFBDifferenz.Visible = False
                lblWährungGrundFBDifferenz.Visible = False

                lblTabellenstufen.Visible = True
                txtTabellenstufenGrund.Visible = True
                txtTabellenstufenSplitting.Visible = True
            Else
                lblInfo2003Text.Visible = True
                txtGrundFB.Visible = True
                lblWährung.Visible = True
                txtGrundFBSplitting.Visible = True
                lblWährungGrundFBSplitting.Visible = True
                txtGrundFBDifferenz.Visible = True
                lblWährungGrundFBDifferenz.Visible = True

                lblTabellenstufen.Visible = False
                txtTabellenstufenGrund.Visible = False
                txtTabellenstufenSplitting.Visible = False
            End If

            'Währungsausgabe von Mark auf Euro anpassen
            If sbJahr.Value > 2001 Then
                'alles auf Euro
                lblWährung1.Text = "€"
                lblWährung3.Text = "€"
                lblZTABWährung1.Text = "€"
                lblZTABWährung2.Text = "€"
                lblWährungSplitting.Text = "€"
                lblWährung.Text = "€"
                lblWährungDifferenz.Text = "€"
                lblWährungGrundFBDifferenz.Text = "€"
                lblWährungGrundFBSplitting.Text = "€"
            Else
                'Ausgabe in DM
                lblWährung1.Text = "DM"
                lblWährung3.Text = "DM"
                lblZTABWährung1.Text = "DM"
                lblZTABWährung2.Text = "DM"
                lblWährungSplitting.Text = "DM"
                lblWährung.Text = "DM"
                lblWährungDifferenz.Text = "DM"
                lblWährungGrundFBDifferenz.Text = "DM"
                lblWährungGrundFBSplitting.Text = "DM"
            End If

            'Alle Textfelder auf Werte für das gewählte Jahr setzen
            txtGrundFB.Text = StartzvEK(sbJahr.Value)
            txtGrundFBSplitting.Text = StartzvEK(sbJahr.Value) * 2
            txtGrundFBDifferenz.Text = StartzvEK(sbJahr.Value)

            ' An empty field counts as 0, and multiplying by 1 turns the text into a number. Text
            ' that can't be converted throws here, and the Catch block clears the results.
            _income = itxtEinkommen.Text
            If _income = "" Then _income = 0
            _income = _income * 1
            Splitt = 1
            Call Berechnen()
            ' The basic results are copied into locals because the splitting run below overwrites
            ' the same shared fields.
            ESt = _incomeTax
            GrenzbelastungGrund = _marginalRate
            DurchschnittsbelastungGrund = _taxAllowance
            txtESt.Text = ESt
            txtGrenz.Text = Format(GrenzbelastungGrund, "0.0000")
            txtDurchschnitt.Text = Format(DurchschnittsbelastungGrund, "0.0000")
            If sbJahr.Value < 2002 Then
                txtTabellenstufenGrund.Text = "von " & Von & " DM" & " bis " & Bis & " DM"
            Else
                txtTabellenstufenGrund.Text = "von " & Von & " €" & " bis " & Bis & " €"
            End If

            ' The zone-table figure is shown only when it is below 100000 and the year is
            ' 1993–1995. Otherwise "###" appears and its currency label is hidden.
            If (ZoneTableValue < 100000) And ZTABAnzeige Then
                txtZTABGrund.Text = ZoneTableValue
                lblZTABWährung1.Visible = True
            Else
                txtZTABGrund.Text = "###"
                lblZTABWährung1.Visible = False
            End If

            ' The income is read again because Berechnen has divided, rounded and possibly offset
            ' _income during the basic run.
            _income = itxtEinkommen.Text
            If _income = "" Then _income = 0
            _income = _income * 1
            Splitt = 2
            Call Berechnen()
            txtEinkommensteuerSplitting.Text = _incomeTax
            txtGrenzbelastungSplitting.Text = Format(_marginalRate, "0.0000")
            txtDurchschnittSplitting.Text = Format(_taxAllowance, "0.0000")
            If sbJahr.Value < 2002 Then
                txtTabellenstufenSplitting.Text = "von " & Von & " DM" & " bis " & Bis & " DM"
            Else
                txtTabellenstufenSplitting.Text = "von " & Von & " €" & " bis " & Bis & " €"
            End If

            If (ZoneTableValue < 100000) And ZTABAnzeige Then
                txtZTABSplitting.Text = ZoneTableValue
                lblZTABWährung2.Visible = True
            Else
                txtZTABSplitting.Text = "###"
                lblZTABWährung2.Visible = False
            End If

            'Alle Textfelder in der Spalte Differenz beschriften
            txtEinkommensteuerDifferenz.Text = ESt - _incomeTax
            txtGrenzbelastungDifferenz.Text = Format(GrenzbelastungGrund - _marginalRate, "0.0000")
            txtDurchschnittDifferenz.Text = Format(DurchschnittsbelastungGrund - _taxAllowance, "0.0000")

            ' The text comes from the tariff routine run last, the splitting pass. Both passes use
            ' the same year, so they run the same routine.
            lblTarifAusgabe.Text = "nach dem " & _lawReference
        Catch ex As Exception
            txtESt.Text = "" : txtGrenz.Text = "" : txtDurchschnitt.Text = ""
            txtTabellenstufenGrund.Text = "" : txtZTABGrund.Text = ""
            txtEinkommensteuerSplitting.Text = "" : txtGrenzbelastungSplitting.Text = "" : txtDurchschnittSplitting.Text = ""
            txtTabellenstufenSplitting.Text = "" : txtZTABSplitting.Text = ""
            txtEinkommensteuerDifferenz.Text = "" : txtGrenzbelastungDifferenz.Text = "" : txtDurchschnittDifferenz.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Turns _income into a per-person amount, rounds it down to the year's table step and records
    ''' that step's range in Von and Bis in whole-income terms. It then calls Weiche and scales the
    ''' tax back up by Splitt. Example for 1990, income 50000, Splitt 2: 25000 rounds down to 462*54
    ''' = 24948, so Von = 49896 and Bis = 49896 + 108 - 1 = 50003.
    ''' </summary>
    Private Sub Berechnen()
        _income = _income / Splitt
        ERWERB = _income
        ' Cleared before the 1993–1995 routines run. The result is then multiplied by Splitt so
        ' that it refers to the whole income.
        ZoneTableValue = 0
        If sbJahr.Value = 1993 Then Call ComputeBracket1993()
        If sbJahr.Value = 1994 Then Call ApplyTariff1994()
        If sbJahr.Value = 1995 Then Call ApplyTariff1995()
        ZoneTableValue = ZoneTableValue * Splitt
        ' The step width depends on the year, and the year ranges don't overlap. For 1958–1980 it
        ' is 30 below 48000 per person and 60 from there on. From 2004, Sprung = 1, so the next
        ' rounding changes only fractions.
        If sbJahr.Value >= 1981 And sbJahr.Value <= 2001 Then Sprung = 54
        If sbJahr.Value <= 1980 Then
            If _income < 48000 Then Sprung = 30 Else Sprung = 60
        End If
        If (sbJahr.Value = 2002) Or (sbJahr.Value = 2003) Then Sprung = 36
        If sbJahr.Value >= 2004 Then Sprung = 1

        ' Rounds down to a multiple of Sprung. For example, 25000 with Sprung 54 becomes 24948.
        _income = Int(_income / Sprung) * Sprung
        Von = _income * Splitt
        Bis = _income * Splitt + Sprung * Splitt - 1
        ' These offsets come after Von and Bis, so the displayed range is unaffected. 27 is half
        ' of 54 and 18 is half of 36, so for these years the tariff is applied at the middle of
        ' the step.
        If sbJahr.Value = 2001 Then _income = _income + 27
        If sbJahr.Value = 2002 Then _income = _income + 18
        If sbJahr.Value = 2003 Then _income = _income + 18
        Call Weiche()
        ' The tariff routines work on the per-person amount, so splitting doubles their result.
        _incomeTax = _incomeTax * Splitt
        ' The average rate uses the income as entered, not the rounded step value. A zero or
        ' negative entry gives 0 instead of dividing by zero.
        Dim Einkommen As Object = itxtEinkommen.Text
        If Einkommen = "" Then Einkommen = 0
        Einkommen = Einkommen * 1
        If (Einkommen > 0) Then _taxAllowance = _incomeTax / Einkommen * 100 Else _taxAllowance = 0
        ' With no tax due, the displayed range becomes 0 up to one below Splitt times StartzvEK.
        If _incomeTax = 0 Then
            Von = 0
            Bis = (Splitt * StartzvEK(sbJahr.Value)) - 1
        End If
    End Sub
    ''' <summary>
    ''' Clears the working and result fields, then runs the tariff routine for the year. Every year
    ''' from 1958 to 2016 matches exactly one condition, and some routines serve several years
    ''' (2010–2012 share UPTAB2010, for example). For any other year no routine runs and the tax
    ''' stays 0.
    ''' </summary>
    Private Sub Weiche()
        _calculationBase = 0
        _pendingAmount = 0 : _scaledIncome = 0
        _incomeTax = 0 : _marginalRate = 0
        If sbJahr.Value = 2016 Then Call UPTAB2016()
        If sbJahr.Value = 2015 Then Call UPTAB2015()
        If sbJahr.Value = 2014 Then Call UPTAB2014()
        If sbJahr.Value = 2013 Then Call UPTAB2013()
        If sbJahr.Value = 2012 Then Call UPTAB2010()
        If sbJahr.Value = 2011 Then Call UPTAB2010()
        If sbJahr.Value = 2010 Then Call UPTAB2010()
        If sbJahr.Value = 2009 Then Call UPTAB2009()
        If sbJahr.Value = 2008 Then Call UPTAB2007()
        If sbJahr.Value = 2007 Then Call UPTAB2007()
        If sbJahr.Value = 2006 Then Call UPTAB2005()
        If sbJahr.Value = 2005 Then Call UPTAB2005()
        If sbJahr.Value = 2004 Then Call UPTAB2004()
        If sbJahr.Value = 2002 Or sbJahr.Value = 2003 Then Call UPTAB2002()
        If sbJahr.Value = 2001 Then Call upTAB2001()
        If sbJahr.Value = 2000 Then Call UPTAB2000()
        If sbJahr.Value = 1999 Then Call UPTAB99()
        If sbJahr.Value = 1998 Then Call UPTAB98()
        If sbJahr.Value = 1996 Or sbJahr.Value = 1997 Then Call UPTAB96()
        If sbJahr.Value >= 1990 And sbJahr.Value <= 1995 Then Call UPTAB90()
        If sbJahr.Value = 1988 Or sbJahr.Value = 1989 Then Call UPTAB88()
        If sbJahr.Value = 1986 Or sbJahr.Value = 1987 Then Call UPTAB86()
        If sbJahr.Value >= 1981 And sbJahr.Value <= 1985 Then Call UPTAB81()
        If sbJahr.Value = 1979 Or sbJahr.Value = 1980 Then Call UPTAB79()
        If sbJahr.Value = 1978 Then Call UPTAB78()
        If sbJahr.Value <= 1977 And sbJahr.Value >= 1975 Then Call UPTAB75()
        If sbJahr.Value <= 1974 And sbJahr.Value >= 1965 Then Call UPTAB65()
        If sbJahr.Value <= 1964 And sbJahr.Value >= 1958 Then Call UPTAB58()
    End Sub

#Region "verschiedene Tarife"

    ''' <summary>
    ''' Applies the 1988 tariff to _income in five zones. The amount is first truncated to 0.1.
    ''' There is a zero zone, a linear 22 % zone, two polynomial zones and a linear 56 % top zone.
    ''' The tax is truncated to a whole number. _marginalRate is set as a percentage.
    ''' </summary>
    Private Sub UPTAB88()
        _lawReference = "Tarif 1988"
        _pendingAmount = _income
        _pendingAmount = Int(_pendingAmount * 10) / 10
        If _pendingAmount < 4753 Then
            _incomeTax = 0 : _marginalRate = 0
        ElseIf _pendingAmount < 18036 Then
            ' Linear zone, for example 10000 gives 0.22*10000 - 1045 = 1155.
            _incomeTax = 0.22 * _pendingAmount - 1045
            _incomeTax = Int(_incomeTax)
            _marginalRate = 22
        ElseIf _pendingAmount < 80028 Then
            ' The polynomial argument is the distance from the zone origin in units of 10000,
            ' rounded to five decimals.
            _scaledIncome = (_pendingAmount - 17982) / 10000
            _scaledIncome = Int(_scaledIncome * 100000 + 0.5) / 100000
            ' The polynomial is worked out from the highest power downwards, truncated to three
            ' decimals after each multiplication. Changing that order or the truncation changes
            ' the whole-number result.
            _calculationBase = 0.34 * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase - 21.58
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 392
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 2200
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _incomeTax = _calculationBase + 2911
            _incomeTax = Int(_incomeTax)
            ' This is the derivative of the tax polynomial: 4*0.34 = 1.36, 3*21.58 = 64.74, 2*392
            ' = 784. Dividing by 100 turns it into a percentage, because the argument is in units
            ' of 10000. At the zone origin this gives 22 %.
            _marginalRate = 1.36 * _scaledIncome * _scaledIncome * _scaledIncome - 64.74 * _scaledIncome * _scaledIncome + 784 * _scaledIncome + 2200
            _marginalRate = _marginalRate / 100
        ElseIf _pendingAmount < 130032 Then
            _scaledIncome = (_pendingAmount - 79974) / 10000
            _scaledIncome = Int(_scaledIncome * 100000 + 0.5) / 100000
            _calculationBase = 70 * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 4900
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _incomeTax = _calculationBase + 26974
            _incomeTax = Int(_incomeTax)
            ' The derivative of 70y² + 4900y gives 49 % at the start of this zone.
            _marginalRate = 140 * _scaledIncome + 4900
            _marginalRate = _marginalRate / 100
        Else
            ' Top zone, for example 200000 gives 112000 - 19561 = 92439.
            _incomeTax = 0.56 * _pendingAmount - 19561
            _incomeTax = Int(_incomeTax)
            _marginalRate = 56
        End If
    End Sub
    ''' <summary>
    ''' The 1986 tariff uses the same five-zone structure and rounding as UPTAB88, with its own
    ''' limits and coefficients.
    ''' </summary>
    Private Sub UPTAB86()
        _lawReference = "Tarif 1986"
        _pendingAmount = _income
        _pendingAmount = Int(_pendingAmount * 10) / 10
        If _pendingAmount < 4537 Then
            _incomeTax = 0 : _marginalRate = 0
        ElseIf _pendingAmount < 18036 Then
            _incomeTax = 0.22 * _pendingAmount - 998
            _incomeTax = Int(_incomeTax)
            _marginalRate = 22
        ElseIf _pendingAmount < 80028 Then
            _scaledIncome = (_pendingAmount - 18000) / 10000
            _scaledIncome = Int(_scaledIncome * 100000 + 0.5) / 100000
            _calculationBase = 2.1 * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase - 56.02
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 600
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 2200
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _incomeTax = _calculationBase + 2962
            _incomeTax = Int(_incomeTax)
            ' Derivative of the tax polynomial: 4*2.1 = 8.4, 3*56.02 = 168.06, 2*600 = 1200,
            ' giving 22 % at the zone origin.
            _marginalRate = 8.4 * _scaledIncome * _scaledIncome * _scaledIncome - 168.06 * _scaledIncome * _scaledIncome + 1200 * _scaledIncome + 2200
            _marginalRate = _marginalRate / 100
        ElseIf _pendingAmount < 130032 Then
            _scaledIncome = (_pendingAmount - 80000) / 10000
            _scaledIncome = Int(_scaledIncome * 100000 + 0.5) / 100000
            _calculationBase = 42 * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 5180
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _incomeTax = _calculationBase + 29417
            _incomeTax = Int(_incomeTax)
            ' 84 is twice the 42 coefficient, so this zone starts at a marginal rate of 51.8 %.
            _marginalRate = 84 * _scaledIncome + 5180
            _marginalRate = _marginalRate / 100
        Else
            _incomeTax = 0.56 * _pendingAmount - 16433
            _incomeTax = Int(_incomeTax)
            _marginalRate = 56
        End If
    End Sub
    ''' <summary>
    ''' The 1981 tariff has the same layout as UPTAB86, but here both middle zones are quartic
    ''' polynomials and their limits are 60000 and 130000.
    ''' </summary>
    Private Sub UPTAB81()
        _lawReference = "Tarif 1981"
        _pendingAmount = _income
        _pendingAmount = Int(_pendingAmount * 10) / 10
        If _pendingAmount < 4213 Then
            _incomeTax = 0 : _marginalRate = 0
        ElseIf _pendingAmount < 18001 Then
            ' Linear zone, for example 10000 gives 2200 - 926 = 1274.
            _incomeTax = 0.22 * _pendingAmount - 926
            _incomeTax = Int(_incomeTax)
            _marginalRate = 22
        ElseIf _pendingAmount < 60000 Then
            _scaledIncome = (_pendingAmount - 18000) / 10000
            _scaledIncome = Int(_scaledIncome * 100000 + 0.5) / 100000
            _calculationBase = 3.05 * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase - 73.76
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 695
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 2200
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _incomeTax = _calculationBase + 3034
            _incomeTax = Int(_incomeTax)
            ' Derivative of the first polynomial: 4*3.05 = 12.2, 3*73.76 = 221.28, 2*695 = 1390.
            _marginalRate = 12.2 * _scaledIncome * _scaledIncome * _scaledIncome - 221.28000000000003 * _scaledIncome * _scaledIncome + 1390 * _scaledIncome + 2200
            _marginalRate = _marginalRate / 100
        ElseIf _pendingAmount < 130000 Then
            _scaledIncome = (_pendingAmount - 60000) / 10000
            _scaledIncome = Int(_scaledIncome * 100000 + 0.5) / 100000
            ' The second quartic starts at 60000, and its constant 20018 is the tax at that point.
            _calculationBase = 0.09 * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase - 5.45
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 88.13
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _calculationBase = _calculationBase + 5040
            _calculationBase = _calculationBase * _scaledIncome
            _calculationBase = Int(_calculationBase * 1000) / 1000
            _incomeTax = _calculationBase + 20018
            _incomeTax = Int(_incomeTax)
            ' Derivative of the second quartic: 4*0.09 = 0.36, 3*5.45 = 16.35, 2*88.13 = 176.26,
            ' giving 50.4 % at 60000.
            _marginalRate = 0.36 * _scaledIncome * _scaledIncome * _scaledIncome - 16.35 * _scaledIncome * _scaledIncome + 176.26 * _scaledIncome + 5040
            _marginalRate = _marginalRate / 100
        Else
            _incomeTax = 0.56 * _pendingAmount - 14837
            _incomeTax = Int(_incomeTax)
            _marginalRate = 56
        End If
    End Sub

#End Region

End Class
