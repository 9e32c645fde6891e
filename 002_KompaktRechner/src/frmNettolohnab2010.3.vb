' Prints a one-page summary of the net wage calculation: a heading with year and period, a block
' of the entered inputs, a results table with employee, employer and total columns, and a footer.
' Every value comes straight from the form's controls and shared fields such as JAHR, PayPeriod,
' ScalingFactor, HealthSurcharge and PrivateHealthFlag, so the result text boxes must already hold
' a finished calculation when printing starts. A single vertical cursor, margins.Y, moves down by
' multiples of the line height y after each row. Input rows use two fixed x positions, while
' result columns are placed by padding with spaces. HasMorePages is never set, so the output is
' always one page.
Imports System.Drawing.Printing
Imports KompaktRechner.Drucken

Partial Public Class frmNettolohnab2010
    Inherits Standartformular

    ''' <summary>
    '''     SET-Routine drucken
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">PrintPageEventArgs</param>
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' y is the height of one line in the bold font, measured once per page; every vertical
        ' step below is one or two multiples of it.
        Dim y As Single
        ' Rectangle is a structure, so this is a copy: moving margins.Y leaves e.MarginBounds
        ' untouched, which the footer later relies on to start again from the real page margins.
        Dim margins As Rectangle = e.MarginBounds

        ' Measuring a sample string with Fett gives the line height; a width of 0 lets the string
        ' be measured without wrapping.
        y = e.Graphics.MeasureString("Wg", Fett, 0, Style1).Height

        'Kopf aufllisten
        Dim linem As Single = e.MarginBounds.X
        ' rmar is the right edge of the input value column. With a point origin and Far alignment,
        ' DrawString ends the text at this x, so amounts of any length line up on their right
        ' side.
        Dim rmar As Single = 470

        ' One tab stop, 125 graphics units from the start of the text, shared by all three string
        ' formats set up below.
        Dim aTabStops() As Single = {125.0F}

        ' The rest of the text will be printed using this tab structure.
        Style1.Alignment = StringAlignment.Far
        ' Style1 is right-aligned and is used only for the values of the input block, drawn at
        ' rmar.
        Style1.SetTabStops(0.0F, aTabStops)

        ' Style2 is left-aligned and serves both for labels at linem and for whole result rows
        ' drawn into the margin rectangle, where leading spaces form the columns.
        Style2.Alignment = StringAlignment.Near
        Style2.SetTabStops(0.0F, aTabStops)

        Style3.Alignment = StringAlignment.Center
        Style3.SetTabStops(0.0F, aTabStops)

        ' The heading gets a month suffix only when the pay period is not the first list entry.
        ' For 2011 and 2015 it then separates December from January to November: for example JAHR
        ' = 2015, SelectedIndex = 2 and chkDezember unchecked prints "Nettolohn 2015 (Januar bis
        ' November)". For 2011 the December case depends on ZuflussImDezember2011 instead of the
        ' checkbox.
        If Me.cbZeitraum.SelectedIndex > 0 Then
            If JAHR = 2011 And ZuflussImDezember2011 = True Then
                e.Graphics.DrawString("Nettolohn " & JAHR & " (Dezember)", Überschrift, Brushes.Black, margins, Style2)
            ElseIf JAHR = 2015 And chkDezember.Checked = True Then
                e.Graphics.DrawString("Nettolohn " & JAHR & " (Dezember)", Überschrift, Brushes.Black, margins, Style2)
            ElseIf JAHR = 2011 Or JAHR = 2015 Then
                e.Graphics.DrawString("Nettolohn " & JAHR & " (Januar bis November)", Überschrift, Brushes.Black, margins, Style2)
            Else
                ' Years other than 2011 and 2015 never get a suffix, whatever the period.
                e.Graphics.DrawString("Nettolohn " & JAHR, Überschrift, Brushes.Black, margins, Style2)
            End If
        Else
            e.Graphics.DrawString("Nettolohn " & JAHR, Überschrift, Brushes.Black, margins, Style2)
        End If
        ' Berechnen der Rechenkreuzposition.
        margins.Y = margins.Y + (y * 2)

        ' Separator under the heading, two line heights below its top, running from the left to
        ' the right page margin.
        e.Graphics.DrawLine(Pens.Black, margins.X, margins.Y, e.MarginBounds.Right, margins.Y)

        'Hochzählen
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Angaben:", Fett, Brushes.Black, margins, Style2)

        margins.Y = margins.Y + (y * 2)

        ' The first input row shows either the gross wage or the pension amount, following the
        ' radio buttons. BETRAG turns the box text into a number and "Currency" formats it in the
        ' current culture.
        If rbArbeitslohn.Checked = True Then 'BruttoArbeitslohn
            e.Graphics.DrawString("Bruttoarbeitslohn: ", Normal, Brushes.Black, linem, margins.Y, Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtBrutto.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
        Else 'Versorgungsbezug
            e.Graphics.DrawString("Versorgungsbezug: ", Normal, Brushes.Black, linem, margins.Y, Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtVBEZ.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
        End If
        margins.Y = margins.Y + y

        ' Rows for the pension case are indented by four spaces. The row with the duration label
        ' and sbZMVB appears only when PayPeriod is 1; the other three rows appear for every
        ' pension.
        If Me.rbVBez.Checked = True Then
            If PayPeriod = 1 Then
                e.Graphics.DrawString("    " & Me.lblBezugsdauer.Text, Normal, Brushes.Black, linem, margins.Y, Style2)
                ' The scroll value is numeric and is converted to text implicitly by the
                ' DrawString call.
                e.Graphics.DrawString(Me.sbZMVB.Value, Normal, Brushes.Black, rmar, margins.Y, Style1)
                margins.Y = margins.Y + y
            End If
            e.Graphics.DrawString("    Laufzeitbeginn: ", Normal, Brushes.Black, linem, margins.Y, Style2)
            e.Graphics.DrawString(Me.sbVFBJahr.Value, Normal, Brushes.Black, rmar, margins.Y, Style1)
            margins.Y = margins.Y + y

            e.Graphics.DrawString("    Betrag im Erstmonat: ", Normal, Brushes.Black, linem, margins.Y, Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtBetragErstmonat.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
            margins.Y = margins.Y + y

            e.Graphics.DrawString("    Sonderzahlungen im Erstjahr: ", Normal, Brushes.Black, linem, margins.Y, Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtVBEZS.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
            margins.Y = margins.Y + y
        End If

        ' SelectedItem is an object and is turned into text implicitly here, while the rows for
        ' state and health insurance use Convert.ToString, which yields an empty string when
        ' nothing is selected.
        e.Graphics.DrawString("Lohnzahlungszeitraum: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Me.cbZeitraum.SelectedItem, Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Freibetrag lt. LSt-Karte: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(itxtFreibetrag.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Hinzurechnungsbetrag: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(itxtHinzu.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y


        e.Graphics.DrawString("Bundesland:", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Convert.ToString(cbBundesländer.SelectedItem), Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Rentenversicherung:", Normal, Brushes.Black, linem, margins.Y, Style2)
        If rbRVGesetzlich.Checked = True Then
            e.Graphics.DrawString(rbRVGesetzlich.Text, Normal, Brushes.Black, rmar, margins.Y, Style1)
        Else
            e.Graphics.DrawString(rbRVPrivat.Text, Normal, Brushes.Black, rmar, margins.Y, Style1)
        End If
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Kranken- und Pflegevers: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Convert.ToString(cbKrankenversicherung.SelectedItem), Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y

        ' The surcharge row is printed only from 2015 on and only when PrivateHealthFlag is 0. Its
        ' label takes two lines and the value sits on the second. "0.00" always shows two
        ' decimals, so a value of 1.1 prints as 1.10 with the culture's decimal separator,
        ' followed by " %".
        If JAHR >= 2015 And PrivateHealthFlag = 0 Then
            e.Graphics.DrawString("Zusatzbeitrag zur gesetzlichen", Normal, Brushes.Black, margins, Style2)
            margins.Y = margins.Y + y
            e.Graphics.DrawString("Krankenversicherung:", Normal, Brushes.Black, margins, Style2)
            e.Graphics.DrawString(Format(BETRAG(Me.itxtKVZ.Text), "0.00") & " %", Normal, Brushes.Black, rmar, margins.Y, Style1)
            margins.Y = margins.Y + y
        End If

        ' This label also takes two lines. The cursor advances between them so the amount lines up
        ' with the second line.
        e.Graphics.DrawString("Beiträge zur privaten Kranken-", Normal, Brushes.Black, linem, margins.Y, Style2)
        margins.Y = margins.Y + y
        e.Graphics.DrawString("und Pflegeversicherung: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(itxtKV.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Altersentlastungsbetrag:", Normal, Brushes.Black, linem, margins.Y, Style2)
        If chkAltersEB.Checked = True Then
            e.Graphics.DrawString("ja", Normal, Brushes.Black, rmar, margins.Y, Style1)
        Else
            e.Graphics.DrawString("nein", Normal, Brushes.Black, rmar, margins.Y, Style1)
        End If
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Kinderfreibeträge: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Me.sbKinderFB.Value, Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Kindergeld für: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Me.sbKiGeld.Value & " Kind(er)", Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Abweichende SV-Bemessungsgrdl.: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(itxtAbweichEntgelt.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Entgelt aus anderem DienstV: ", Normal, Brushes.Black, linem, margins.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(itxtAndDV.Text), "Currency"), Normal, Brushes.Black, rmar, margins.Y, Style1)
        margins.Y = margins.Y + y


        ' The label is printed in both branches. When the sliding-zone option is on, the value
        ' comes from whichever of the two radio buttons is checked.
        If Me.chkMinijob800.Checked = True Then
            e.Graphics.DrawString("SV-Gleitzonenregelung: ", Normal, Brushes.Black, linem, margins.Y, Style2)
            If rbMinijob800alle.Checked = True Then
                e.Graphics.DrawString("alle SV-Zweige", Normal, Brushes.Black, rmar, margins.Y, Style1)
            End If
            If rbMinijob800ohneRV.Checked = True Then
                e.Graphics.DrawString("alle SV-Zweige außer RV", Normal, Brushes.Black, rmar, margins.Y, Style1)
            End If
        Else
            e.Graphics.DrawString("SV-Gleitzonenregelung: ", Normal, Brushes.Black, linem, margins.Y, Style2)
            e.Graphics.DrawString("deaktiviert", Normal, Brushes.Black, rmar, margins.Y, Style1)
        End If

        ' ********************************************************************************************************************
        ' ************************************************   Ergebnis   ******************************************************
        ' ********************************************************************************************************************
        margins.Y = margins.Y + (y * 2)
        ' The results table starts here. Column headers and values are positioned by runs of
        ' spaces, so the columns depend on the width of a space in the fonts used. Amounts start
        ' after 55 spaces in the employee column, the employer column follows after 15 more, and
        ' the total after another 8.
        e.Graphics.DrawString("Ergebnis:", Fett, Brushes.Black, margins, Style2)
        margins.Y = margins.Y + y
        e.Graphics.DrawString(Space(63) & "Arbeitnehmer" & Space(25) & "Arbeitgeber" & Space(24) & "Abgaben", Fett, Brushes.Black, margins, Style2)

        margins.Y = margins.Y + (y * 2)
        e.Graphics.DrawString("Bruttobetrag:", Normal, Brushes.Black, margins, Style2)

        If rbArbeitslohn.Checked = True Then
            ' The gross amount is printed twice, in the employee and in the employer column.
            e.Graphics.DrawString(Space(55) & pEuro(BETRAG(itxtBrutto.Text)) & Space(15) & pEuro(BETRAG(itxtBrutto.Text)), Normal, Brushes.Black, margins, Style2)
        Else
            e.Graphics.DrawString(Space(55) & pEuro(BETRAG(itxtVBEZ.Text)) & Space(15) & pEuro(BETRAG(itxtVBEZ.Text)), Normal, Brushes.Black, margins, Style2)
        End If
        margins.Y = margins.Y + (y * 2)

        ' Tax class IV shows whether a factor is in use. An empty txtFaktor means no factor;
        ' otherwise ScalingFactor is printed with three decimals, for example 0.9 becomes 0.900.
        If cbStKl.SelectedItem = "IV" Then
            If Me.txtFaktor.Text = "" Then
                e.Graphics.DrawString("Lohnsteuer StKl IV ohne Fkt.:", Normal, Brushes.Black, margins, Style2)
            Else
                e.Graphics.DrawString("Lohnsteuer StKl IV mit Fkt. " & Format(ScalingFactor, "0.000") & ":", Normal, Brushes.Black, margins, Style2)
            End If
        Else
            e.Graphics.DrawString("Lohnsteuer StKl " & cbStKl.SelectedItem & ":", Normal, Brushes.Black, margins, Style2)
        End If

        If chkLohnsteuer.Checked = True Then
            ' Tax rows skip the employer column with 54 spaces, so the same amount appears under
            ' employee and under the total, with no employer share. pEuro receives the text of the
            ' result box as it stands.
            e.Graphics.DrawString(Space(55) & pEuro(txtLSt.Text) & Space(54) & pEuro(txtLSt.Text), Normal, Brushes.Black, margins, Style2)
        Else
            ' A disabled row prints "deaktiviert" after 70 spaces, about where the employee
            ' amounts stand.
            e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
        End If
        margins.Y = margins.Y + y

        ' The checkbox caption is reused as the label, so the printout matches the text on screen.
        e.Graphics.DrawString(SolidarityTaxCheckBox.Text, Normal, Brushes.Black, margins, Style2)
        If SolidarityTaxCheckBox.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtSolZ.Text) & Space(54) & pEuro(txtSolZ.Text), Normal, Brushes.Black, margins, Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
        End If
        margins.Y = margins.Y + y

        ' The church tax label depends on which rate radio is checked. Whether an amount or
        ' "deaktiviert" follows depends only on ChurchTaxCheckBox.
        If ChurchTaxRadio8.Checked = True Then
            e.Graphics.DrawString("Kirchensteuer 8 %:", Normal, Brushes.Black, margins, Style2)
        End If
        If ChurchTaxRadio9.Checked = True Then
            e.Graphics.DrawString("Kirchensteuer 9 %:", Normal, Brushes.Black, margins, Style2)
        End If
        If ChurchTaxCheckBox.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtKiSt.Text) & Space(54) & pEuro(txtKiSt.Text), Normal, Brushes.Black, margins, Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
        End If
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Summe Steuern:", Normal, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(Space(55) & pEuro(txtSummeSteuer.Text) & Space(54) & pEuro(txtSummeSteuer.Text), Normal, Brushes.Black, margins, Style2)
        margins.Y = margins.Y + (y * 2)

        ' Social insurance rows fill all three columns: the employee share, the employer share and
        ' their total, each from its own result box.
        e.Graphics.DrawString(chkRentenV.Text, Normal, Brushes.Black, margins, Style2)
        If chkRentenV.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtRentenV.Text) & Space(15) & pEuro(txtRentenVAGA.Text) & Space(8) & pEuro(txtRentenVGesamt.Text), Normal, Brushes.Black, margins, Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
        End If
        margins.Y = margins.Y + y

        e.Graphics.DrawString(UnemploymentCheckBox.Text, Normal, Brushes.Black, margins, Style2)
        If UnemploymentCheckBox.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtALU.Text) & Space(15) & pEuro(txtALUAGA.Text) & Space(8) & pEuro(txtALUGesamt.Text), Normal, Brushes.Black, margins, Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
        End If
        margins.Y = margins.Y + y

        ' The care insurance label joins the checkbox caption with the text of the selected rate
        ' radio.
        If rbPVSatz1.Checked = True Then
            e.Graphics.DrawString(chkPflegeV.Text & " " & rbPVSatz1.Text & ":", Normal, Brushes.Black, margins, Style2)
        End If
        If rbPVSatz2.Checked = True Then
            e.Graphics.DrawString(chkPflegeV.Text & " " & rbPVSatz2.Text, Normal, Brushes.Black, margins, Style2)
        End If

        If chkPflegeV.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtPflegeV.Text) & Space(15) & pEuro(txtPflegeVAGA.Text) & Space(8) & pEuro(txtPflegeVGesamt.Text), Normal, Brushes.Black, margins, Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
        End If
        margins.Y = margins.Y + y

        e.Graphics.DrawString(chkKrankenV.Text, Normal, Brushes.Black, margins, Style2)
        ' Health insurance always takes two rows: the main contribution and a second row for the
        ' extra contribution, with the cursor moved between them in both branches. Before 2015 the
        ' second label is the fixed 0.9 % special contribution; from 2015 on it shows
        ' HealthSurcharge with two decimals. The second row has no employer amount.
        If chkKrankenV.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtKrankenV.Text) & Space(15) & pEuro(txtKrankenVAGA.Text) & Space(8) & pEuro(txtKrankenVGesamt.Text), Normal, Brushes.Black, margins, Style2)
            margins.Y = margins.Y + y
            If JAHR < 2015 Then
                e.Graphics.DrawString("KV-Sonderbeitrag 0,9 %:", Normal, Brushes.Black, margins, Style2)
                e.Graphics.DrawString(Space(55) & pEuro(txtKVSonderbeitrag.Text) & Space(54) & pEuro(txtKVSonderbeitrag.Text), Normal, Brushes.Black, margins, Style2)
            Else
                e.Graphics.DrawString("KV-Zusatzbeitrag " & Format(HealthSurcharge, "0.00") & " %:", Normal, Brushes.Black, margins, Style2)
                e.Graphics.DrawString(Space(55) & pEuro(txtKVSonderbeitrag.Text) & Space(54) & pEuro(txtKVSonderbeitrag.Text), Normal, Brushes.Black, margins, Style2)
            End If
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
            margins.Y = margins.Y + y
            If JAHR < 2015 Then
                e.Graphics.DrawString("KV-Sonderbeitrag 0,9 %:", Normal, Brushes.Black, margins, Style2)
                e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
            Else
                e.Graphics.DrawString("KV-Zusatzbeitrag " & Format(HealthSurcharge, "0.00") & " %:", Normal, Brushes.Black, margins, Style2)
                e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
            End If
        End If
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Summe Sozialversicherung:", Normal, Brushes.Black, margins, Style2)
        ' The totals for social insurance take the employee sum, the employer sum and the overall
        ' sum from three separate result boxes.
        e.Graphics.DrawString(Space(55) & pEuro(txtSummeSV.Text) & Space(15) & pEuro(txtSummeAGA.Text) & Space(8) & pEuro(txtSummeAGAN.Text), Normal, Brushes.Black, margins, Style2)
        margins.Y = margins.Y + (y * 2)

        e.Graphics.DrawString("Summe Abzüge:", Normal, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(Space(55) & pEuro(txtSummeAbzüge.Text), Normal, Brushes.Black, margins, Style2)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Summe Abgaben:", Normal, Brushes.Black, margins, Style2)
        ' This total is computed while printing rather than read from a box: BETRAG parses the
        ' overall social insurance sum and the tax sum and adds them, for example 800.00 plus
        ' 250.00 gives 1,050.00. The 138 spaces place it in the total column.
        e.Graphics.DrawString(Space(138) & pEuro(BETRAG(txtSummeAGAN.Text) + BETRAG(txtSummeSteuer.Text)), Normal, Brushes.Black, margins, Style2)
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Kindergeld:", Normal, Brushes.Black, margins, Style2)
        If chkKiGeld.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtKindergeld.Text), Normal, Brushes.Black, margins, Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Normal, Brushes.Black, margins, Style2)
        End If
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Nettobetrag:", Fett, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(Space(55) & pEuro(txtNettolohn.Text), Fett, Brushes.Black, margins, Style2)
        ' txtGesamtAnteil is printed on the same row as the net amount, further right, in the
        ' normal font.
        e.Graphics.DrawString(Space(88) & txtGesamtAnteil.Text, Normal, Brushes.Black, margins, Style2)
        margins.Y = margins.Y + (y * 2)

        ' The radio button decides between "Zuzüglich" and "Abzüglich"; the amount is printed
        ' unchanged either way. An empty box is printed as pEuro("0"), so pEuro is never given an
        ' empty string here.
        If rbNettoZuschlag.Checked = True Then
            If itxtNettozuschlag.Text <> "" Then
                e.Graphics.DrawString("Zuzüglich:", Normal, Brushes.Black, margins, Style2)
                e.Graphics.DrawString(Space(55) & pEuro(itxtNettozuschlag.Text), Normal, Brushes.Black, margins, Style2)
            Else
                e.Graphics.DrawString("Zuzüglich:", Normal, Brushes.Black, margins, Style2)
                e.Graphics.DrawString(Space(55) & pEuro("0"), Normal, Brushes.Black, margins, Style2)
            End If
        Else
            If itxtNettozuschlag.Text <> "" Then
                e.Graphics.DrawString("Abzüglich:", Normal, Brushes.Black, margins, Style2)
                e.Graphics.DrawString(Space(55) & pEuro(itxtNettozuschlag.Text), Normal, Brushes.Black, margins, Style2)
            Else
                e.Graphics.DrawString("Abzüglich:", Normal, Brushes.Black, margins, Style2)
                e.Graphics.DrawString(Space(55) & pEuro("0"), Normal, Brushes.Black, margins, Style2)
            End If
        End If
        margins.Y = margins.Y + y

        e.Graphics.DrawString("Auszahlungsbetrag:", Fett, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(Space(55) & pEuro(txtAuszahlung.Text), Fett, Brushes.Black, margins, Style2)
        margins.Y = margins.Y + (y * 2)

        e.Graphics.DrawString("Lohnkosten:", Fett, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(Space(100) & pEuro(txtLohnkosten.Text), Fett, Brushes.Black, margins, Style2)

        ' From 2012 on, a further row with the label and amount from lblVKVLZZ and txtVKVLZZ
        ' follows the wage costs.
        If JAHR >= 2012 Then
            margins.Y = margins.Y + (y * 2)
            e.Graphics.DrawString(Me.lblVKVLZZ.Text, Normal, Brushes.Black, margins, Style2)
            e.Graphics.DrawString(Space(55) & pEuro(Me.txtVKVLZZ.Text), Normal, Brushes.Black, margins, Style2)
        End If

        ' The footer is placed from the page margins again, not from the cursor, so its position
        ' does not depend on how many rows the body used.
        margins = e.MarginBounds

        ' The footer line sits four line heights above the bottom margin, leaving room for the two
        ' small text lines below it.
        margins.Y = margins.Bottom - (y * 4)
        e.Graphics.DrawLine(Pens.Black, margins.X, margins.Y, e.MarginBounds.Right, margins.Y)

        margins.Y = margins.Y + y
        e.Graphics.DrawString(Chr(169) & " ALLEVIO Verlag", Klein, Brushes.Black, margins, Style2)

        margins.Y = margins.Y + y
        ' The program name is followed by the current date and time, formatted for the current
        ' culture when Now is joined to the string.
        e.Graphics.DrawString(Programmname & " " & Now, Klein, Brushes.Black, margins, Style2)
    End Sub

End Class
