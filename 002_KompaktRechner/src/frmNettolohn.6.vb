' Prints the net-pay calculation as a single page: a title, an inputs block that echoes the form's
' controls, a results table with employee, employer and total-levy columns, and a footer pinned to
' the bottom margin. Seite_PrintPage overrides the base form's page handler and reads the text
' boxes, radio buttons, check boxes and scroll bars directly, so the page shows whatever the form
' holds when printing starts. Apart from the total-levy sum, nothing is recalculated here. Layout
' follows one running vertical position, Rand.Y, which advances in multiples of one bold line
' height. The shared Drucken string formats are reconfigured before any drawing.
Option Explicit On
Imports System.Math
Imports KompaktRechner.clMain

Partial Public Class frmNettolohn
    Inherits Standartformular

    ''' <summary>
    ''' e.HasMorePages is never set, so it stays False and the print job ends after this one page,
    ''' however much content there is.
    ''' </summary>
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '|-----------------------------------------------------------------------------|
        '| SEITENRAND OBEN SOWIE ZEILENABSTAND UND TABELLENFORMATE                     |
        '|-----------------------------------------------------------------------------|

        Dim Rand As Rectangle = e.MarginBounds

        ' Zb is the height of one bold line, measured on a sample with a tall capital and a
        ' descender. Every row step below is a multiple of it, including rows drawn in the normal
        ' font, so changing the bold font rescales the whole page.
        Dim Zb As Single = e.Graphics.MeasureString("Wg", Drucken.Fett, 0, Drucken.Style1).Height
        Dim TabLB As Single
        Dim TabLspalte1 As Single
        Dim TabLspalte2 As Single
        Dim TabLspalte3 As Single

        ' TabLB is the left margin, where every label of the inputs block starts.
        TabLB = e.MarginBounds.X
        ' The column positions are absolute x-coordinates in the page's drawing units, not offsets
        ' from the margin. TabLspalte1 and TabLspalte3 act as right edges of the two value columns
        ' because values use the right-aligned Style1. TabLspalte2 is the left edge of the second
        ' label column.
        TabLspalte1 = 380
        TabLspalte2 = 400
        TabLspalte3 = 745

        ' The single tab stop at 125 and the alignments are written into the shared Drucken
        ' formats on every page, so any later printing that uses Drucken inherits these settings.
        Dim TabL As Single() = {125}
        ' Far alignment makes a string end at the x passed to DrawString. Style2's Near makes it
        ' start there.
        Drucken.Style1.Alignment = StringAlignment.Far
        Drucken.Style1.SetTabStops(0, TabL)
        Drucken.Style2.Alignment = StringAlignment.Near
        Drucken.Style2.SetTabStops(0, TabL)
        Drucken.Style3.Alignment = StringAlignment.Center
        Drucken.Style3.SetTabStops(0, TabL)
        '| __________________________________________________________________________ |

        '|-----------------------------------------------------------------------------|
        '| ÜBERSCHRIFT INKL. ANMERKUNGEN                                               |
        '|-----------------------------------------------------------------------------|

        e.Graphics.DrawString("Nettolohn " & JAHR, Drucken.Überschrift, Brushes.Black, Rand, Drucken.Style2)
        ' Rand is a copy of the margin rectangle. Rand.Y is an Integer, so each Single step is
        ' rounded to a whole unit when it is added.
        Rand.Y = Rand.Y + (Zb * 2)
        ' The rule under the title runs from the left to the right margin at the current height.
        e.Graphics.DrawLine(Pens.Black, Rand.X, Rand.Y, e.MarginBounds.Right, Rand.Y)
        Rand.Y = Rand.Y + (Zb * 2)

        ' Headings are drawn into the full Rand rectangle, so they always start at the left
        ' margin.
        e.Graphics.DrawString("Angaben:", Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + (Zb * 2)
        '| __________________________________________________________________________ |
        e.Graphics.DrawString("Bruttoarbeitslohn: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
        ' The gross wage is printed only in wage mode. Otherwise the label stands with an empty
        ' value.
        If rbArbeitslohn.Checked = True Then
            e.Graphics.DrawString(Format(BETRAG(itxtBrutto.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
        End If
        e.Graphics.DrawString("Kinderfreibeträge: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
        ' The scroll-bar value is printed as a plain number at the right value column, on the same
        ' row as the gross wage.
        e.Graphics.DrawString(sbKinderFB.Value, Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
        ' A row advances only after both its left and right label/value pairs are drawn.
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString("Versorgungsbezug: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
        If rbVBez.Checked = True Then
            e.Graphics.DrawString(Format(BETRAG(itxtVBEZ.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
        End If
        e.Graphics.DrawString("Kindergeld für: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
        ' The count is suffixed with its unit text, so this value is wider than the others in the
        ' right column and extends further left.
        e.Graphics.DrawString(sbKiGeld.Value & " Kind(er)", Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
        Rand.Y = Rand.Y + Zb
        ' The longer pension layout is used only when the pension amount parses to non-zero and
        ' the pension option is selected. VB's And evaluates both sides, so BETRAG runs on
        ' itxtVBEZ even in wage mode. Every other case falls to the shorter Else layout, which
        ' prints largely the same fields in a different pairing of rows.
        If BETRAG(itxtVBEZ.Text) <> 0 And rbVBez.Checked Then
            ' The duration row appears only when PayPeriod equals 1. Otherwise everything below
            ' moves up one line.
            If PayPeriod = 1 Then
                ' The leading spaces indent these pension detail rows under the Versorgungsbezug
                ' label.
                e.Graphics.DrawString("    " & lblBezugsdauer.Text, Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
                e.Graphics.DrawString(sbZMVB.Value, Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
                Rand.Y = Rand.Y + Zb
            End If
            e.Graphics.DrawString("    Laufzeitbeginn: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(sbVFBJahr.Value, Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            e.Graphics.DrawString("Abweichende SV-Bemessungsgrdl.: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtAbweichEntgelt.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)

            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("    Betrag im Erstmonat: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtBetragErstmonat.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            e.Graphics.DrawString("Entgelt aus anderem DienstV: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtAndDV.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("    Sonderzahlungen im Erstjahr: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtVBEZS.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            e.Graphics.DrawString("SV-Rechengrößen für: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
            ' SelectedItem is drawn as the combo's current item text. With Option Strict off it is
            ' converted to a string.
            e.Graphics.DrawString(cbBundesländer.SelectedItem, Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Lohnzahlungszeitraum: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(cbZeitraum.SelectedItem, Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            ' The Gleitzone value depends on the check box and then on which option is selected.
            ' If the box is checked but neither option is selected, the right column of this row
            ' stays empty. If it is unchecked, "deaktiviert" is printed.
            If chkMinijob800.Checked = True Then
                If rbMinijob800alle.Checked = True Then
                    e.Graphics.DrawString("SV-Gleitzonenregelung: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
                    e.Graphics.DrawString("alle SV-Zweige", Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
                End If
                If rbMinijob800ohneRV.Checked = True Then
                    e.Graphics.DrawString("SV-Gleitzonenregelung: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
                    e.Graphics.DrawString("alle SV-Zweige außer RV", Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
                End If
            Else
                e.Graphics.DrawString("SV-Gleitzonenregelung: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
                e.Graphics.DrawString("deaktiviert", Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
            End If

            ' From here to the end of the pension layout, rows use only the left column.
            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Freibetrag lt. LSt-Karte: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtFreibetrag.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)

            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Hinzurechnungsbetrag: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtHinzu.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Lohnsteuertabelle:", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            ' If neither table option is selected, the label prints with no value.
            If rbAllgemeine.Checked Then e.Graphics.DrawString("allgemeine", Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            If rbBesondere.Checked Then e.Graphics.DrawString("besondere", Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)

            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Altersentlastungsbetrag:", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            ' The flag is shown as ja or nein rather than left blank.
            If chkAltersEB.Checked Then
                e.Graphics.DrawString("ja", Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            Else
                e.Graphics.DrawString("nein", Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            End If
        Else

            ' In the shorter layout, the payment period comes first, without the pension detail
            ' rows.
            e.Graphics.DrawString("Lohnzahlungszeitraum: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(cbZeitraum.SelectedItem, Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Freibetrag lt. LSt-Karte: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtFreibetrag.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            e.Graphics.DrawString("Abweichende SV-Bemessungsgrdl.: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtAbweichEntgelt.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)

            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Hinzurechnungsbetrag: ", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtHinzu.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            e.Graphics.DrawString("Entgelt aus anderem DienstV: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(Format(BETRAG(itxtAndDV.Text), "Currency"), Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)

            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Lohnsteuertabelle:", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            If rbAllgemeine.Checked Then e.Graphics.DrawString("allgemeine", Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            If rbBesondere.Checked Then e.Graphics.DrawString("besondere", Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            e.Graphics.DrawString("SV-Rechengrößen für: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
            e.Graphics.DrawString(cbBundesländer.SelectedItem, Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("Altersentlastungsbetrag:", Drucken.Normal, Brushes.Black, TabLB, Rand.Y, Drucken.Style2)
            If chkAltersEB.Checked Then
                e.Graphics.DrawString("ja", Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            Else
                e.Graphics.DrawString("nein", Drucken.Normal, Brushes.Black, TabLspalte1, Rand.Y, Drucken.Style1)
            End If
            ' The Gleitzone value shares the Altersentlastungsbetrag row, since Rand.Y is not
            ' advanced between them.
            If chkMinijob800.Checked = True Then
                If rbMinijob800alle.Checked = True Then
                    e.Graphics.DrawString("SV-Gleitzonenregelung: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
                    e.Graphics.DrawString("alle SV-Zweige", Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
                End If
                If rbMinijob800ohneRV.Checked = True Then
                    e.Graphics.DrawString("SV-Gleitzonenregelung: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
                    e.Graphics.DrawString("alle SV-Zweige außer RV", Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
                End If
            Else
                e.Graphics.DrawString("SV-Gleitzonenregelung: ", Drucken.Normal, Brushes.Black, TabLspalte2, Rand.Y, Drucken.Style2)
                e.Graphics.DrawString("deaktiviert", Drucken.Normal, Brushes.Black, TabLspalte3, Rand.Y, Drucken.Style1)
            End If

        End If
        '| __________________________________________________________________________ |
        Rand.Y = Rand.Y + (Zb * 3)
        ' Three line heights separate the inputs block from the results table.
        e.Graphics.DrawString("Ergebnis:", Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + (Zb * 2)
        ' Column headings are placed by leading spaces, not x-coordinates. Every results row uses
        ' the same technique, so the columns line up only as far as space widths and the widths of
        ' pEuro's output agree in the chosen fonts. A font change or a longer amount shifts them.
        e.Graphics.DrawString(Space(63) & "Arbeitnehmer" & Space(25) & "Arbeitgeber" & Space(24) & "Abgaben", Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + (Zb * 2)
        ' The label and the padded amounts are drawn into the same rectangle at the same height.
        ' The 55 spaces push the amounts to the right of the label.
        e.Graphics.DrawString("Bruttobetrag:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        If rbArbeitslohn.Checked Then
            ' The gross figure appears in the employee column and, 15 spaces later, in the
            ' employer column.
            e.Graphics.DrawString(Space(55) & Drucken.pEuro(BETRAG(itxtBrutto.Text)) & Space(15) & Drucken.pEuro(BETRAG(itxtBrutto.Text)), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Else
            ' Outside wage mode, the gross row shows the pension amount. This follows only the
            ' radio button, not the non-zero test that chooses the input layout.
            e.Graphics.DrawString(Space(55) & Drucken.pEuro(BETRAG(itxtVBEZ.Text)) & Space(15) & Drucken.pEuro(BETRAG(itxtVBEZ.Text)), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        End If

        Rand.Y = Rand.Y + (Zb * 2)
        e.Graphics.DrawString("Lohnsteuer StKl " & cbStKl.SelectedItem & ":", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        ' Tax rows print the amount in the employee column and again, 54 spaces further, in the
        ' levy column, leaving the employer column empty. When a tax is switched off,
        ' "deaktiviert" replaces both amounts at 70 spaces.
        If chkLohnsteuer.Checked Then e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtLSt.Text) & Space(54) & Drucken.pEuro(txtLSt.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2) Else e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        ' The label is the check box's own caption, so changing that caption changes the printout.
        e.Graphics.DrawString(chkSolZ.Text, Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        If chkSolZ.Checked Then e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtSolZ.Text) & Space(54) & Drucken.pEuro(txtSolZ.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2) Else e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        ' The church-tax label depends on the rate option. If neither is selected, the row has
        ' amounts but no label.
        If rbKiSt8.Checked Then e.Graphics.DrawString("Kirchensteuer 8 %:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        If rbKiSt9.Checked Then e.Graphics.DrawString("Kirchensteuer 9 %:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        If chkKiSt.Checked Then e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtKiSt.Text) & Space(54) & Drucken.pEuro(txtKiSt.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2) Else e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString("Summe Steuern:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        ' The tax total is printed unconditionally, from the form's text box, even when every tax
        ' is off.
        e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtSummeSteuer.Text) & Space(54) & Drucken.pEuro(txtSummeSteuer.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        '| __________________________________________________________________________ |
        Rand.Y = Rand.Y + (Zb * 2)
        e.Graphics.DrawString(chkRentenV.Text, Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        ' Social-insurance rows carry three amounts: employee, employer 15 spaces on, and total 8
        ' spaces after that. Each comes from its own text box.
        If chkRentenV.Checked Then e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtRentenV.Text) & Space(15) & Drucken.pEuro(txtRentenVAGA.Text) & Space(8) & Drucken.pEuro(txtRentenVGesamt.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2) Else e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString(chkALU.Text, Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        If chkALU.Checked Then e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtALU.Text) & Space(15) & Drucken.pEuro(txtALUAGA.Text) & Space(8) & Drucken.pEuro(txtALUGesamt.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2) Else e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        ' The care-insurance label joins the check box caption with the selected rate option's
        ' caption. Only the first rate option's label gets a trailing colon here.
        If rbPVSatz1.Checked Then e.Graphics.DrawString(chkPflegeV.Text & " " & rbPVSatz1.Text & ":", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        If rbPVSatz2.Checked Then e.Graphics.DrawString(chkPflegeV.Text & " " & rbPVSatz2.Text, Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        If chkPflegeV.Checked Then e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtPflegeV.Text) & Space(15) & Drucken.pEuro(txtPflegeVAGA.Text) & Space(8) & Drucken.pEuro(txtPflegeVGesamt.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2) Else e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString(chkKrankenV.Text, Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        ' Both branches print two rows, so everything below sits at the same height whether health
        ' insurance is on or off. The special contribution's rate label appears in both cases.
        If chkKrankenV.Checked Then
            e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtKrankenV.Text) & Space(15) & Drucken.pEuro(txtKrankenVAGA.Text) & Space(8) & Drucken.pEuro(txtKrankenVGesamt.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("KV-Sonderbeitrag " & txtKVSonderbeitragSatz.Text & " %:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
            ' The special contribution is laid out like a tax: employee column and levy column,
            ' employer column empty.
            e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtKVSonderbeitrag.Text) & Space(54) & Drucken.pEuro(txtKVSonderbeitrag.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
            Rand.Y = Rand.Y + Zb
            e.Graphics.DrawString("KV-Sonderbeitrag " & txtKVSonderbeitragSatz.Text & " %:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)

        End If
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString("Summe Sozialversicherung:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        ' The totals row uses the three-column layout of the insurance rows, taking each column
        ' from its own summary text box.
        e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtSummeSV.Text) & Space(15) & Drucken.pEuro(txtSummeAGA.Text) & Space(8) & Drucken.pEuro(txtSummeAGAN.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)

        '| __________________________________________________________________________ |
        Rand.Y = Rand.Y + (Zb * 2)
        e.Graphics.DrawString("Summe Abzüge:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        ' Only the employee column is filled for the deduction total.
        e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtSummeAbzüge.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString("Summe Abgaben:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        ' Summe Abgaben is the only figure computed while printing. It is BETRAG of the insurance
        ' levy total plus BETRAG of the tax total. For example, 612,40 and 215,10 give 827,50,
        ' which 138 spaces push into the levy column.
        e.Graphics.DrawString(Space(138) & Drucken.pEuro(BETRAG(txtSummeAGAN.Text) + BETRAG(txtSummeSteuer.Text)), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString("Kindergeld:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        ' Child benefit follows the same on/off pattern as the taxes but has only the employee
        ' column.
        If chkKiGeld.Checked Then e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtKindergeld.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2) Else e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString("Nettobetrag:", Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)
        ' The net amount is bold. txtGesamtAnteil is then drawn on the same row in the normal
        ' font, 88 spaces in.
        e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtNettolohn.Text), Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)
        e.Graphics.DrawString(Space(88) & txtGesamtAnteil.Text, Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + (Zb * 2)
        ' The option decides only the label, Zuzüglich or Abzüglich. The entered amount is printed
        ' as is in both cases, and an empty field prints as pEuro("0"), so the row always shows an
        ' amount.
        If rbNettoZuschlag.Checked Then
            If itxtNettozuschlag.Text <> "" Then
                e.Graphics.DrawString("Zuzüglich:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
                e.Graphics.DrawString(Space(55) & Drucken.pEuro(itxtNettozuschlag.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
            Else
                e.Graphics.DrawString("Zuzüglich:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
                e.Graphics.DrawString(Space(55) & Drucken.pEuro("0"), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
            End If
        Else
            If itxtNettozuschlag.Text <> "" Then
                e.Graphics.DrawString("Abzüglich:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
                e.Graphics.DrawString(Space(55) & Drucken.pEuro(itxtNettozuschlag.Text), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
            Else
                e.Graphics.DrawString("Abzüglich:", Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
                e.Graphics.DrawString(Space(55) & Drucken.pEuro("0"), Drucken.Normal, Brushes.Black, Rand, Drucken.Style2)
            End If
        End If
        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString("Auszahlungsbetrag:", Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)
        ' The payout is read from txtAuszahlung, not derived here from the net amount and the
        ' adjustment.
        e.Graphics.DrawString(Space(55) & Drucken.pEuro(txtAuszahlung.Text), Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)

        Rand.Y = Rand.Y + (Zb * 2)
        e.Graphics.DrawString("Lohnkosten:", Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)
        ' Employer wage cost gets its own bold row, padded with 100 spaces.
        e.Graphics.DrawString(Space(100) & Drucken.pEuro(txtLohnkosten.Text), Drucken.Fett, Brushes.Black, Rand, Drucken.Style2)

        '|-----------------------------------------------------------------------------|
        '| AM SEITENENDE                                                               |
        '|-----------------------------------------------------------------------------|

        Rand.Y = e.MarginBounds.Bottom - (Zb * 4)
        ' The footer position was reset from the bottom margin, four bold lines above it,
        ' independent of where the results ended. The rule is then drawn at that height.
        e.Graphics.DrawLine(Pens.Black, Rand.X, Rand.Y, e.MarginBounds.Right, Rand.Y)

        Rand.Y = Rand.Y + Zb
        e.Graphics.DrawString(Chr(169) & " Muster Medien", Drucken.Klein, Brushes.Black, Rand, Drucken.Style2)
        Rand.Y = Rand.Y + Zb
        ' Now is converted with the current culture's date and time format, so each printout
        ' carries its own timestamp after the program name.
        e.Graphics.DrawString(Programmname & " " & Now, Drucken.Klein, Brushes.Black, Rand, Drucken.Style2)

    End Sub
End Class
