' Works out contribution bases and amounts for low-paid and transition-zone earnings, and the
' health surcharge. It also finds the gross pay that yields a chosen net, payout or labour-cost
' amount, resets the window, and saves and loads its inputs as XML. The text boxes hold the
' intermediate values: each step writes a two-decimal string that later steps read back, so every
' stage is rounded to cents. The gross search works by calling NettoAusgabe again and again and
' sharing Ziel, ZielPlus and ZielMinus. The starter flag keeps BruttoAusgabe idle while a saved
' file is being loaded.
Imports System.Math
Imports System.Xml

Partial Public Class frmNettolohnab2010
    Inherits Standartformular

#Region "Subs & Functions"
    ''' <summary>
    ''' Turns MinijobEntgelt into one reduced contribution base and writes it to the base boxes. It
    ''' then fills the total contribution and the employee share for the pension, unemployment,
    ''' health and care insurances.
    ''' </summary>
    Private Sub upMinijob800()
        'geringfügige Lohnzahlung, Satzbezogene Berechnung
        Dim F = Faktor(JAHR)
        Dim bemGRV As Object
        ' Up to 400 the base is the pay times F; above that the formula rises so that at 800 it
        ' reaches the full pay (400F + (2-F)*400 = 800). With F = 0.7 and pay 600 the base is 280
        ' + 1.3*200 = 540.
        If MinijobEntgelt <= 400 Then
            bemGRV = MinijobEntgelt * F
        Else
            bemGRV = (400 * F) + (((2 - F) * (MinijobEntgelt - 400)))
        End If
        ' The thresholds are tested on MinijobEntgelt before any conversion. The base is then
        ' scaled by the period choice, where index 1 leaves it as is. For Tage of 2 or more it is
        ' also prorated by Tage/30, so 15 days halves it.
        If cbZeitraum.SelectedIndex = 0 Then bemGRV = bemGRV * 12
        If cbZeitraum.SelectedIndex = 2 Then bemGRV = (bemGRV * 7) / 30
        If cbZeitraum.SelectedIndex = 3 Then bemGRV = bemGRV / 30
        If Tage >= 2 Then bemGRV = bemGRV * Tage / 30
        ' The pension base is overwritten only when the zone applies to all branches. Otherwise
        ' txtBemGRV keeps whatever it held, while the other three bases always take the reduced
        ' value.
        If rbMinijob800alle.Checked Then txtBemGRV.Text = Format(bemGRV, "0.00")
        txtBemGAV.Text = Format(bemGRV, "0.00")
        txtBemGKV.Text = Format(bemGRV, "0.00")
        txtBemGPV.Text = Format(bemGRV, "0.00")
        ' Each total is first rounded as a half at rate/200, then doubled below, so totals are
        ' always an even number of cents. For base 333.33 at 19.9 the half is 33.17 and the total
        ' 66.34, not 66.33.
        txtRentenVGesamt.Text = Format((txtBemGRV.Text * 1) * ((txtBSatzRV.Text) * 1) / 200, "0.00")
        txtALUGesamt.Text = Format((txtBemGAV.Text * 1) * ((txtBSatzAV.Text) * 1) / 200, "0.00")
        txtKrankenVGesamt.Text = Format((txtBemGKV.Text * 1) * ((txtBSatzKV.Text) * 1) / 200, "0.00")
        txtPflegeVGesamt.Text = Format((txtBemGPV.Text * 1) * ((txtBSatzPV.Text) * 1) / 200, "0.00")
        txtRentenVGesamt.Text = Format(txtRentenVGesamt.Text * 2, "0.00")
        txtALUGesamt.Text = Format(txtALUGesamt.Text * 2, "0.00")
        txtKrankenVGesamt.Text = Format(txtKrankenVGesamt.Text * 2, "0.00")
        txtPflegeVGesamt.Text = Format(txtPflegeVGesamt.Text * 2, "0.00")
        ' The employee share is what remains of the total after the employer share already
        ' standing in the AGA box, so those boxes must hold current values before this runs.
        txtRentenV.Text = Format((txtRentenVGesamt.Text * 1) - (txtRentenVAGA.Text * 1), "0.00")
        txtALU.Text = Format((txtALUGesamt.Text * 1) - (txtALUAGA.Text * 1), "0.00")
        txtKrankenV.Text = Format((txtKrankenVGesamt.Text * 1) - (txtKrankenVAGA.Text * 1), "0.00")
        txtPflegeV.Text = Format((txtPflegeVGesamt.Text * 1) - (txtPflegeVAGA.Text * 1), "0.00")
        itxtAndDV.Enabled = False
    End Sub

    ''' <summary>
    ''' Same output as upMinijob800, but with the 450 and 850 thresholds.
    ''' </summary>
    Private Sub upMinijob850()
        'geringfügige Lohnzahlung, Satzbezogene Berechnung ab 2013
        Dim F = Faktor(JAHR)
        Dim bemGRV As Object
        If MinijobEntgelt <= 450 Then
            If MinijobEntgelt > 400 Then
                ' Between 400 and 450, the transitional option keeps the older formula; without
                ' it, pay up to 450 is simply multiplied by F.
                If chkÜbergangsregelung.Checked Then
                    bemGRV = (400 * F) + (((2 - F) * (MinijobEntgelt - 400)))
                Else
                    bemGRV = MinijobEntgelt * F
                End If
            Else
                bemGRV = MinijobEntgelt * F
            End If
        Else
            ' The slope 2.125 - 1.125F makes the base equal the full pay at 850, since 450F +
            ' (2.125-1.125F)*400 = 850. With F = 0.75 and pay 650 the base is 337.5 + 1.28125*200
            ' = 593.75.
            bemGRV = (450 * F) + (2.125 - (1.125 * F)) * (MinijobEntgelt - 450)
        End If
        If cbZeitraum.SelectedIndex = 0 Then bemGRV = bemGRV * 12
        If cbZeitraum.SelectedIndex = 2 Then bemGRV = (bemGRV * 7) / 30
        If cbZeitraum.SelectedIndex = 3 Then bemGRV = bemGRV / 30
        If Tage >= 2 Then bemGRV = bemGRV * Tage / 30
        If rbMinijob800alle.Checked Then txtBemGRV.Text = Format(bemGRV, "0.00")
        txtBemGAV.Text = Format(bemGRV, "0.00")
        txtBemGKV.Text = Format(bemGRV, "0.00")
        txtBemGPV.Text = Format(bemGRV, "0.00")
        txtRentenVGesamt.Text = Format((txtBemGRV.Text * 1) * ((txtBSatzRV.Text) * 1) / 200, "0.00")
        txtALUGesamt.Text = Format((txtBemGAV.Text * 1) * ((txtBSatzAV.Text) * 1) / 200, "0.00")
        txtKrankenVGesamt.Text = Format((txtBemGKV.Text * 1) * ((txtBSatzKV.Text) * 1) / 200, "0.00")
        txtPflegeVGesamt.Text = Format((txtBemGPV.Text * 1) * ((txtBSatzPV.Text) * 1) / 200, "0.00")
        txtRentenVGesamt.Text = Format(txtRentenVGesamt.Text * 2, "0.00")
        txtALUGesamt.Text = Format(txtALUGesamt.Text * 2, "0.00")
        txtKrankenVGesamt.Text = Format(txtKrankenVGesamt.Text * 2, "0.00")
        txtPflegeVGesamt.Text = Format(txtPflegeVGesamt.Text * 2, "0.00")
        txtRentenV.Text = Format((txtRentenVGesamt.Text * 1) - (txtRentenVAGA.Text * 1), "0.00")
        txtALU.Text = Format((txtALUGesamt.Text * 1) - (txtALUAGA.Text * 1), "0.00")
        txtKrankenV.Text = Format((txtKrankenVGesamt.Text * 1) - (txtKrankenVAGA.Text * 1), "0.00")
        txtPflegeV.Text = Format((txtPflegeVGesamt.Text * 1) - (txtPflegeVAGA.Text * 1), "0.00")
        itxtAndDV.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills the rate, the employee amount and the total of the health surcharge from the health
    ''' base, and switches the labels between the rules before 2015 and from 2015.
    ''' </summary>
    Private Sub upKVSonderbeitrag()
        'Wenn KV-Satz 14,9% und KV-Sonderbeitrag 0,9%

        'Bis 2014: + 0,9 %
        'KV-Zusatzbeitrag wird durch den Versicherten allein getragen.

        If JAHR < 2015 Then
            txtKVSonderbeitragSatz.Text = Format(KVSonderbeitragSatz(JAHR), "0.00")
            ' The amount uses the rate as shown, already rounded to two decimals, not the raw
            ' KVSonderbeitragSatz value.
            txtKVSonderbeitrag.Text = Format(txtBemGKV.Text * 1 * txtKVSonderbeitragSatz.Text * 1 / 100, "0.00")
            ' The total is set equal to the employee amount, with no employer part added.
            txtKVSonderbeitragGesamt.Text = txtKVSonderbeitrag.Text
            lblSonderbeitrag.Text = "KV-Sonderbeitrag:"
            lblSonderbeitragDetails.Text = "KV-Sonderbeitrag (ab 1.7.2005):"
        Else
            txtKVSonderbeitragSatz.Text = Format(HealthSurcharge, "0.00")
            ' From 2015 the amount uses HealthSurcharge unrounded, while the box shows it rounded
            ' to two decimals.
            txtKVSonderbeitrag.Text = Format((txtBemGKV.Text * 1) * (HealthSurcharge) / 100, "0.00")
            txtKVSonderbeitragGesamt.Text = txtKVSonderbeitrag.Text
            lblSonderbeitrag.Text = "KV-Zusatzbeitrag:"
            lblSonderbeitragDetails.Text = "KV-Zusatzbeitrag (ab 1.1.2015):"
        End If
    End Sub

    ''' <summary>
    ''' Clears the gross when no target is entered. Otherwise it picks the search by target type:
    ''' index 0 net pay, 1 payout, 2 labour cost. Any other index does nothing.
    ''' </summary>
    Private Sub BruttoAusgabe()
        If starter Then Exit Sub
        If itxtZielbetrag.Text = "" Then
            itxtBrutto.Text = ""
            Exit Sub
        End If
        If cbZielbetrag.SelectedIndex = 0 Then Call upVonNetto()
        If cbZielbetrag.SelectedIndex = 1 Then Call upVonAuszahlung()
        If cbZielbetrag.SelectedIndex = 2 Then Call upVonLohnkosten()
    End Sub

    ''' <summary>
    ''' Finds the gross for which NettoAusgabe yields the target net. It starts from gross = target
    ''' and adds the remaining gap on each pass.
    ''' </summary>
    Private Sub upVonNetto()
        Dim i As Integer
        Dim Differenz
        Ziel = BETRAG(itxtZielbetrag.Text)
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01
        ' The first guess is the target itself, so the first computed net is below it whenever
        ' deductions are positive.
        itxtBrutto.Text = Format(BETRAG(Ziel), "0.00")
        Call NettoAusgabe()
        For i = 1 To 200
            Differenz = Ziel - BETRAG(txtNettolohn.Text)
            ' The whole gap is added to the gross. If a gross of 1500 gives a net of 1100 against
            ' a target of 1500, the next gross is 1900, and the gap shrinks each pass.
            itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + Differenz, "0.00")
            Call NettoAusgabe()
            If BETRAG(txtNettolohn.Text) = Ziel Then Exit Sub
            ' Being one cent off ends the coarse loop, because adding the gap can keep jumping
            ' past the exact cent. If 200 passes reach neither case, neither of the steps below
            ' runs and the last gross stays.
            If BETRAG(txtNettolohn.Text) = ZielPlus Or BETRAG(txtNettolohn.Text) = ZielMinus Then Exit For
        Next i
        ' One cent short: raise the gross a cent at a time, at most seven times, and stop as soon
        ' as the net is no longer below the target.
        If BETRAG(txtNettolohn.Text) = ZielMinus Then
            For i = 1 To 7
                If BETRAG(txtNettolohn.Text) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next i
        End If
        ' One cent over: lower the gross a cent at a time, at most seven times, until the net is
        ' no longer above the target.
        If BETRAG(txtNettolohn.Text) = ZielPlus Then
            For i = 1 To 7
                If BETRAG(txtNettolohn.Text) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) - 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit For
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Same search as upVonNetto, but the gross is fitted to the labour cost in txtLohnkosten.
    ''' </summary>
    Private Sub upVonLohnkosten()
        Dim i As Integer
        Dim Differenz
        Ziel = BETRAG(itxtZielbetrag.Text)
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01
        itxtBrutto.Text = Format(BETRAG(Ziel), "0.00")
        Call NettoAusgabe()
        For i = 1 To 200
            Differenz = Ziel - BETRAG(txtLohnkosten.Text)
            itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + Differenz, "0.00")
            Call NettoAusgabe()
            If BETRAG(txtLohnkosten.Text) = Ziel Then Exit Sub
            If BETRAG(txtLohnkosten.Text) = ZielPlus Or BETRAG(txtLohnkosten.Text) = ZielMinus Then Exit For
        Next i
        If BETRAG(txtLohnkosten.Text) = ZielMinus Then
            For i = 1 To 7
                If BETRAG(txtLohnkosten.Text) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next i
        End If
        If BETRAG(txtLohnkosten.Text) = ZielPlus Then
            For i = 1 To 7
                If BETRAG(txtLohnkosten.Text) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) - 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit For
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Same search as upVonNetto, but the gross is fitted to the payout in txtAuszahlung.
    ''' </summary>
    Private Sub upVonAuszahlung()
        Dim i As Integer
        Dim Differenz
        Ziel = BETRAG(itxtZielbetrag.Text)
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01
        itxtBrutto.Text = Format(BETRAG(Ziel), "0.00")
        Call NettoAusgabe()
        For i = 1 To 200
            Differenz = Ziel - BETRAG(txtAuszahlung.Text)
            itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + Differenz, "0.00")
            Call NettoAusgabe()
            If BETRAG(txtAuszahlung.Text) = Ziel Then Exit Sub
            If BETRAG(txtAuszahlung.Text) = ZielPlus Or BETRAG(txtAuszahlung.Text) = ZielMinus Then Exit For
        Next i
        If BETRAG(txtAuszahlung.Text) = ZielMinus Then
            For i = 1 To 7
                If BETRAG(txtAuszahlung.Text) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next i
        End If
        If BETRAG(txtAuszahlung.Text) = ZielPlus Then
            For i = 1 To 7
                If BETRAG(txtAuszahlung.Text) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) - 0.01, "0.00")
                    Call NettoAusgabe()
                Else
                    Exit For
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Nothing changes unless the user confirms. The up/down controls go back to 12 or MaxJahr, and
    ''' the checkboxes, radio buttons and combo boxes go back to fixed defaults.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
    'Setzt alle Textboxen zurück
    '2008 03 11
        Dim msg As Object
        msg = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, Programmname)
        If msg = vbNo Then
            Exit Sub
        End If
        itxtBrutto.Text = ""
        itxtFreibetrag.Text = ""
        itxtVBEZ.Text = ""
        itxtBetragErstmonat.Text = ""
        itxtVBEZS.Text = ""
        itxtHinzu.Text = ""
        sbZMVB.Value = 12
        sbVFBJahr.Value = MaxJahr
        sbJahr.Value = MaxJahr
        sbAltersEB2006Jahr.Value = MaxJahr
        itxtAndDV.Text = ""
        itxtAbweichEntgelt.Text = ""
        itxtNettozuschlag.Text = ""
        ' Clearing the target makes BruttoAusgabe clear the gross instead of searching.
        itxtZielbetrag.Text = ""
        sbKinderFB.Value = 0
        sbKiGeld.Value = 0
        cbStKl.SelectedItem = "I"
        cbZielbetrag.SelectedItem = "Nettolohn"
        chkAltersEB.Checked = False
        chkLohnsteuer.Checked = True
        ChurchTaxCheckBox.Checked = True
        SolidarityTaxCheckBox.Checked = True
        chkRentenV.Checked = True
        UnemploymentCheckBox.Checked = True
        chkPflegeV.Checked = True
        rbPVSatz1.Checked = True
        chkKrankenV.Checked = True
        chkMinijob800.Checked = True
        chkÜbergangsregelung.Checked = False
        rbMinijob800alle.Checked = True
        chkKiGeld.Checked = True
        rbNettoZuschlag.Checked = True
        rbArbeitslohn.Checked = True
        cbZeitraum.SelectedIndex = 1
        cbBundesländer.SelectedIndex = 0
        rbRVGesetzlich.Checked = True
        cbKrankenversicherung.SelectedIndex = 0
        itxtKV.Text = ""
        txtFaktor.Text = ""
        lblStatus.Text = ""
        chkDezember.Checked = False
        itxtKVZ.Text = ""
        itxtBrutto.Focus()
        ' Recomputes all results from the default inputs, so no figures from before the reset
        ' remain shown.
        Call NettoAusgabe()
    End Sub

#End Region

#Region "Xml"

    ''' <summary>
    ''' Writes the inputs as frmNettolohn does: a frmNettolohnab2010 element under the
    ''' ProgrammnameSpeichern root. Opening refills the inputs, and their change handlers
    ''' recompute the results.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim file As New XmlDocument
        Dim wurzel As XmlElement = file.CreateElement("frmNettolohnab2010")
        ' Appends a child element with the given text to the window's element; the names used here
        ' are the ones upLesenXml looks up.
        Dim neu = Sub(name As String, wert As String) wurzel.AppendChild(file.CreateElement(name)).InnerText = wert
        ' Booleans are stored as "Ja" or "Nein"; on reading, anything but "Ja" counts as
        ' unchecked.
        Dim JaNein = Function(wert As Boolean) If(wert, "Ja", "Nein")

        ' Some radio choices are stored as the control's own Text, so a file loads correctly only
        ' while that caption is unchanged.
        neu("BruttooderVBez", If(rbArbeitslohn.Checked, rbArbeitslohn.Text, rbVBez.Text))
        neu("Bruttolohn", itxtBrutto.Text)
        neu("Versorgungsbezüge", itxtVBEZ.Text)
        neu("Bezugsdauer", CStr(sbZMVB.Value))
        neu("Laufzeitbeginn", CStr(sbVFBJahr.Value))
        neu("BetragErstmonat", itxtBetragErstmonat.Text)
        neu("SonderzahlungenErstjahr", itxtVBEZS.Text)
        neu("Jahr", CStr(sbJahr.Value))
        neu("Zeitraum", CStr(cbZeitraum.SelectedItem))
        neu("Freibetrag", itxtFreibetrag.Text)
        neu("Hinzurechnungsbetrag", itxtHinzu.Text)
        neu("Kinderfreibeträge", CStr(sbKinderFB.Value))
        neu("ZahlderKinder", CStr(sbKiGeld.Value))
        neu("Altersentlastungsbetrag", JaNein(chkAltersEB.Checked))
        neu("AltersentlastungsbetragJahr", CStr(sbAltersEB2006Jahr.Value))
        neu("Abweichentgelt", itxtAbweichEntgelt.Text)
        neu("EntgeltandDV", itxtAndDV.Text)
        neu("Bemessungsgrundlage", CStr(cbBundesländer.SelectedItem))
        neu("Gleitzone", JaNein(chkMinijob800.Checked))
        neu("GleitzoneGültigkeit", If(rbMinijob800ohneRV.Checked, "ohne RV", "alle SV-Zweige"))
        neu("Übergangsregelung", JaNein(chkÜbergangsregelung.Checked))
        neu("Dezember", JaNein(chkDezember.Checked))
        neu("Lohnsteuer", JaNein(chkLohnsteuer.Checked))
        neu("Steuerklasse", CStr(cbStKl.SelectedItem))
        neu("Faktor", txtFaktor.Text)
        neu("Kirchensteuer", JaNein(ChurchTaxCheckBox.Checked))
        neu("Kirchensteuersatz", If(ChurchTaxRadio9.Checked, "9", "8"))
        neu("Solidaritätszuschlag", JaNein(SolidarityTaxCheckBox.Checked))
        neu("Rentenversicherung", JaNein(chkRentenV.Checked))
        neu("RVArt", If(rbRVPrivat.Checked, rbRVPrivat.Text, rbRVGesetzlich.Text))
        neu("Arbeitslosenversicherung", JaNein(UnemploymentCheckBox.Checked))
        neu("Pflegeversicherung", JaNein(chkPflegeV.Checked))
        neu("PV-Zuschlag", JaNein(rbPVSatz2.Checked))
        neu("Krankenversicherung", JaNein(chkKrankenV.Checked))
        neu("KVArt", CStr(cbKrankenversicherung.SelectedItem))
        neu("KV-Beitrag", itxtKV.Text)
        neu("KV-Zusatzbeitrag", itxtKVZ.Text)
        neu("Kindergeld", JaNein(chkKiGeld.Checked))
        neu("ZuAbzug", If(rbNettoAbzug.Checked, "abzüglich", "zuzüglich"))
        neu("BetragZuAbzug", itxtNettozuschlag.Text)
        neu("AuswahlZielbetrag", CStr(cbZielbetrag.SelectedItem))
        neu("Zielbetrag", itxtZielbetrag.Text)

        ' The XML declaration has to come before the root element. The root is named by
        ' ProgrammnameSpeichern and holds the single window element.
        file.AppendChild(file.CreateXmlDeclaration("1.0", "utf-8", Nothing))
        file.AppendChild(file.CreateElement(ProgrammnameSpeichern)).AppendChild(wurzel)
        file.Save(PfadMerker)
    End Sub

    Public Overrides Sub upLesenXml()
        Dim file As New XmlDocument
        ' Returns the text of the first element with that name anywhere in the file, so each name
        ' has to be unique in it.
        Dim wert = Function(name As String) file.SelectSingleNode("//" & name).InnerText

        ' Filling the target amount must not start the search for the gross amount.
        starter = True
        ' A missing element or a value outside a control's range ends the reading; the fields read
        ' before keep their new values.
        Try
            file.Load(PfadMerker)

            ' Two-way choices are read with an else branch, so any stored value other than the
            ' expected one selects the other button.
            If wert("BruttooderVBez") = rbVBez.Text Then rbVBez.Checked = True Else rbArbeitslohn.Checked = True
            itxtBrutto.Text = wert("Bruttolohn")
            itxtVBEZ.Text = wert("Versorgungsbezüge")
            ' CDec converts the stored text to Decimal for the Value of an up/down control. Text
            ' that is not a number raises an error and ends the reading.
            sbZMVB.Value = CDec(wert("Bezugsdauer"))
            sbVFBJahr.Value = CDec(wert("Laufzeitbeginn"))
            itxtBetragErstmonat.Text = wert("BetragErstmonat")
            itxtVBEZS.Text = wert("SonderzahlungenErstjahr")
            sbJahr.Value = CDec(wert("Jahr"))
            cbZeitraum.SelectedItem = wert("Zeitraum")
            itxtFreibetrag.Text = wert("Freibetrag")
            itxtHinzu.Text = wert("Hinzurechnungsbetrag")
            sbKinderFB.Value = CDec(wert("Kinderfreibeträge"))
            sbKiGeld.Value = CDec(wert("ZahlderKinder"))
            chkAltersEB.Checked = wert("Altersentlastungsbetrag") = "Ja"
            sbAltersEB2006Jahr.Value = CDec(wert("AltersentlastungsbetragJahr"))
            itxtAbweichEntgelt.Text = wert("Abweichentgelt")
            itxtAndDV.Text = wert("EntgeltandDV")
            cbBundesländer.SelectedItem = wert("Bemessungsgrundlage")
            chkMinijob800.Checked = wert("Gleitzone") = "Ja"
            If wert("GleitzoneGültigkeit") = "ohne RV" Then rbMinijob800ohneRV.Checked = True Else rbMinijob800alle.Checked = True
            chkÜbergangsregelung.Checked = wert("Übergangsregelung") = "Ja"
            chkDezember.Checked = wert("Dezember") = "Ja"
            chkLohnsteuer.Checked = wert("Lohnsteuer") = "Ja"
            cbStKl.SelectedItem = wert("Steuerklasse")
            txtFaktor.Text = wert("Faktor")
            ChurchTaxCheckBox.Checked = wert("Kirchensteuer") = "Ja"
            If wert("Kirchensteuersatz") = "9" Then ChurchTaxRadio9.Checked = True Else ChurchTaxRadio8.Checked = True
            SolidarityTaxCheckBox.Checked = wert("Solidaritätszuschlag") = "Ja"
            chkRentenV.Checked = wert("Rentenversicherung") = "Ja"
            If wert("RVArt") = rbRVPrivat.Text Then rbRVPrivat.Checked = True Else rbRVGesetzlich.Checked = True
            UnemploymentCheckBox.Checked = wert("Arbeitslosenversicherung") = "Ja"
            chkPflegeV.Checked = wert("Pflegeversicherung") = "Ja"
            If wert("PV-Zuschlag") = "Ja" Then rbPVSatz2.Checked = True Else rbPVSatz1.Checked = True
            chkKrankenV.Checked = wert("Krankenversicherung") = "Ja"
            cbKrankenversicherung.SelectedItem = wert("KVArt")
            itxtKV.Text = wert("KV-Beitrag")
            itxtKVZ.Text = wert("KV-Zusatzbeitrag")
            chkKiGeld.Checked = wert("Kindergeld") = "Ja"
            If wert("ZuAbzug") = "abzüglich" Then rbNettoAbzug.Checked = True Else rbNettoZuschlag.Checked = True
            itxtNettozuschlag.Text = wert("BetragZuAbzug")
            ' The target type is set before the target amount, so the amount is filled while the
            ' chosen type already applies.
            cbZielbetrag.SelectedItem = wert("AuswahlZielbetrag")
            itxtZielbetrag.Text = wert("Zielbetrag")
        Catch vError As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The window's own settings file under root keeps only the Bundesland and the church-tax rate;
    ''' the other selections always start as upZurücksetzen sets them.
    ''' </summary>
    Public Overrides Sub uplesenxmlStandard()
        Dim file As New XmlDocument

        ' The defaults are set before the file is read so that they hold whenever loading fails.
        cbStKl.SelectedItem = "I"
        cbZeitraum.SelectedItem = "Monat"
        cbZielbetrag.SelectedItem = "Nettolohn"
        cbKrankenversicherung.SelectedItem = "Gesetzlich"
        cbBundesländer.SelectedIndex = 0

        ' A missing or unreadable file leaves the defaults above.
        Try
            file.Load(root & "\EinstellungenNettolohnab2010.xml")
            cbBundesländer.SelectedItem = file.SelectSingleNode("//Bemessungsgrundlage").InnerText
            ' Only "9" changes the church-tax radio; any other value leaves the current selection
            ' as it is.
            If file.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then ChurchTaxRadio9.Checked = True
        Catch vError As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the two settings that uplesenxmlStandard reads back, with the same root and window
    ''' element as the full save.
    ''' </summary>
    Public Overrides Sub upSpeichernxmlStandard()
        Dim file As New XmlDocument
        Dim wurzel As XmlElement = file.CreateElement("frmNettolohnab2010")

        wurzel.AppendChild(file.CreateElement("Bemessungsgrundlage")).InnerText = CStr(cbBundesländer.SelectedItem)
        wurzel.AppendChild(file.CreateElement("Kirchensteuersatz")).InnerText = If(ChurchTaxRadio9.Checked, "9", "8")

        file.AppendChild(file.CreateXmlDeclaration("1.0", "utf-8", Nothing))
        file.AppendChild(file.CreateElement(ProgrammnameSpeichern)).AppendChild(wurzel)
        file.Save(root & "\EinstellungenNettolohnab2010.xml")
    End Sub

#End Region

End Class
