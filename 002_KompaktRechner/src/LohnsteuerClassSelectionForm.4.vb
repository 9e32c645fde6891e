' Prints a one-page summary of a two-spouse tax-class comparison, and refreshes the result when
' inputs change. Seite_PrintPage overrides the base form's page handler. It reads the current
' state of the form's controls and draws it on the page: the inputs first, in a wife column and a
' husband column, then a table of amounts for the IV/IV, III/V, V/III and IV/IV-with-factor
' combinations. It takes the results from labels and text boxes as they stand, without recomputing
' them. Every line position comes from one cursor, t.Y, which moves down in multiples of the
' measured line height h. The remaining handlers forward input changes to WahlAusgabe.
Partial Public Class frmLStKlassenwahl
    Inherits Standartformular

    Public Overrides Sub Seite_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim t As Rectangle = e.MarginBounds
        ' h is the height of one line of text, measured on the sample "Wg" in the bold font. Every
        ' vertical step below is h or 2*h, so the spacing follows the font size rather than fixed
        ' pixels.
        Dim h As Single = e.Graphics.MeasureString("Wg", Fett, 0, Style1).Height
        Dim XPos As Single = e.MarginBounds.Left
        ' XPos1 and XPos2 are the right edges of the wife and husband value columns. Values are
        ' drawn with Style1, which is right-aligned, so each value ends at this X whatever its
        ' length.
        Dim XPos1 As Single = 470
        Dim XPos2 As Single = 720

        Dim Position0 As Single
        Dim Position1 As Single
        Dim Position2 As Single
        Dim Position3 As Single
        Dim Position4 As Single
        Dim Position5 As Single
        Position0 = e.MarginBounds.X
        Position1 = 250
        Position2 = 324
        Position3 = 475
        Position4 = 539
        Position5 = 700

        ' Style1, Style2 and Style3 are not local variables. The alignments set here therefore
        ' stay on those shared format objects after this method returns. Style1 right-aligns (Far)
        ' and Style2 left-aligns (Near) every string drawn at a point below.
        Style1.Alignment = StringAlignment.Far
        Style2.Alignment = StringAlignment.Near
        Style3.Alignment = StringAlignment.Center

        ' The title is drawn into the full margin rectangle t, so it starts at the top-left
        ' margin. The year is concatenated into the heading text.
        e.Graphics.DrawString("Lohnsteuerklassenwahl " & 2016, Überschrift, Brushes.Black, t, Style2)

        ' Moves down two lines, draws a rule across the full margin width, and moves down two more
        ' lines before the "Angaben" block.
        t.Y = t.Y + h * 2
        e.Graphics.DrawLine(Pens.Black, t.X, t.Y, e.MarginBounds.Right, t.Y)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Angaben:", Fettg, Brushes.Black, XPos, t.Y, Style2)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Lohnzahlungszeitraum:", Normalg, Brushes.Black, XPos, t.Y, Style2)
        ' When rbMonat is checked the period prints as "Monat"; in any other state it prints as
        ' "Jahr".
        If rbMonat.Checked = True Then
            e.Graphics.DrawString("Monat", Normalg, Brushes.Black, XPos1, t.Y, Style1)
        Else
            e.Graphics.DrawString("Jahr", Normalg, Brushes.Black, XPos1, t.Y, Style1)
        End If
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Ehefrau", Fettg, Brushes.Black, XPos1, t.Y, Style1)
        e.Graphics.DrawString("Ehemann", Fettg, Brushes.Black, XPos2, t.Y, Style1)
        t.Y = t.Y + h * 2
        ' Two-line labels write the first half, advance by one h and write the second half. The
        ' values go on the second line, beside the text that ends the label.
        e.Graphics.DrawString("Beschäftigungsort im", Normalg, Brushes.Black, XPos, t.Y, Style2)
        t.Y = t.Y + h
        e.Graphics.DrawString("Bundesland:", Normalg, Brushes.Black, XPos, t.Y, Style2)
        ' Convert.ToString turns the combo's SelectedItem into text for drawing. If nothing is
        ' selected, the call still returns a string, so the cell is simply blank.
        e.Graphics.DrawString(Convert.ToString(cbBundesländer1.SelectedItem), Normalg, Brushes.Black, XPos1, t.Y, Style1)
        e.Graphics.DrawString(Convert.ToString(cbBundesländer2.SelectedItem), Normalg, Brushes.Black, XPos2, t.Y, Style1)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString(lblBruttolohn.Text, Normalg, Brushes.Black, XPos, t.Y, Style2)
        ' Each amount is read from its text box, passed through BETRAG and formatted as "Currency"
        ' in the current culture.
        e.Graphics.DrawString(Format(BETRAG(itxtBrutto1.Text), "Currency"), Normalg, Brushes.Black, XPos1, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(itxtBrutto2.Text), "Currency"), Normalg, Brushes.Black, XPos2, t.Y, Style1)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Freibetrag:", Normalg, Brushes.Black, XPos, t.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(itxtFreibetrag1.Text), "Currency"), Normalg, Brushes.Black, XPos1, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(itxtFreibetrag2.Text), "Currency"), Normalg, Brushes.Black, XPos2, t.Y, Style1)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Hinzurechnungsbetrag:", Normalg, Brushes.Black, XPos, t.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(itxtHinzu1.Text), "Currency"), Normalg, Brushes.Black, XPos1, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(itxtHinzu2.Text), "Currency"), Normalg, Brushes.Black, XPos2, t.Y, Style1)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Rentenversicherung:", Normalg, Brushes.Black, XPos, t.Y, Style2)
        ' The pension-insurance choice is a binary test: if the statutory radio is not checked,
        ' the spouse is printed as "Privat".
        If rbRVGesetzlich1.Checked = True Then
            e.Graphics.DrawString("Gesetzlich", Normalg, Brushes.Black, XPos1, t.Y, Style1)
        Else
            e.Graphics.DrawString("Privat", Normalg, Brushes.Black, XPos1, t.Y, Style1)
        End If
        If rbRVGesetzlich2.Checked = True Then
            e.Graphics.DrawString("Gesetzlich", Normalg, Brushes.Black, XPos2, t.Y, Style1)
        Else
            e.Graphics.DrawString("Privat", Normalg, Brushes.Black, XPos2, t.Y, Style1)
        End If
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Kranken- und Pflege-", Normalg, Brushes.Black, XPos, t.Y, Style2)
        t.Y = t.Y + h
        e.Graphics.DrawString("versicherung:", Normalg, Brushes.Black, XPos, t.Y, Style2)
        e.Graphics.DrawString(Convert.ToString(cbKrankenversicherung1.SelectedItem), Normalg, Brushes.Black, XPos1, t.Y, Style1)
        e.Graphics.DrawString(Convert.ToString(cbKrankenversicherung2.SelectedItem), Normalg, Brushes.Black, XPos2, t.Y, Style1)
        t.Y = t.Y + h * 2
        ' The surcharge block is printed only when JAHR is 2015 or later and at least one spouse's
        ' flag is 0. For example, with _privateHealthInsured1 = 0 and PrivateHealthFlag = 1, the
        ' block appears: the wife's column shows her percentage and the husband's shows "-". When
        ' both flags are nonzero, the block and its trailing 2*h gap are skipped, and the next
        ' section moves up.
        If JAHR >= 2015 And (_privateHealthInsured1 = 0 Or PrivateHealthFlag = 0) Then
            e.Graphics.DrawString("Zusatzbeitrag zur gesetzlichen", Normal, Brushes.Black, t, Style2)
            t.Y = t.Y + h
            e.Graphics.DrawString("Krankenversicherung:", Normal, Brushes.Black, t, Style2)
            If _privateHealthInsured1 = 0 Then
                ' The surcharge is formatted with two decimals and a percent sign rather than as
                ' currency.
                e.Graphics.DrawString(Format(BETRAG(HealthSurchargeTextBox1.Text), "0.00") & " %", Normalg, Brushes.Black, XPos1, t.Y, Style1)
            Else
                e.Graphics.DrawString("-", Normalg, Brushes.Black, XPos1, t.Y, Style1)
            End If
            If PrivateHealthFlag = 0 Then
                e.Graphics.DrawString(Format(BETRAG(HealthSurchargeTextBox2.Text), "0.00") & " %", Normalg, Brushes.Black, XPos2, t.Y, Style1)
            Else
                e.Graphics.DrawString("-", Normalg, Brushes.Black, XPos2, t.Y, Style1)
            End If
            t.Y = t.Y + h * 2
        End If
        e.Graphics.DrawString("Beiträge zur privaten Kranken-", Normalg, Brushes.Black, XPos, t.Y, Style2)
        t.Y = t.Y + h
        e.Graphics.DrawString("und Pflegeversicherung (mtl):", Normalg, Brushes.Black, XPos, t.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(HealthInsuranceBox1.Text), "Currency"), Normalg, Brushes.Black, XPos1, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(HealthInsuranceBox2.Text), "Currency"), Normalg, Brushes.Black, XPos2, t.Y, Style1)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Pflegeversicherungszuschlag", Normalg, Brushes.Black, XPos, t.Y, Style2)
        t.Y = t.Y + h
        e.Graphics.DrawString("für Kinderlose:", Normalg, Brushes.Black, XPos, t.Y, Style2)
        ' The childless surcharge prints "Nein" only when the No radio is checked, and "Ja"
        ' otherwise.
        If CareInsuranceNoRadio1.Checked = True Then
            e.Graphics.DrawString("Nein", Normalg, Brushes.Black, XPos1, t.Y, Style1)
        Else
            e.Graphics.DrawString("Ja", Normalg, Brushes.Black, XPos1, t.Y, Style1)
        End If
        If CareInsuranceNoRadio2.Checked = True Then
            e.Graphics.DrawString("Nein", Normalg, Brushes.Black, XPos2, t.Y, Style1)
        Else
            e.Graphics.DrawString("Ja", Normalg, Brushes.Black, XPos2, t.Y, Style1)
        End If

        ' The child allowances and church tax rate rows appear only when the option including
        ' solidarity surcharge and church tax is selected. Otherwise the layout continues directly
        ' with the result heading.
        If SolidarityChurchTaxRadio.Checked = True Then
            t.Y = t.Y + h * 2
            e.Graphics.DrawString("Zahl der Kinderfreibeträge:", Normalg, Brushes.Black, XPos, t.Y, Style2)
            ' sbKinder1.Value and the combo's SelectedItem are passed straight to DrawString,
            ' which relies on implicit conversion to String.
            e.Graphics.DrawString(sbKinder1.Value, Normalg, Brushes.Black, XPos1, t.Y, Style1)
            e.Graphics.DrawString(sbKinder2.Value, Normalg, Brushes.Black, XPos2, t.Y, Style1)
            t.Y = t.Y + h * 2
            e.Graphics.DrawString("Kirchensteuersatz:", Normalg, Brushes.Black, XPos, t.Y, Style2)
            e.Graphics.DrawString(ChurchTaxCombo1.SelectedItem, Normalg, Brushes.Black, XPos1, t.Y, Style1)
            e.Graphics.DrawString(ChurchTaxCombo2.SelectedItem, Normalg, Brushes.Black, XPos2, t.Y, Style1)
        End If

        ' The result heading depends on which tax radio is checked. If neither is checked, no
        ' heading is drawn, but the cursor still advances, so the page keeps its spacing.
        t.Y = t.Y + h * 2
        If IncomeTaxRadio.Checked = True Then
            e.Graphics.DrawString("Steuerbeträge (Lohnsteuer):", Fettg, Brushes.Black, XPos, t.Y, Style2)
        End If
        If SolidarityChurchTaxRadio.Checked = True Then
            e.Graphics.DrawString("Ergebnis (Lohnsteuer, Solidaritätszuschlag und Kirchensteuer):", Fettg, Brushes.Black, XPos, t.Y, Style2)
        End If
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Ehefrau", Fettg, Brushes.Black, Position3, t.Y, Style1)
        e.Graphics.DrawString("Ehemann", Fettg, Brushes.Black, Position5, t.Y, Style1)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Günstigste Kombination:", Fettg, Brushes.Black, XPos, t.Y, Style2)
        e.Graphics.DrawString(TaxClassLabel1.Text, Fettg, Brushes.Black, Position3, t.Y, Style1)
        e.Graphics.DrawString(TaxClassLabel2.Text, Fettg, Brushes.Black, Position5, t.Y, Style1)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("Steuerbeträge:", Fettg, Brushes.Black, XPos, t.Y, Style2)
        t.Y = t.Y + h * 2
        ' Each combination row shows a label at Position0, the combined amount ending at
        ' Position1, and then for each spouse a class label and that spouse's amount.
        e.Graphics.DrawString("IV/IV:  ", Normalg, Brushes.Black, Position0, t.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(txtSummeIVIV.Text), "Currency"), Normalg, Brushes.Black, Position1, t.Y, Style1)
        e.Graphics.DrawString("IV:  ", Normalg, Brushes.Black, Position2, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(txtIV1.Text), "Currency"), Normalg, Brushes.Black, Position3, t.Y, Style1)
        e.Graphics.DrawString("IV:  ", Normalg, Brushes.Black, Position4, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(txtIV2.Text), "Currency"), Normalg, Brushes.Black, Position5, t.Y, Style1)
        t.Y = t.Y + h * 2
        ' In III/V the wife is in class III (ClassIIITextBox1) and the husband in class V (txtV2).
        ' The V/III row below swaps them (txtV1 and ClassIIITextBox2).
        e.Graphics.DrawString("III/V:  ", Normalg, Brushes.Black, Position0, t.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(txtSummeIIIV.Text), "Currency"), Normalg, Brushes.Black, Position1, t.Y, Style1)
        e.Graphics.DrawString("III:  ", Normalg, Brushes.Black, Position2, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(ClassIIITextBox1.Text), "Currency"), Normalg, Brushes.Black, Position3, t.Y, Style1)
        e.Graphics.DrawString("V:  ", Normalg, Brushes.Black, Position4, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(txtV2.Text), "Currency"), Normalg, Brushes.Black, Position5, t.Y, Style1)
        t.Y = t.Y + h * 2
        e.Graphics.DrawString("V/III:  ", Normalg, Brushes.Black, Position0, t.Y, Style2)
        e.Graphics.DrawString(Format(BETRAG(txtSummeVIII.Text), "Currency"), Normalg, Brushes.Black, Position1, t.Y, Style1)
        e.Graphics.DrawString("V:  ", Normalg, Brushes.Black, Position2, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(txtV1.Text), "Currency"), Normalg, Brushes.Black, Position3, t.Y, Style1)
        e.Graphics.DrawString("III:  ", Normalg, Brushes.Black, Position4, t.Y, Style1)
        e.Graphics.DrawString(Format(BETRAG(ClassIIITextBox2.Text), "Currency"), Normalg, Brushes.Black, Position5, t.Y, Style1)
        t.Y = t.Y + h * 2
        ' The factor row takes two lines: "IV/IV-" on the first and "Faktor:" on the next. The
        ' spouse labels and all three amounts share the second line.
        e.Graphics.DrawString("IV/IV-  ", Normalg, Brushes.Black, Position0, t.Y, Style2)
        t.Y = t.Y + h
        e.Graphics.DrawString("IV-Fak:  ", Normalg, Brushes.Black, Position2, t.Y, Style1)
        e.Graphics.DrawString("IV-Fak:  ", Normalg, Brushes.Black, Position4, t.Y, Style1)
        e.Graphics.DrawString("Faktor:  ", Normalg, Brushes.Black, Position0, t.Y, Style2)
        ' Unlike the other amounts, the factor values are passed to Format directly from the text
        ' boxes, without BETRAG.
        e.Graphics.DrawString(Format(txtSummeIVIVFaktor.Text, "Currency"), Normalg, Brushes.Black, Position1, t.Y, Style1)
        e.Graphics.DrawString(Format(txtIVFaktor1.Text, "Currency"), Normalg, Brushes.Black, Position3, t.Y, Style1)
        e.Graphics.DrawString(Format(txtIVFaktor2.Text, "Currency"), Normalg, Brushes.Black, Position5, t.Y, Style1)
        t.Y = t.Y + h * 2

        ' The footer is anchored to the bottom margin, not to the content above it. A rule is
        ' drawn 4*h above the bottom, followed by two small-font lines.
        t.Y = e.MarginBounds.Bottom - h * 4
        e.Graphics.DrawLine(Pens.Black, t.X, t.Y, e.MarginBounds.Right, t.Y)
        t.Y = t.Y + h
        e.Graphics.DrawString(Chr(169) & " Musterhaus Publishing", Klein, Brushes.Black, t, Style2)
        t.Y = t.Y + h
        ' The program name is followed by the current date and time from Now, converted to text
        ' with the current culture's format.
        e.Graphics.DrawString(Programmname & " " & Now, Klein, Brushes.Black, t, Style2)
    End Sub

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' Each handler from here on calls WahlAusgabe when its control changes. TextChanged fires on
    ''' every change to the text, so WahlAusgabe runs once for each character typed or deleted.
    ''' </summary>
    Private Sub IntelliText2_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtHinzu2.TextChanged
        WahlAusgabe()
    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CareInsuranceNoRadio2.CheckedChanged
        WahlAusgabe()
    End Sub

    Private Sub Label33_Click(sender As System.Object, e As System.EventArgs) Handles Label33.Click

    End Sub

    Private Sub cbBundesländer1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbBundesländer1.SelectedIndexChanged
        WahlAusgabe()
    End Sub

    Private Sub cbBundesländer2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbBundesländer2.SelectedIndexChanged
        WahlAusgabe()
    End Sub

    Private Sub itxtHinzu1_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtHinzu1.TextChanged
        WahlAusgabe()
    End Sub

    Private Sub itxtKV1_TextChanged(sender As System.Object, e As System.EventArgs) Handles HealthInsuranceBox1.TextChanged
        WahlAusgabe()
    End Sub

    Private Sub itxtKV2_TextChanged(sender As System.Object, e As System.EventArgs) Handles HealthInsuranceBox2.TextChanged
        WahlAusgabe()
    End Sub

    ''' <summary>
    ''' The No and Yes radios of each spouse both call WahlAusgabe. If they share a group, one click
    ''' changes both, so WahlAusgabe runs twice.
    ''' </summary>
    Private Sub rbPVNein1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CareInsuranceNoRadio1.CheckedChanged
        WahlAusgabe()
    End Sub

    Private Sub rbPVJa1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbPVJa1.CheckedChanged
        WahlAusgabe()
    End Sub

    Private Sub rbPVJa2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbPVJa2.CheckedChanged
        WahlAusgabe()
    End Sub

    Private Sub cbKiSt1_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles ChurchTaxCombo1.SelectedIndexChanged
        WahlAusgabe()
    End Sub

    Private Sub cbKrankenversicherung2_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles cbKrankenversicherung2.SelectedIndexChanged
        WahlAusgabe()
    End Sub

    Private Sub cbKiSt2_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles ChurchTaxCombo2.SelectedIndexChanged
        WahlAusgabe()
    End Sub

    Private Sub cbKrankenversicherung1_SelectedIndexChanged_2(sender As System.Object, e As System.EventArgs) Handles cbKrankenversicherung1.SelectedIndexChanged
        WahlAusgabe()
    End Sub

    ''' <summary>
    ''' This radio and IncomeTaxRadio are treated as alternatives in the print code. If they share a
    ''' group, switching between them also raises both CheckedChanged events.
    ''' </summary>
    Private Sub rbLStSolZKiST_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SolidarityChurchTaxRadio.CheckedChanged
        WahlAusgabe()
    End Sub

    Private Sub rbLSt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles IncomeTaxRadio.CheckedChanged
        WahlAusgabe()
    End Sub

    Private Sub itxtKVZ1_TextChanged(sender As System.Object, e As System.EventArgs) Handles HealthSurchargeTextBox1.TextChanged
        WahlAusgabe()
    End Sub

    Private Sub itxtKVZ2_TextChanged(sender As System.Object, e As System.EventArgs) Handles HealthSurchargeTextBox2.TextChanged
        WahlAusgabe()
    End Sub
End Class
