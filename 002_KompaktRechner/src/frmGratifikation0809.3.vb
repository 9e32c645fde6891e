' Works out what a one-off payment costs and yields in net pay, and searches for the gross payment
' that reaches a requested net payment or total cost. BruttoAusgabe picks one of two search
' routines from the radio buttons. Each routine writes trial gross amounts into itxtBrutto, calls
' NettoAusgabe and reads the result back from a text box. upGleitzone finds the contributions for
' the payment by computing them once for the average monthly wage and once for that wage plus the
' payment, then taking the difference. The text boxes hold intermediate results, so steps that
' read them depend on the order in which they are written.
Partial Public Class frmGratifikation0809
    Inherits KompaktRechner.Standartformular

    Private Sub upGleitzone()
        ' Factor used to reduce the base below 800. It is 25 (2006) or 30 (from 2007) divided by
        ' the total contribution rate, rounded to four places. For JAHR before 2006 it stays 0, so
        ' any base under 800 becomes 0.
        Dim SpezielleBeitrSatz As Object = 0
        If JAHR = 2006 Then
            SpezielleBeitrSatz = 25 / GesamtSVBeitrSatz(JAHR)
            SpezielleBeitrSatz = Int(SpezielleBeitrSatz * 10000 + 0.5) / 10000
        End If
        If JAHR >= 2007 Then
            SpezielleBeitrSatz = 30 / GesamtSVBeitrSatz(JAHR)
            SpezielleBeitrSatz = Int(SpezielleBeitrSatz * 10000 + 0.5) / 10000
        End If
        ' Bemessungsgrundlagen RV, AV
        Dim brutto As Object = (BETRAG(itxtVerbeitragtesEntgelt.Text) / sbMonate.Value)
        ' Above 400 the formula joins both ends of the band. Assuming a factor of 0.75, brutto 400
        ' gives 300, 600 gives 300 + 1.25*200 = 550, and 800 would give 800. Brutto of 800 or more
        ' keeps the full amount.
        Dim BemGGleitzone As Object = brutto
        If brutto <= 400 Then
            BemGGleitzone = brutto * SpezielleBeitrSatz
        End If
        If brutto > 400 And brutto < 800 Then
            BemGGleitzone = SpezielleBeitrSatz * 400 + ((2 - SpezielleBeitrSatz) * (brutto - 400))
        End If

        ' Only with rbMinijob800alle does the pension base use the reduced value. Otherwise
        ' pension uses the full brutto, while the other three bases always use the reduced value.
        If rbMinijob800alle.Checked Then
            txtBemGRV.Text = Format(BemGGleitzone, "0.00")
        Else
            txtBemGRV.Text = Format(brutto, "0.00")
        End If
        txtBemGAV.Text = Format(BemGGleitzone, "0.00")

        ' Bemessungsgrundlagen KV
        txtBemGKV.Text = Format(BemGGleitzone, "0.00")

        ' Bemessungsgrundlagen PV
        txtBemGPV.Text = Format(BemGGleitzone, "0.00")

        ' The half share (rate/200) is rounded to cents by Format, then doubled below, so each
        ' total is twice a rounded half. The supplementary KV contribution uses rate/100 with no
        ' doubling. Multiplying by 1 turns the box text into a number.
        txtRentenVGesamt.Text = Format(txtBemGRV.Text * 1 * (txtBSatzRV.Text * 1) / 200, "0.00")
        txtALUGesamt.Text = Format(txtBemGAV.Text * 1 * (txtBSatzAV.Text * 1) / 200, "0.00")
        txtKrankenVGesamt.Text = Format(txtBemGKV.Text * 1 * (txtBSatzKV.Text * 1) / 200, "0.00")
        txtPflegeVGesamt.Text = Format(txtBemGPV.Text * 1 * (txtBSatzPV.Text * 1) / 200, "0.00")
        txtKVSonderbeitragGesamt.Text = Format(txtBemGKV.Text * 1 * txtKVSonderbeitragSatz.Text * 1 / 100, "0.00")
        txtRentenVGesamt.Text = Format(txtRentenVGesamt.Text * 2, "0.00")
        txtALUGesamt.Text = Format(txtALUGesamt.Text * 2, "0.00")
        txtKrankenVGesamt.Text = Format(txtKrankenVGesamt.Text * 2, "0.00")
        txtPflegeVGesamt.Text = Format(txtPflegeVGesamt.Text * 2, "0.00")

        ' Saves the contributions for the wage without the payment, for the difference taken
        ' further down.
        Dim BemGRVGLZ, BemGAVGLZ, BemGKVGLZ, BemGPVGLZ, BemGKVSBGLZ


        BemGRVGLZ = BETRAG(txtRentenVGesamt.Text)
        BemGAVGLZ = BETRAG(txtALUGesamt.Text)
        BemGKVGLZ = BETRAG(txtKrankenVGesamt.Text)
        BemGPVGLZ = BETRAG(txtPflegeVGesamt.Text)
        BemGKVSBGLZ = BETRAG(txtKVSonderbeitragGesamt.Text)

        ' Second pass with the payment added to the monthly average. It repeats the same band test
        ' and rates, so the two passes differ only in brutto.
        brutto = brutto + BETRAG(itxtBrutto.Text())
        BemGGleitzone = brutto
        If brutto <= 400 Then
            BemGGleitzone = brutto * SpezielleBeitrSatz
        End If
        If brutto > 400 And brutto < 800 Then
            BemGGleitzone = SpezielleBeitrSatz * 400 + ((2 - SpezielleBeitrSatz) * (brutto - 400))
        End If

        If rbMinijob800alle.Checked Then
            txtBemGRV.Text = Format(BemGGleitzone, "0.00")
        Else
            txtBemGRV.Text = Format(brutto, "0.00")
        End If
        txtBemGAV.Text = Format(BemGGleitzone, "0.00")

        ' Bemessungsgrundlagen KV
        txtBemGKV.Text = Format(BemGGleitzone, "0.00")

        ' Bemessungsgrundlagen PV
        txtBemGPV.Text = Format(BemGGleitzone, "0.00")

        txtRentenVGesamt.Text = Format(txtBemGRV.Text * 1 * (txtBSatzRV.Text * 1) / 200, "0.00")
        txtALUGesamt.Text = Format(txtBemGAV.Text * 1 * (txtBSatzAV.Text * 1) / 200, "0.00")
        txtKrankenVGesamt.Text = Format(txtBemGKV.Text * 1 * (txtBSatzKV.Text * 1) / 200, "0.00")
        txtPflegeVGesamt.Text = Format(txtBemGPV.Text * 1 * (txtBSatzPV.Text * 1) / 200, "0.00")
        txtKVSonderbeitragGesamt.Text = Format(txtBemGKV.Text * 1 * txtKVSonderbeitragSatz.Text * 1 / 100, "0.00")
        txtRentenVGesamt.Text = Format(txtRentenVGesamt.Text * 2, "0.00")
        txtALUGesamt.Text = Format(txtALUGesamt.Text * 2, "0.00")
        txtKrankenVGesamt.Text = Format(txtKrankenVGesamt.Text * 2, "0.00")
        txtPflegeVGesamt.Text = Format(txtPflegeVGesamt.Text * 2, "0.00")

        Dim BemGRVGLZ1, BemGAVGLZ1, BemGKVGLZ1, BemGPVGLZ1, BemGKVSBGLZ1

        BemGRVGLZ1 = BETRAG(txtRentenVGesamt.Text)
        BemGAVGLZ1 = BETRAG(txtALUGesamt.Text)
        BemGKVGLZ1 = BETRAG(txtKrankenVGesamt.Text)
        BemGPVGLZ1 = BETRAG(txtPflegeVGesamt.Text)
        BemGKVSBGLZ1 = BETRAG(txtKVSonderbeitragGesamt.Text)

        ' The contribution caused by the payment is the total with the payment minus the total
        ' without it.
        txtRentenVGesamt.Text = Format(BemGRVGLZ1 - BemGRVGLZ, "0.00")
        txtALUGesamt.Text = Format(BemGAVGLZ1 - BemGAVGLZ, "0.00")
        txtKrankenVGesamt.Text = Format(BemGKVGLZ1 - BemGKVGLZ, "0.00")
        txtPflegeVGesamt.Text = Format(BemGPVGLZ1 - BemGPVGLZ, "0.00")
        txtKVSonderbeitragGesamt.Text = Format(BemGKVSBGLZ1 - BemGKVSBGLZ, "0.00")

        ' The employee share is each total minus the matching ...AGA box. The supplementary KV
        ' contribution is passed through in full.
        txtRentenV.Text = Format(txtRentenVGesamt.Text * 1 - txtRentenVAGA.Text * 1, "0.00")
        txtALU.Text = Format(txtALUGesamt.Text * 1 - txtALUAGA.Text * 1, "0.00")
        txtKrankenV.Text = Format(txtKrankenVGesamt.Text * 1 - txtKrankenVAGA.Text * 1, "0.00")
        txtPflegeV.Text = Format(txtPflegeVGesamt.Text * 1 - txtPflegeVAGA.Text * 1, "0.00")
        txtKVSonderbeitrag.Text = Format(txtKVSonderbeitragGesamt.Text * 1, "0.00")
    End Sub

    ''' <summary>
    ''' Searches for the gross payment whose net result equals the target. The loop needs
    ''' NettoAusgabe to refresh txtNettogratifikation from itxtBrutto after each call.
    ''' </summary>
    Private Sub upVonNetto()
        Ziel = BETRAG(itxtZielbetrag.Text) ' Netto-zielbetrag
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01
        ' Starts with gross equal to the target. Each pass adds the remaining shortfall, e.g.
        ' target 100, net 60 gives gross 140. It stops on an exact hit, stops at a one-cent miss,
        ' or gives up after 200 passes.
        itxtBrutto.Text = Format(BETRAG(Ziel), "0.00")
        NettoAusgabe()
        For i As Integer = 1 To 200
            Dim dif = Ziel - BETRAG(txtNettogratifikation.Text())
            itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text()) + dif, "0.00")
            NettoAusgabe()
            If BETRAG(txtNettogratifikation.Text()) = Ziel Then Exit Sub
            If BETRAG(txtNettogratifikation.Text()) = ZielPlus Or BETRAG(txtNettogratifikation.Text()) = ZielMinus Then Exit For
        Next
        ' A net one cent short is raised in cent steps, up to 7 of them, and stops as soon as the
        ' net reaches the target.
        If BETRAG(txtNettogratifikation.Text()) = ZielMinus Then
            For i As Integer = 1 To 7
                If BETRAG(txtNettogratifikation.Text()) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text()) + 0.01, "0.00")
                    NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next
        End If
        ' A net one cent over is lowered in cent steps, up to 7 of them, until the net no longer
        ' exceeds the target. This can leave the net below the target.
        If BETRAG(txtNettogratifikation.Text()) = ZielPlus Then
            For i As Integer = 1 To 7
                If BETRAG(txtNettogratifikation.Text()) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text()) - 0.01, "0.00")
                    NettoAusgabe()
                Else
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same search as upVonNetto, but the value matched to the target is the total cost in
    ''' txtGratifikationskosten instead of the net payment.
    ''' </summary>
    Private Sub upVonGratifikationskosten()
        Ziel = BETRAG(itxtZielbetrag.Text) ' Netto-zielbetrag
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01
        itxtBrutto.Text = Format(BETRAG(Ziel), "0.00")
        NettoAusgabe()
        For i As Integer = 1 To 200
            Dim dif = Ziel - BETRAG(txtGratifikationskosten.Text())
            itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text()) + dif, "0.00")
            NettoAusgabe()
            If BETRAG(txtGratifikationskosten.Text()) = Ziel Then Exit Sub
            If BETRAG(txtGratifikationskosten.Text()) = ZielPlus Or BETRAG(txtGratifikationskosten.Text()) = ZielMinus Then Exit For
        Next
        If BETRAG(txtGratifikationskosten.Text()) = ZielMinus Then
            For i As Integer = 1 To 7
                If BETRAG(txtGratifikationskosten.Text()) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text()) + 0.01, "0.00")
                    NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next
        End If
        If BETRAG(txtGratifikationskosten.Text()) = ZielPlus Then
            For i As Integer = 1 To 7
                If BETRAG(txtGratifikationskosten.Text()) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text()) - 0.01, "0.00")
                    NettoAusgabe()
                Else
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The starter flag suppresses this while it is set. An empty target clears the gross box, and
    ''' no search runs.
    ''' </summary>
    Private Sub BruttoAusgabe()
        If starter Then Exit Sub
        If itxtZielbetrag.Text() = "" Then
            itxtBrutto.Text = ""
            Exit Sub
        End If
        If rbNettogratifikation.Checked Then
            upVonNetto()
        End If
        If rbGratifikationsaufwand.Checked Then
            upVonGratifikationskosten()
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation first and returns on No, leaving every field unchanged. Otherwise it
    ''' restores default values and ends with NettoAusgabe, so the results match the reset inputs.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim rueckfrage
        rueckfrage = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, Programmname)
        If rueckfrage = MsgBoxResult.No Then Exit Sub
        itxtBrutto.Text = ""
        itxtBruttoSonst.Text = ""
        itxtVerbeitragtesEntgelt.Text = ""
        sbAltersEB2006Jahr.Value = 2009
        rbMaxjahr.Checked = True
        itxtZielbetrag.Text = ""
        sbMonate.Value = 12
        ' The KV rate default comes from BeitragssatzKV for the current JAHR, not a fixed number.
        sbKV.Value = BeitragssatzKV(JAHR)
        cbStKl.SelectedItem = "I"
        rbNettogratifikation.Checked = True
        rbAllgemeine.Checked = True
        chkAltersEB.Checked = False
        chkLohnsteuer.Checked = True
        chkKiSt.Checked = True
        chkSolZ.Checked = True
        chkRentenV.Checked = True
        chkALU.Checked = True
        chkPflegeV.Checked = True
        rbPVSatz1.Checked = True
        chkKrankenV.Checked = True
        chkMinijob800.Checked = True
        rbMinijob800alle.Checked = True
        rbSonstBez.Checked = True
        lblStatus.Text = ""
        rbPVSatz1.Checked = True
        rbHj2.Checked = True
        itxtBrutto.Focus()
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Overwrites the KV rate control with the value held in KVSatzKasse.
    ''' </summary>
    Public Sub upKasse()
        sbKV.Value = KVSatzKasse
    End Sub


End Class
