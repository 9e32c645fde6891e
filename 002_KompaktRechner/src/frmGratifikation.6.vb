' Prints a one-page bonus payroll statement and recalculates the results whenever one of several
' inputs on the form changes. Seite_PrintPage reads the current state of the form's controls and
' result text boxes and draws it onto the page. It does this in three blocks: a heading, the input
' values as label/value pairs, and a result table whose columns are the employee share, the
' employer share and the total levies. The event handlers below all call NettoAusgabe, so the
' result boxes that the printout reads are refreshed after each of these edits.
Partial Public Class frmGratifikation
    Inherits KompaktRechner.Standartformular

    ''' <summary>
    ''' Overrides the base form's page handler and never sets e.HasMorePages, so everything is drawn
    ''' on a single page. Each row's vertical position comes from advancing rPos.Y by multiples of
    ''' one text line height.
    ''' </summary>
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Rechteck zum Positionieren der einzelnen Zeilen
        Dim rPos As Rectangle = e.MarginBounds
        ' Line height comes from the bold font's "Wg" glyphs, which cover the font's ascent and
        ' descent. Every vertical step below is 1, 2 or 3 times this value.
        Dim h As Single = e.Graphics.MeasureString("Wg", Drucken.Fett, 0, Drucken.Style1).Height
        Dim TabStops() As Single = {125.0F}
        Dim Spalte1 As Single = e.MarginBounds.X
        ' Fixed x-coordinate for the value column, not derived from the margins. Because Style1 is
        ' right-aligned, values drawn at this point end at x = 500.
        Dim Spalte2 As Single = 500

        ' Tabulatoren festlegen
        Drucken.Style1.Alignment = StringAlignment.Far
        ' These calls change the shared Drucken style objects themselves, so the alignment and tab
        ' settings stay in effect for any later code that uses them.
        Drucken.Style1.SetTabStops(0, TabStops)
        Drucken.Style2.Alignment = StringAlignment.Near
        Drucken.Style2.SetTabStops(0, TabStops)
        Drucken.Style3.Alignment = StringAlignment.Center
        Drucken.Style3.SetTabStops(0, TabStops)

        ' Überschrift
        If JAHR = 2011 Then
            ' For 2011 only, the heading says whether the payment counts as paid in December or in
            ' January to November, based on ZuflussImDezember2011.
            If ZuflussImDezember2011 = True Then
                e.Graphics.DrawString("Gratifikation " & JAHR & " (Dezember)", Drucken.Überschrift, Brushes.Black, rPos, Drucken.Style2)
            Else
                e.Graphics.DrawString("Gratifikation " & JAHR & " (Januar bis November)", Drucken.Überschrift, Brushes.Black, rPos, Drucken.Style2)
            End If
        Else
            e.Graphics.DrawString("Gratifikation " & JAHR, Drucken.Überschrift, Brushes.Black, rPos, Drucken.Style2)
        End If

        ' rPos is a Rectangle, so Y is an Integer and each Single step is rounded. For example, Y
        ' = 100 and h = 15.6 give Y = 131.
        rPos.Y += h * 2
        e.Graphics.DrawLine(Pens.Black, rPos.X, rPos.Y, e.MarginBounds.Right, rPos.Y)
        rPos.Y += h : e.Graphics.DrawString("Angaben:", Drucken.Fett, Brushes.Black, rPos, Drucken.Style2)
        ' Labels start at the left margin (Spalte1, near-aligned), and values end at Spalte2
        ' (Style1, far-aligned). Amounts go through BETRAG first and are then formatted with the
        ' current culture's currency format.
        rPos.Y += h * 2 : e.Graphics.DrawString("Bruttogratifikation:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2) : e.Graphics.DrawString(Format(BETRAG(itxtBrutto.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        rPos.Y += h : e.Graphics.DrawString("Art der Gratifikation:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2)
        ' Only two kinds of bonus exist here: if rbSonstBez is not checked, the multi-year pay
        ' text is printed.
        If rbSonstBez.Checked = True Then
            e.Graphics.DrawString("Sonstiger Bezug", Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        Else
            e.Graphics.DrawString("Vergütung für mehrjährige Tätigkeit", Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        End If
        rPos.Y += h : e.Graphics.DrawString("Sonstiger Jahresbruttolohn:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2) : e.Graphics.DrawString(Format(BETRAG(itxtBruttoSonst.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        rPos.Y += h : e.Graphics.DrawString("Bundesland:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2) : e.Graphics.DrawString(Convert.ToString(cbBundesländer.SelectedItem), Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        rPos.Y += h : e.Graphics.DrawString("Rentenversicherung:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2)
        If rbRVGesetzlich.Checked = True Then
            e.Graphics.DrawString(rbRVGesetzlich.Text, Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        Else
            e.Graphics.DrawString(rbRVPrivat.Text, Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        End If
        rPos.Y += h : e.Graphics.DrawString("Kranken- und Pflegevers: ", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2) : e.Graphics.DrawString(Convert.ToString(cbKrankenversicherung.SelectedItem), Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        rPos.Y += h : e.Graphics.DrawString("Beiträge zur privaten Kranken-", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2)
        rPos.Y += h : e.Graphics.DrawString("und Pflegeversicherung: ", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2) : e.Graphics.DrawString(Format(BETRAG(itxtKV.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        rPos.Y += h : e.Graphics.DrawString("Alterentlastungsbetrag:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2)
        If chkAltersEB.Checked = True Then
            e.Graphics.DrawString("ja", Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        Else
            e.Graphics.DrawString("nein", Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        End If
        ' sbMonate.Value is printed as it is, followed by "Monat(e)".
        rPos.Y += h : e.Graphics.DrawString("Beschäftigungsdauer im Kj.:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2) : e.Graphics.DrawString(sbMonate.Value & " Monat(e)", Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        rPos.Y += h : e.Graphics.DrawString("Verbeitragtes Entgelt:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2) : e.Graphics.DrawString(Format(BETRAG(itxtVerbeitragtesEntgelt.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        rPos.Y += h : e.Graphics.DrawString("SV-Gleitzonenregelung:", Drucken.Normal, Brushes.Black, Spalte1, rPos.Y, Drucken.Style2)
        ' Three outcomes from two controls: "deaktiviert" when chkMinijob800 is off; otherwise
        ' rbMinijob800alle picks between all branches and all branches except pension insurance.
        If chkMinijob800.Checked = False Then
            e.Graphics.DrawString("deaktiviert", Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
        Else
            If rbMinijob800alle.Checked = True Then
                e.Graphics.DrawString("alle SV-Zweige", Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
            Else
                e.Graphics.DrawString("alle SV-Zweige außer RV", Drucken.Normal, Brushes.Black, Spalte2, rPos.Y, Drucken.Style1)
            End If
        End If

        ' Ergebnis
        rPos.Y += h * 3 : e.Graphics.DrawString("Ergebnis:", Drucken.Fett, Brushes.Black, rPos, Drucken.Style2)
        ' The result table places its columns by padding with spaces, not by coordinates. Column
        ' headings and amounts line up only as long as the space counts below match these (55 / 15
        ' / 8 before the employee, employer and total columns) and the font is unchanged.
        rPos.Y += h : e.Graphics.DrawString(Space(63) & "Arbeitnehmer" & Space(25) & "Arbeitgeber" & Space(24) & "Abgaben", Drucken.Fett, Brushes.Black, rPos, Drucken.Style2)
        rPos.Y += h * 2 : e.Graphics.DrawString("Gratifikation brutto:", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        ' An empty gross field is printed as pEuro("0"), so pEuro is never given empty text for
        ' this row.
        If itxtBrutto.Text <> "" Then
            e.Graphics.DrawString(Space(55) & pEuro(itxtBrutto.Text) & Space(15) & pEuro(itxtBrutto.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        Else
            e.Graphics.DrawString(Space(55) & pEuro("0") & Space(15) & pEuro("0"), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If

        ' Tax class IV gets a special label: with a factor entered, ScalingFactor is shown with
        ' three decimals, for example 0.947. Every other class prints its selected item.
        rPos.Y += h * 2 : If cbStKl.SelectedItem = "IV" Then
            If txtFaktor.Text = "" Then
                e.Graphics.DrawString("Lohnsteuer StKl IV ohne Fkt.:", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
            Else
                e.Graphics.DrawString("Lohnsteuer StKl IV mit Fkt. " & Format(ScalingFactor, "0.000") & ":", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
            End If
        Else
            e.Graphics.DrawString("Lohnsteuer StKl " & cbStKl.SelectedItem & ":", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        If chkLohnsteuer.Checked = True Then
            ' Taxes have no employer share, so after the employee amount the padding of 54 skips
            ' the employer column and repeats the same amount under the total levies column.
            e.Graphics.DrawString(Space(55) & pEuro(txtLSt.Text) & Space(54) & pEuro(txtLSt.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        Else
            ' Any disabled row prints "deaktiviert" after 70 spaces instead of amounts, for both
            ' taxes and social insurance.
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        rPos.Y += h * 2 : e.Graphics.DrawString(chkSolZ.Text, Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        If chkSolZ.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtSolZ.Text) & Space(54) & pEuro(txtSolZ.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        ' The church tax label is drawn only if the 8 % or the 9 % option is checked. If neither
        ' is checked, the row has amounts but no label.
        rPos.Y += h * 2 : If rbKiSt8.Checked = True Then
            e.Graphics.DrawString("Kirchensteuer 8 %:", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        If rbKiSt9.Checked = True Then
            e.Graphics.DrawString("Kirchensteuer 9 %:", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        If chkKiSt.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtKiSt.Text) & Space(54) & pEuro(txtKiSt.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        rPos.Y += h * 2 : e.Graphics.DrawString("Summe Steuern:", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2) : e.Graphics.DrawString(Space(55) & pEuro(txtSummeSteuer.Text) & Space(54) & pEuro(txtSummeSteuer.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        rPos.Y += h * 3 : e.Graphics.DrawString(chkRentenV.Text, Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        If chkRentenV.Checked = True Then
            ' Social insurance rows fill all three columns: employee text box, employer text box
            ' (…AGA) and total text box (…Gesamt).
            e.Graphics.DrawString(Space(55) & pEuro(txtRentenV.Text) & Space(15) & pEuro(txtRentenVAGA.Text) & Space(8) & pEuro(txtRentenVGesamt.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        rPos.Y += h * 2 : e.Graphics.DrawString(chkALU.Text, Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        If chkALU.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtALU.Text) & Space(15) & pEuro(txtALUAGA.Text) & Space(8) & pEuro(txtALUGesamt.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        rPos.Y += h * 2 : If rbPVSatz1.Checked = True Then
            e.Graphics.DrawString(chkPflegeV.Text & " " & rbPVSatz1.Text & ":", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        If rbPVSatz2.Checked = True Then
            e.Graphics.DrawString(chkPflegeV.Text & " " & rbPVSatz2.Text, Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        If chkPflegeV.Checked = True Then
            e.Graphics.DrawString(Space(55) & pEuro(txtPflegeV.Text) & Space(15) & pEuro(txtPflegeVAGA.Text) & Space(8) & pEuro(txtPflegeVGesamt.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        ' The label is built from the checkbox text. For example, "Krankenversicherung:" becomes
        ' "KrankenV (mit AN KVSB):".
        rPos.Y += h * 2 : e.Graphics.DrawString(chkKrankenV.Text.Replace(":", "").Replace("versicherung", "V") & " (mit AN KVSB):", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        If chkKrankenV.Checked = True Then
            ' The employee amount printed is the health insurance contribution plus the extra
            ' contribution. For example, "50,00" and "5,00" give "55". Both boxes must hold text
            ' that CDbl can parse under the current culture, or the conversion throws.
            e.Graphics.DrawString(Space(55) & pEuro(CStr(CDbl(txtKrankenV.Text) + CDbl(txtKVSonderbeitrag.Text))) & Space(15) & pEuro(txtKrankenVAGA.Text) & Space(8) & pEuro(txtKrankenVGesamt.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        Else
            e.Graphics.DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        End If
        rPos.Y += h * 2 : e.Graphics.DrawString("Summe Sozialversicherung:", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2) : e.Graphics.DrawString(Space(55) & pEuro(txtSummeSV.Text) & Space(15) & pEuro(txtSummeAGA.Text) & Space(8) & pEuro(txtSummeAGAN.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        rPos.Y += h * 3 : e.Graphics.DrawString("Summe Abzüge:", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2) : e.Graphics.DrawString(Space(55) & pEuro(txtSummeAbzüge.Text), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        ' Total levies = social insurance total for both sides (txtSummeAGAN) + taxes
        ' (txtSummeSteuer). For example, 300 + 120 gives 420. The 138 spaces put it under the
        ' total levies column only.
        rPos.Y += h * 2 : e.Graphics.DrawString("Summe Abgaben:", Drucken.Normal, Brushes.Black, rPos, Drucken.Style2) : e.Graphics.DrawString(Space(138) & pEuro(CStr(BETRAG(txtSummeAGAN.Text) + BETRAG(txtSummeSteuer.Text))), Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        rPos.Y += h * 3 : e.Graphics.DrawString("Gratifikation netto:", Drucken.Fett, Brushes.Black, rPos, Drucken.Style2) : e.Graphics.DrawString(Space(55) & pEuro(txtNettogratifikation.Text), Drucken.Fett, Brushes.Black, rPos, Drucken.Style2)
        ' Drawn on the same line as the net bonus, further right, with the text of txtGesamtAnteil
        ' exactly as it appears.
        e.Graphics.DrawString(Space(88) & txtGesamtAnteil.Text, Drucken.Normal, Brushes.Black, rPos, Drucken.Style2)
        rPos.Y += h * 3 : e.Graphics.DrawString("Gratifikationskosten:", Drucken.Fett, Brushes.Black, rPos, Drucken.Style2) : e.Graphics.DrawString(Space(100) & pEuro(txtGratifikationskosten.Text), Drucken.Fett, Brushes.Black, rPos, Drucken.Style2)

        ' Fußzeile
        rPos.Y = CInt(e.MarginBounds.Bottom - h * 4)
        e.Graphics.DrawLine(Pens.Black, rPos.X, rPos.Y, e.MarginBounds.Right, rPos.Y)
        rPos.Y += h : e.Graphics.DrawString(Chr(169) & " ALLEVIO Verlag", Drucken.Klein, Brushes.Black, rPos, Drucken.Style2)
        ' Now is joined as text, so the timestamp appears in the current culture's default date
        ' and time format.
        rPos.Y += h : e.Graphics.DrawString(Programmname & " " & Now, Drucken.Klein, Brushes.Black, rPos, Drucken.Style2)

    End Sub

    Private Sub cbBundesländer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBundesländer.SelectedIndexChanged
        ' Changing the federal state triggers a full recalculation, so the result boxes read by
        ' the printout stay current.
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Switching between the two pension insurance options fires CheckedChanged on both buttons, so
    ''' NettoAusgabe runs twice per switch.
    ''' </summary>
    Private Sub rbRVGesetzlich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRVGesetzlich.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub rbRVPrivat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRVPrivat.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub cbKrankenversicherung_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbKrankenversicherung.SelectedIndexChanged
        ' Any change of the health insurance selection triggers a recalculation.
        NettoAusgabe()
    End Sub

    Private Sub itxtKV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtKV.TextChanged
        ' Runs on every keystroke in the private health insurance contribution field, so the
        ' calculation sees partial input while the user types.
        NettoAusgabe()
    End Sub

    Private Sub txtFaktor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFaktor.KeyPress
        ' All keys are rejected first, then only characters Char.IsNumber accepts and Backspace
        ' are let through. A decimal separator therefore cannot be typed into the factor field.
        e.Handled = True : If Char.IsNumber(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back) Then e.Handled = False
    End Sub


    Private Sub txtFaktor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFaktor.TextChanged
        ' The factor field also decides, through the empty-text check in the print routine,
        ' whether tax class IV is labelled with or without a factor.
        NettoAusgabe()
    End Sub

    Private Sub itxtVerbeitragtesEntgelt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtVerbeitragtesEntgelt.TextChanged
        ' Every edit of the contributory pay field triggers a recalculation.
        NettoAusgabe()
    End Sub

    Private Sub rbMaxjahrkleiner1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMaxjahrkleiner1.CheckedChanged
        ' A change of this option also triggers a recalculation of the net result.
        NettoAusgabe()
    End Sub
End Class
