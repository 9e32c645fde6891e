' Works out the social insurance contributions that a one-off payment adds for pay in the
' transition zone above a minijob, and can search backwards from a target net amount to a gross
' amount. Both transition-zone routines compute the contributions twice: once on the monthly gross
' without the payment and once with it. They write the difference into the total fields and then
' subtract the employer-share fields to get the employee share. The form's text boxes act as the
' shared state, holding inputs, rates, intermediate amounts and results. upVonNetto reads
' txtNettogratifikation after each NettoAusgabe call, so it depends on that call having refreshed
' the net from itxtBrutto.
Imports KompaktRechner.clMain
Partial Public Class frmGratifikation
    Inherits Standartformular

    ''' <summary>
    ''' Older transition-zone variant: a 400/800 band with an adjustment factor derived from the
    ''' year's total contribution rate.
    ''' </summary>
    Private Sub upGleitzoneBis2012()
        Dim MBG As Object

        ' For any year before 2006 the factor stays 0, so a monthly gross up to 400 gets a base of
        ' 0.
        MBG = 0

        If JAHR = 2006 Then
            MBG = 25 / GesamtSVBeitrSatz(JAHR)
            ' Rounds half up to four decimals, for example 0.76543 becomes 0.7654.
            MBG = Int(MBG * 10000 + 0.5) / 10000
        End If
        If JAHR >= 2007 Then
            MBG = 30 / GesamtSVBeitrSatz(JAHR)
            MBG = Int(MBG * 10000 + 0.5) / 10000
        End If

        Dim lngMonatsbrutto As Object
        Dim lngBmgGleitzone As Object

        ' The contributory pay is spread over the months in sbMonate, so that value has to be
        ' nonzero for a usable monthly figure.
        lngMonatsbrutto = BETRAG(itxtVerbeitragtesEntgelt.Text) / sbMonate.Value

        lngBmgGleitzone = lngMonatsbrutto

        If lngMonatsbrutto <= 400 Then
            lngBmgGleitzone = lngMonatsbrutto * MBG
        End If

        ' Example with a factor of 0.75 and a monthly gross of 600: 0.75*400 + 1.25*200 = 550. At
        ' exactly 800 neither branch applies and the base stays 800, which matches the formula's
        ' value there, so the curve has no jump.
        If lngMonatsbrutto > 400 And lngMonatsbrutto < 800 Then
            lngBmgGleitzone = MBG * 400 + (2 - MBG) * (lngMonatsbrutto - 400)
        End If

        ' Pension insurance uses the reduced base only when this option is checked; otherwise it
        ' is charged on the full monthly gross.
        If rbMinijob800alle.Checked = True Then
            txtBemGRV.Text = Format(lngBmgGleitzone, "0.00")
        Else
            txtBemGRV.Text = Format(lngMonatsbrutto, "0.00")
        End If
        txtBemGAV.Text = Format(lngBmgGleitzone, "0.00")
        txtBemGKV.Text = Format(lngBmgGleitzone, "0.00")
        txtBemGPV.Text = Format(lngBmgGleitzone, "0.00")

        ' Each contribution is first computed as half the rate and rounded to cents, then doubled
        ' below, so every total is an even number of cents.
        txtRentenVGesamt.Text = Format(CDbl(txtBemGRV.Text) * CDbl(txtBSatzRV.Text) / 200, "0.00")
        txtALUGesamt.Text = Format(CDbl(txtBemGAV.Text) * CDbl(txtBSatzAV.Text) / 200, "0.00")
        txtKrankenVGesamt.Text = Format(CDbl(txtBemGKV.Text) * CDbl(txtBSatzKV.Text) / 200, "0.00")
        txtPflegeVGesamt.Text = Format(CDbl(txtBemGPV.Text) * CDbl(txtBSatzPV.Text) / 200, "0.00")
        ' The supplementary health contribution uses the full rate (/100) and is not doubled.
        txtKVSonderbeitragGesamt.Text = Format(CDbl(txtBemGKV.Text) * CDbl(txtKVSonderbeitragSatz.Text) / 100, "0.00")

        txtRentenVGesamt.Text = Format(CDbl(txtRentenVGesamt.Text) * 2, "0.00")
        txtALUGesamt.Text = Format(CDbl(txtALUGesamt.Text) * 2, "0.00")
        txtKrankenVGesamt.Text = Format(CDbl(txtKrankenVGesamt.Text) * 2, "0.00")
        txtPflegeVGesamt.Text = Format(CDbl(txtPflegeVGesamt.Text) * 2, "0.00")


        Dim lngRenV1 As Object
        Dim lngRenV2 As Object
        Dim lngA1 As Object
        Dim lngA2 As Object
        Dim lngK1 As Object
        Dim lngK2 As Object
        Dim lngP1 As Object
        Dim lngP2 As Object
        Dim lngKV1 As Object
        Dim lngKV2 As Object

        ' Snapshot of the contributions without the one-off payment, used as the baseline for the
        ' difference.
        lngRenV1 = BETRAG(txtRentenVGesamt.Text)
        lngA1 = BETRAG(txtALUGesamt.Text)
        lngK1 = BETRAG(txtKrankenVGesamt.Text)
        lngP1 = BETRAG(txtPflegeVGesamt.Text)
        lngKV1 = BETRAG(txtKVSonderbeitragGesamt.Text)

        ' Adds the one-off gross to the monthly gross, then repeats the same calculation as above.
        lngMonatsbrutto = lngMonatsbrutto + BETRAG(itxtBrutto.Text)
        lngBmgGleitzone = lngMonatsbrutto

        If lngMonatsbrutto <= 400 Then
            lngBmgGleitzone = lngMonatsbrutto * MBG
        End If

        If lngMonatsbrutto > 400 And lngMonatsbrutto < 800 Then
            lngBmgGleitzone = MBG * 400 + (2 - MBG) * (lngMonatsbrutto - 400)
        End If

        If rbMinijob800alle.Checked = True Then
            txtBemGRV.Text = Format(lngBmgGleitzone, "0.00")
        Else
            txtBemGRV.Text = Format(lngMonatsbrutto, "0.00")
        End If
        txtBemGAV.Text = Format(lngBmgGleitzone, "0.00")
        txtBemGKV.Text = Format(lngBmgGleitzone, "0.00")
        txtBemGPV.Text = Format(lngBmgGleitzone, "0.00")

        txtRentenVGesamt.Text = Format(CDbl(txtBemGRV.Text) * CDbl(txtBSatzRV.Text) / 200, "0.00")
        txtALUGesamt.Text = Format(CDbl(txtBemGAV.Text) * CDbl(txtBSatzAV.Text) / 200, "0.00")
        txtKrankenVGesamt.Text = Format(CDbl(txtBemGKV.Text) * CDbl(txtBSatzKV.Text) / 200, "0.00")
        txtPflegeVGesamt.Text = Format(CDbl(txtBemGPV.Text) * CDbl(txtBSatzPV.Text) / 200, "0.00")
        txtKVSonderbeitragGesamt.Text = Format(CDbl(txtBemGKV.Text) * CDbl(txtKVSonderbeitragSatz.Text) / 100, "0.00")

        txtRentenVGesamt.Text = Format(CDbl(txtRentenVGesamt.Text) * 2, "0.00")
        txtALUGesamt.Text = Format(CDbl(txtALUGesamt.Text) * 2, "0.00")
        txtKrankenVGesamt.Text = Format(CDbl(txtKrankenVGesamt.Text) * 2, "0.00")
        txtPflegeVGesamt.Text = Format(CDbl(txtPflegeVGesamt.Text) * 2, "0.00")

        lngRenV2 = BETRAG(txtRentenVGesamt.Text)
        lngA2 = BETRAG(txtALUGesamt.Text)
        lngK2 = BETRAG(txtKrankenVGesamt.Text)
        lngP2 = BETRAG(txtPflegeVGesamt.Text)
        lngKV2 = BETRAG(txtKVSonderbeitragGesamt.Text)

        ' Only the extra contributions caused by the payment remain in the total fields.
        txtRentenVGesamt.Text = Format(lngRenV2 - lngRenV1, "0.00")
        txtALUGesamt.Text = Format(lngA2 - lngA1, "0.00")
        txtKrankenVGesamt.Text = Format(lngK2 - lngK1, "0.00")
        txtPflegeVGesamt.Text = Format(lngP2 - lngP1, "0.00")
        txtKVSonderbeitragGesamt.Text = Format(lngKV2 - lngKV1, "0.00")

        ' The employee share is the extra total minus the employer amounts already in the AGA
        ' fields, so those fields must be filled before this runs.
        txtRentenV.Text = Format(CDbl(txtRentenVGesamt.Text) - CDbl(txtRentenVAGA.Text), "0.00")
        txtALU.Text = Format(CDbl(txtALUGesamt.Text) - CDbl(txtALUAGA.Text), "0.00")
        txtKrankenV.Text = Format(CDbl(txtKrankenVGesamt.Text) - CDbl(txtKrankenVAGA.Text), "0.00")
        txtPflegeV.Text = Format(CDbl(txtPflegeVGesamt.Text) - CDbl(txtPflegeVAGA.Text), "0.00")
        ' The supplementary health contribution is taken in full as the employee share, with no
        ' employer part subtracted.
        txtKVSonderbeitrag.Text = Format(CDbl(txtKVSonderbeitragGesamt.Text), "0.00")
    End Sub

    ''' <summary>
    ''' Newer transition-zone variant with a 450/850 band and a factor from Faktor(JAHR). Otherwise
    ''' it uses the same two-pass difference method as upGleitzoneBis2012.
    ''' </summary>
    Private Sub upGleitzone()
        Dim lngfaktor As Object
        Dim lngMonatsbrutto As Object
        Dim lngBmgGleitzone As Object

        lngfaktor = Faktor(JAHR)

        lngMonatsbrutto = BETRAG(itxtVerbeitragtesEntgelt.Text) / sbMonate.Value
        lngBmgGleitzone = lngMonatsbrutto

        If lngMonatsbrutto <= 450 Then
            lngBmgGleitzone = lngMonatsbrutto * lngfaktor
        End If
        If lngMonatsbrutto > 450 And lngMonatsbrutto <= 850 Then
            ' At 850 this gives 450F + 850 - 450F = 850, so the reduced base joins the full gross
            ' with no jump. Example with F = 0.75 and a gross of 650: 337.5 + 1.28125*200 =
            ' 593.75. Above 850 the base stays equal to the gross.
            lngBmgGleitzone = lngfaktor * 450 + ((2.125 - (1.125 * lngfaktor)) * (lngMonatsbrutto - 450))
        End If
        ' Same pension-insurance switch as in the older variant.
        If rbMinijob800alle.Checked = True Then
            txtBemGRV.Text = Format(lngBmgGleitzone, "0.00")
        Else
            txtBemGRV.Text = Format(lngMonatsbrutto, "0.00")
        End If
        txtBemGAV.Text = Format(lngBmgGleitzone, "0.00")
        txtBemGKV.Text = Format(lngBmgGleitzone, "0.00")
        txtBemGPV.Text = Format(lngBmgGleitzone, "0.00")

        txtRentenVGesamt.Text = Format(CDbl(txtBemGRV.Text) * CDbl(txtBSatzRV.Text) / 200, "0.00")
        txtALUGesamt.Text = Format(CDbl(txtBemGAV.Text) * CDbl(txtBSatzAV.Text) / 200, "0.00")
        txtKrankenVGesamt.Text = Format(CDbl(txtBemGKV.Text) * CDbl(txtBSatzKV.Text) / 200, "0.00")
        txtPflegeVGesamt.Text = Format(CDbl(txtBemGPV.Text) * CDbl(txtBSatzPV.Text) / 200, "0.00")
        txtKVSonderbeitragGesamt.Text = Format(CDbl(txtBemGKV.Text) * CDbl(txtKVSonderbeitragSatz.Text) / 100, "0.00")

        txtRentenVGesamt.Text = Format(CDbl(txtRentenVGesamt.Text) * 2, "0.00")
        txtALUGesamt.Text = Format(CDbl(txtALUGesamt.Text) * 2, "0.00")
        txtKrankenVGesamt.Text = Format(CDbl(txtKrankenVGesamt.Text) * 2, "0.00")
        txtPflegeVGesamt.Text = Format(CDbl(txtPflegeVGesamt.Text) * 2, "0.00")

        Dim lngRenV1 As Object
        Dim lngRenV2 As Object
        Dim lngA1 As Object
        Dim lngA2 As Object
        Dim lngK1 As Object
        Dim lngK2 As Object
        Dim lngP1 As Object
        Dim lngP2 As Object
        Dim lngKV1 As Object
        Dim lngKV2 As Object

        ' Baseline contributions before the one-off payment is added.
        lngRenV1 = BETRAG(txtRentenVGesamt.Text)
        lngA1 = BETRAG(txtALUGesamt.Text)
        lngK1 = BETRAG(txtKrankenVGesamt.Text)
        lngP1 = BETRAG(txtPflegeVGesamt.Text)
        lngKV1 = BETRAG(txtKVSonderbeitragGesamt.Text)

        ' The second pass includes the one-off gross, and its results are compared with the
        ' baseline below.
        lngMonatsbrutto = lngMonatsbrutto + BETRAG(itxtBrutto.Text)
        lngBmgGleitzone = lngMonatsbrutto

        If lngMonatsbrutto <= 450 Then
            lngBmgGleitzone = lngMonatsbrutto * lngfaktor
        End If
        If lngMonatsbrutto > 450 And lngMonatsbrutto <= 850 Then
            lngBmgGleitzone = lngfaktor * 450 + ((2.125 - (1.125 * lngfaktor)) * (lngMonatsbrutto - 450))
        End If
        If rbMinijob800alle.Checked = True Then
            txtBemGRV.Text = Format(lngBmgGleitzone, "0.00")
        Else
            txtBemGRV.Text = Format(lngMonatsbrutto, "0.00")
        End If
        txtBemGAV.Text = Format(lngBmgGleitzone, "0.00")
        txtBemGKV.Text = Format(lngBmgGleitzone, "0.00")
        txtBemGPV.Text = Format(lngBmgGleitzone, "0.00")

        txtRentenVGesamt.Text = Format(CDbl(txtBemGRV.Text) * CDbl(txtBSatzRV.Text) / 200, "0.00")
        txtALUGesamt.Text = Format(CDbl(txtBemGAV.Text) * CDbl(txtBSatzAV.Text) / 200, "0.00")
        txtKrankenVGesamt.Text = Format(CDbl(txtBemGKV.Text) * CDbl(txtBSatzKV.Text) / 200, "0.00")
        txtPflegeVGesamt.Text = Format(CDbl(txtBemGPV.Text) * CDbl(txtBSatzPV.Text) / 200, "0.00")
        txtKVSonderbeitragGesamt.Text = Format(CDbl(txtBemGKV.Text) * CDbl(txtKVSonderbeitragSatz.Text) / 100, "0.00")

        txtRentenVGesamt.Text = Format(CDbl(txtRentenVGesamt.Text) * 2, "0.00")
        txtALUGesamt.Text = Format(CDbl(txtALUGesamt.Text) * 2, "0.00")
        txtKrankenVGesamt.Text = Format(CDbl(txtKrankenVGesamt.Text) * 2, "0.00")
        txtPflegeVGesamt.Text = Format(CDbl(txtPflegeVGesamt.Text) * 2, "0.00")

        lngRenV2 = BETRAG(txtRentenVGesamt.Text)
        lngA2 = BETRAG(txtALUGesamt.Text)
        lngK2 = BETRAG(txtKrankenVGesamt.Text)
        lngP2 = BETRAG(txtPflegeVGesamt.Text)
        lngKV2 = BETRAG(txtKVSonderbeitragGesamt.Text)

        ' Keeps only the extra contributions that the payment causes.
        txtRentenVGesamt.Text = Format(lngRenV2 - lngRenV1, "0.00")
        txtALUGesamt.Text = Format(lngA2 - lngA1, "0.00")
        txtKrankenVGesamt.Text = Format(lngK2 - lngK1, "0.00")
        txtPflegeVGesamt.Text = Format(lngP2 - lngP1, "0.00")
        txtKVSonderbeitragGesamt.Text = Format(lngKV2 - lngKV1, "0.00")

        ' Subtracts the employer shares held in the AGA fields to leave the employee's part.
        txtRentenV.Text = Format(CDbl(txtRentenVGesamt.Text) - CDbl(txtRentenVAGA.Text), "0.00")
        txtALU.Text = Format(CDbl(txtALUGesamt.Text) - CDbl(txtALUAGA.Text), "0.00")
        txtKrankenV.Text = Format(CDbl(txtKrankenVGesamt.Text) - CDbl(txtKrankenVAGA.Text), "0.00")
        txtPflegeV.Text = Format(CDbl(txtPflegeVGesamt.Text) - CDbl(txtPflegeVAGA.Text), "0.00")
        txtKVSonderbeitrag.Text = Format(CDbl(txtKVSonderbeitragGesamt.Text), "0.00")
    End Sub

    ''' <summary>
    ''' Finds the gross one-off payment whose net, as computed by NettoAusgabe, equals the target in
    ''' itxtZielbetrag. It refines the gross by repeated correction, then in single cents.
    ''' </summary>
    Private Sub upVonNetto()
        Dim N As Integer

        Ziel = BETRAG(itxtZielbetrag.Text)
        ' The one-cent band either side of the target is where the coarse loop hands over to the
        ' cent-by-cent loops.
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01
        ' The first guess for the gross is the target net itself.
        itxtBrutto.Text = Format(BETRAG(Ziel), "0.00")

        NettoAusgabe()

        ' einigermaßen nahe an das Ziel
        For N = 1 To 200
            Dim lngDifZiel
            ' Adds the remaining shortfall (or excess) of the net straight onto the gross. Because
            ' deductions take part of each added euro, this usually closes the gap step by step
            ' rather than at once.
            lngDifZiel = Ziel - BETRAG(txtNettogratifikation.Text)
            itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + lngDifZiel, "0.00")
            NettoAusgabe()
            If BETRAG(txtNettogratifikation.Text) = Ziel Then Exit Sub
            ' Leaves the coarse loop as soon as the net is exactly one cent off. If 200 passes
            ' never reach the target or the band, neither cent loop runs and the last gross stays
            ' in place.
            If BETRAG(txtNettogratifikation.Text) = ZielPlus Or BETRAG(txtNettogratifikation.Text) = ZielMinus Then Exit For
        Next N

        ' Abstimmen auf 0,01 Differenz
        If BETRAG(txtNettogratifikation.Text) = ZielMinus Then
            ' When one cent short, raises the gross by 0.01 up to seven times and stops at the
            ' first net that is no longer below the target.
            For N = 1 To 7
                If BETRAG(txtNettogratifikation.Text) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + 0.01, "0.00")
                    NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next N
        End If
        If BETRAG(txtNettogratifikation.Text) = ZielPlus Then
            ' When one cent over, lowers the gross by 0.01 up to seven times and stops at the
            ' first net not above the target. That net can land a cent below the target.
            For N = 1 To 7
                If BETRAG(txtNettogratifikation.Text) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) - 0.01, "0.00")
                    NettoAusgabe()
                Else
                    ' Nothing follows the loop, so leaving it has the same effect as leaving the
                    ' method.
                    Exit For
                End If
            Next N
        End If
    End Sub
End Class
