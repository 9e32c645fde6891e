' Prints a one-page summary of the wage-tax form. The page has a title, the user's inputs, a
' six-row table of amounts per tax class, an analysis of the selected class and a footer.
' Everything is read straight from the form's controls and from class-level values such as JAHR,
' PrivateHealthFlag, PensionInsuranceStatus and ScalingFactor, so those must hold the current
' results before printing starts. Layout works by moving the rectangle Rand down in steps of one
' measured line height. Labels are drawn left-aligned at the margin and values right-aligned at
' fixed x positions. The year selects either DM or currency formatting for all amounts.
Imports System.Drawing.Printing


Partial Public Class frmLohnsteuer
    Inherits Standartformular

    ''' <summary>
    ''' Overrides the base form's page handler and draws the whole page in one call. e.HasMorePages
    ''' is never set, so it keeps its default of False and the print job ends after this single
    ''' page.
    ''' </summary>
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Rand starts at the printable margin area. Only its Y changes after this, as the vertical
        ' cursor. Its X and width stay the margin's, so every label drawn into Rand starts at the
        ' left margin.
        Dim Rand As Rectangle = e.MarginBounds
        ' Line height used for every vertical step on the page. Rand.Y is an Integer, so each step
        ' such as 14.6 * 2 = 29.2 is rounded to whole units when it is added.
        Dim Zeilenhöhe As Single

        ' Measuring "Wg" in the bold font gives a height that covers both a tall capital and a
        ' descender. Passing width 0 means the text is not wrapped.
        Zeilenhöhe = e.Graphics.MeasureString("Wg", Fett, 0, Style1).Height

#Region "Spalten"

        ' A single tab stop 125 units after the start of the text, applied to each of the three
        ' shared string formats below.
        Dim aTabs() As Single = {125}
        ' Only the first two columns follow the left margin; Spalte12 sits 40 units to its right.
        ' The others are absolute page coordinates, so changing the margins moves the labels but
        ' not the value columns.
        Dim Spalte1 As Single = e.MarginBounds.X
        Dim Spalte12 As Single = Spalte1 + 40
        ' With Style1 right-aligned, each x below is where a value ends, not where it starts.
        ' Spalte2 (470) is the right edge of the input values. Spalte3 to Spalte9 (250 to 720) are
        ' the right edges of the table columns.
        Dim Spalte2 As Single = 470
        Dim Spalte3 As Single = 250
        Dim Spalte4 As Single = 410
        Dim Spalte5 As Single = 560
        Dim Spalte9 As Single = 720

#End Region

#Region "Überschrift"

        ' The alignments are set again on every page, so the drawing below does not depend on what
        ' these shared StringFormat objects held before. Far makes text drawn at a point end at
        ' that x. Near makes text start at the rectangle's left edge.
        Style1.Alignment = StringAlignment.Far
        Style1.SetTabStops(0, aTabs)
        Style2.Alignment = StringAlignment.Near
        Style2.SetTabStops(0, aTabs)
        Style3.Alignment = StringAlignment.Center
        Style3.SetTabStops(0, aTabs)

        ' The month suffix appears only when a period other than the first entry is selected and
        ' JAHR is exactly 2011 or 2015. With SelectedIndex 0, the plain title prints whatever the
        ' December box says. `And`/`Or` evaluate both sides, and the parentheses make the `Or`
        ' bind first.
        If cbZeitraum.SelectedIndex > 0 And (JAHR = 2011 _
        Or JAHR = 2015) Then
            If chkDezember.Checked Then
                e.Graphics.DrawString("Lohnsteuertabellen " & JAHR & " (Dezember)", Überschrift, Brushes.Black, Rand, Style2)
            Else
                e.Graphics.DrawString("Lohnsteuertabellen " & JAHR & " (Januar bis November)", Überschrift, Brushes.Black, Rand, Style2)
            End If
        Else
            e.Graphics.DrawString("Lohnsteuertabellen " & JAHR, Überschrift, Brushes.Black, Rand, Style2)
        End If

        ' The title takes two line heights, then a horizontal rule runs across the full margin
        ' width, followed by a gap of three lines.
        Rand.Y += Zeilenhöhe * 2

        e.Graphics.DrawLine(Pens.Black, Rand.X, Rand.Y, e.MarginBounds.Right, Rand.Y)
        Rand.Y += Zeilenhöhe * 3

#End Region

#Region "Angaben"

        ' Input section: each row draws its label into Rand with Style2 and its value at Spalte2
        ' on the same Y with Style1. Rand.Y moves down only after both parts of a row are drawn.
        e.Graphics.DrawString("Angaben:", Fett, Brushes.Black, Rand, Style2)
        Rand.Y += Zeilenhöhe * 2

        e.Graphics.DrawString("Bruttoarbeitslohn: ", Normal, Brushes.Black, Rand, Style2)
        ' Years up to 2001 show the gross wage as a fixed two-decimal number with " DM" appended.
        ' Later years use the "Currency" format, which takes the symbol and separators from the
        ' current culture.
        If sbJahr.Value <= 2001 Then
            e.Graphics.DrawString _
                (Format(BETRAG(itxtBrutto.Text), "0.00") & " DM", Normal, _
                Brushes.Black, Spalte2, Rand.Y, Style1)
        Else
            e.Graphics.DrawString _
                (Format(BETRAG(itxtBrutto.Text), "Currency"), Normal, _
                Brushes.Black, Spalte2, Rand.Y, Style1)
        End If

        Rand.Y += Zeilenhöhe

        e.Graphics.DrawString("Lohnzahlungszeitraum: ", Normal, Brushes.Black, Rand, Style2)
        ' SelectedItem and sbKinder.Value are objects or numbers, not strings. They reach
        ' DrawString through Visual Basic's implicit conversion to String.
        e.Graphics.DrawString(cbZeitraum.SelectedItem, Normal, Brushes.Black, Spalte2, Rand.Y, Style1)

        Rand.Y += Zeilenhöhe

        e.Graphics.DrawString("Kinderfreibeträge: ", Normal, Brushes.Black, Rand, Style2)
        e.Graphics.DrawString(sbKinder.Value, Normal, Brushes.Black, Spalte2, Rand.Y, Style1)

        Rand.Y += Zeilenhöhe

        e.Graphics.DrawString("Kirchensteuersatz: ", Normal, Brushes.Black, Rand, Style2)
        ' Anything other than the 8 % option being checked prints the 9 % option's text.
        If rbKiSt8.Checked = True Then
            e.Graphics.DrawString(rbKiSt8.Text, Normal, _
                   Brushes.Black, Spalte2, Rand.Y, Style1)
        Else
            e.Graphics.DrawString(rbKiSt9.Text, Normal, _
                    Brushes.Black, Spalte2, Rand.Y, Style1)
        End If

        Rand.Y += Zeilenhöhe

        ' From JAHR 2010 on, the state, pension and health insurance rows are printed. Earlier
        ' years print only the table type. PensionInsuranceStatus 0, 1 and 2 each print one word;
        ' any other value leaves the value column empty.
        If JAHR >= 2010 Then

            e.Graphics.DrawString("Bundesland:", Normal, Brushes.Black, Rand, Style2)
            ' Convert.ToString is used here, so a selection with no item prints as empty text.
            e.Graphics.DrawString(Convert.ToString(cbBundesländer.SelectedItem), Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe

            e.Graphics.DrawString("Rentenversicherung:", Normal, Brushes.Black, Rand, Style2)
            If rbRVGesetzlich.Checked = True Then
                e.Graphics.DrawString(rbRVGesetzlich.Text, Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
            Else
                e.Graphics.DrawString(rbRVPrivat.Text, Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
            End If
            Rand.Y += Zeilenhöhe

            e.Graphics.DrawString("Kranken- und Pflegeversicherung:", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Convert.ToString(cbKrankenversicherung.SelectedItem), Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe

            ' The added contribution rate prints only when JAHR is 2015 or later and
            ' PrivateHealthFlag is 0. Any positive flag prints the monthly private premium
            ' instead. The two blocks never both print.
            If JAHR >= 2015 And PrivateHealthFlag = 0 Then
                ' Long labels are split over two lines. The value is drawn on the second line,
                ' after Rand.Y has already moved down.
                e.Graphics.DrawString("Zusatzbeitrag zur gesetzlichen", Normal, Brushes.Black, Rand, Style2)
                Rand.Y += Zeilenhöhe
                e.Graphics.DrawString("Krankenversicherung:", Normal, Brushes.Black, Rand, Style2)
                e.Graphics.DrawString(Format(BETRAG(itxtKVZ.Text), "0.00") & " %", Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
                Rand.Y += Zeilenhöhe
            End If

            If PrivateHealthFlag > 0 Then
                e.Graphics.DrawString("Beiträge zur privaten Kranken- und", Normal, Brushes.Black, Rand, Style2)
                Rand.Y += Zeilenhöhe
                e.Graphics.DrawString("Pflegeversicherung monatlich:", Normal, Brushes.Black, Rand, Style2)
                e.Graphics.DrawString(Format(BETRAG(itxtKV.Text), "Currency"), Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
                Rand.Y += Zeilenhöhe
            End If

            ' This is the last input row. Its Ja/Nein value is followed by no single-line step;
            ' the three-line gap below covers that.
            e.Graphics.DrawString("Pflegeversicherungszuschlag für", Normal, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe
            e.Graphics.DrawString("Kinderlose:", Normal, Brushes.Black, Rand, Style2)
            If chkPvZuschlag.Checked Then
                e.Graphics.DrawString("Ja", Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
            Else
                e.Graphics.DrawString("Nein", Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
            End If

        Else
            e.Graphics.DrawString("Lohnsteuertabelle:", Normal, Brushes.Black, Rand, Style2)
            If PensionInsuranceStatus = 0 Then e.Graphics.DrawString("allgemeine", Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
            If PensionInsuranceStatus = 1 Then e.Graphics.DrawString("besondere", Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
            If PensionInsuranceStatus = 2 Then e.Graphics.DrawString("bes. mit VSP-GünstPrüf.", Normal, Brushes.Black, Spalte2, Rand.Y, Style1)
        End If

        Rand.Y += Zeilenhöhe * 3

#End Region

#Region "Tabellenwerte"

        ' Table section. From sbJahr 2002 on, amounts use "Currency", pEuro and pProzent. Earlier
        ' years use "Standard" with " DM" appended and FormatDeutschmark. Both branches lay out
        ' the same rows at the same positions.
        If sbJahr.Value >= 2002 Then
            e.Graphics.DrawString("Tabellenwerte:", Fett, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe * 2
            ' The column headings take two lines. "Steuer-"/"klasse" is split across them, and the
            ' second line holds the solidarity rate from SolidarityRateTable(JAHR) and the
            ' selected church tax option's text.
            e.Graphics.DrawString("Steuer-", Fett, Brushes.Black, Spalte12, Rand.Y, Style1)
            e.Graphics.DrawString("Lohnsteuer", Fett, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString("Solidaritätszuschlag", Fett, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString("Kirchensteuer", Fett, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString("Maßstabsteuer", Fett, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe
            e.Graphics.DrawString("klasse", Fett, Brushes.Black, Spalte12, Rand.Y, Style1)
            e.Graphics.DrawString(SolidarityRateTable(JAHR) & " %", Fett, Brushes.Black, Spalte4, Rand.Y, Style1)

            If rbKiSt8.Checked = True Then
                e.Graphics.DrawString(rbKiSt8.Text, Fett, Brushes.Black, Spalte5, Rand.Y, Style1)
            Else
                e.Graphics.DrawString(rbKiSt9.Text, Fett, Brushes.Black, Spalte5, Rand.Y, Style1)
            End If

            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     I", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer1.Text), "Currency"), Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ1.Text), "Currency"), Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt1.Text), "Currency"), Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab1.Text), "Currency"), Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     II", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer2.Text), "Currency"), Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ2.Text), "Currency"), Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt2.Text), "Currency"), Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab2.Text), "Currency"), Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     III", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer3.Text), "Currency"), Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ3.Text), "Currency"), Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt3.Text), "Currency"), Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab3.Text), "Currency"), Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     IV", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer4.Text), "Currency"), Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ4.Text), "Currency"), Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt4.Text), "Currency"), Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab4.Text), "Currency"), Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     V", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer5.Text), "Currency"), Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ5.Text), "Currency"), Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt5.Text), "Currency"), Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab5.Text), "Currency"), Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     VI", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer6.Text), "Currency"), Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ6.Text), "Currency"), Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt6.Text), "Currency"), Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab6.Text), "Currency"), Normal, Brushes.Black, Spalte9, Rand.Y, Style1)

            Rand.Y += Zeilenhöhe * 2

            ' The factor wording applies only when list index 3 is selected and JAHR is 2010 or
            ' later; every other case prints the plain heading. With a factor, text in txtFaktor
            ' shows ScalingFactor with three decimals, so 0.953 prints as "0.953" with the
            ' culture's decimal separator. An empty box prints "ohne Faktorverfahren".
            If cbStKl.SelectedIndex <> 3 Or JAHR <= 2009 Then
                e.Graphics.DrawString("Analyse der Steuerklasse " _
                        & cbStKl.SelectedItem & ":", Fett, Brushes.Black, Rand, Style2)
            Else
                If Not txtFaktor.Text = "" Then
                    e.Graphics.DrawString("Analyse der Steuerklasse " _
                            & cbStKl.SelectedItem & " mit Faktor " _
                            & Format(ScalingFactor, "0.000") & ":", Fett, _
                            Brushes.Black, Rand, Style2)
                Else
                    e.Graphics.DrawString("Analyse der Steuerklasse " _
                                & cbStKl.SelectedItem & " ohne Faktorverfahren:", Fett, _
                                Brushes.Black, Rand, Style2)
                End If
            End If
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("Lohnsteuer:", Normal, Brushes.Black, Rand, Style2)
            ' The label and its value are drawn into the same left-aligned rectangle. The value is
            ' pushed right by 45 spaces, so where it lands depends on the space width of the
            ' Normal font, not on a fixed column. The 60 spaces before "deaktiviert" start that
            ' text further right than the amounts.
            e.Graphics.DrawString(Space(45) & pEuro(BETRAG(txtLohnsteuer.Text)), Normal, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString(chkSolZ.Text, Normal, Brushes.Black, Rand, Style2)
            If chkSolZ.Checked Then
                e.Graphics.DrawString(Space(45) & pEuro(BETRAG(txtSolZ.Text)), Normal, Brushes.Black, Rand, Style2)
            Else
                e.Graphics.DrawString(Space(60) & "deaktiviert", Normal, Brushes.Black, Rand, Style2)
            End If
            Rand.Y += Zeilenhöhe * 2
            ' The church tax label shows the rate of whichever option is checked. If neither is
            ' checked no label prints, but the amount or "deaktiviert" still follows on the same
            ' line.
            If rbKiSt8.Checked Then
                e.Graphics.DrawString("Kirchensteuer 8 %:", Normal, Brushes.Black, Rand, Style2)
            End If
            If rbKiSt9.Checked Then
                e.Graphics.DrawString("Kirchensteuer 9 %:", Normal, Brushes.Black, Rand, Style2)
            End If
            ' An unchecked church tax box prints "deaktiviert" instead of an amount. The
            ' solidarity surcharge line above follows the same rule with chkSolZ.
            If chkKiSt.Checked Then
                e.Graphics.DrawString(Space(45) & pEuro(BETRAG(txtKiSt.Text)), Normal, Brushes.Black, Rand, Style2)
            Else
                e.Graphics.DrawString(Space(60) & "deaktiviert", Normal, Brushes.Black, Rand, Style2)
            End If
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("Summe Steuern:", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Space(45) & pEuro(txtGesamt.Text), Normal, Brushes.Black, Rand, Style2)
            ' A three-line gap separates the tax amounts from the two percentage rows, which
            ' pProzent formats in both year branches.
            Rand.Y += Zeilenhöhe * 3
            e.Graphics.DrawString("Durchschnittsbelastung:", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Space(45) & pProzent(BETRAG(txtDurchschnitt.Text)), Normal, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("Grenzbelastung:", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Space(45) & pProzent(BETRAG(txtGrenz.Text)), Normal, Brushes.Black, Rand, Style2)
        Else
            e.Graphics.DrawString("Tabellenwerte:", Fett, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("Steuer-", Fett, Brushes.Black, Spalte12, Rand.Y, Style1)
            e.Graphics.DrawString("Lohnsteuer", Fett, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString("Solidaritätszuschlag", Fett, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString("Kirchensteuer", Fett, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString("Maßstabsteuer", Fett, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe
            e.Graphics.DrawString("klasse", Fett, Brushes.Black, Spalte12, Rand.Y, Style1)
            e.Graphics.DrawString(SolidarityRateTable(JAHR) & " %", Fett, Brushes.Black, Spalte4, Rand.Y, Style1)
            If rbKiSt8.Checked = True Then
                e.Graphics.DrawString(rbKiSt8.Text, Fett, Brushes.Black, Spalte5, Rand.Y, Style1)
            Else
                e.Graphics.DrawString(rbKiSt9.Text, Fett, Brushes.Black, Spalte5, Rand.Y, Style1)
            End If
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     I", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer1.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ1.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt1.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab1.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     II", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer2.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ2.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt2.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab2.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     III", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer3.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ3.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt3.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab3.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     IV", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer4.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ4.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt4.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab4.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     V", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer5.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ5.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt5.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab5.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("     VI", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Format(BETRAG(txtLohnsteuer6.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte3, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtSolZ6.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte4, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtKiSt6.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte5, Rand.Y, Style1)
            e.Graphics.DrawString(Format(BETRAG(txtMaßstab6.Text), "Standard") & " DM", Normal, Brushes.Black, Spalte9, Rand.Y, Style1)
            Rand.Y += Zeilenhöhe * 2
            ' The DM branch always prints the plain analysis heading, with no factor variant.
            e.Graphics.DrawString("Analyse der Steuerklasse " _
                    & cbStKl.SelectedItem & ":", Fett, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("Lohnsteuer:", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Space(45) & FormatDeutschmark(BETRAG(txtLohnsteuer.Text)), Normal, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString(chkSolZ.Text, Normal, Brushes.Black, Rand, Style2)
            If chkSolZ.Checked Then
                e.Graphics.DrawString(Space(45) & FormatDeutschmark(BETRAG(txtSolZ.Text)), Normal, Brushes.Black, Rand, Style2)
            Else
                e.Graphics.DrawString(Space(60) & "deaktiviert", Normal, Brushes.Black, Rand, Style2)
            End If
            Rand.Y += Zeilenhöhe * 2
            If rbKiSt8.Checked Then
                e.Graphics.DrawString("Kirchensteuer 8 %:", Normal, Brushes.Black, Rand, Style2)
            End If
            If rbKiSt9.Checked Then
                e.Graphics.DrawString("Kirchensteuer 9 %:", Normal, Brushes.Black, Rand, Style2)
            End If
            If chkKiSt.Checked Then
                e.Graphics.DrawString(Space(45) & FormatDeutschmark(BETRAG(txtKiSt.Text)), Normal, Brushes.Black, Rand, Style2)
            Else
                e.Graphics.DrawString(Space(60) & "deaktiviert", Normal, Brushes.Black, Rand, Style2)
            End If
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("Summe Steuern:", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Space(45) & FormatDeutschmark(txtGesamt.Text), Normal, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe * 3
            e.Graphics.DrawString("Durchschnittsbelastung:", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Space(45) & pProzent(BETRAG(txtDurchschnitt.Text)), Normal, Brushes.Black, Rand, Style2)
            Rand.Y += Zeilenhöhe * 2
            e.Graphics.DrawString("Grenzbelastung:", Normal, Brushes.Black, Rand, Style2)
            e.Graphics.DrawString(Space(45) & pProzent(BETRAG(txtGrenz.Text)), Normal, Brushes.Black, Rand, Style2)
        End If

#End Region

#Region "Fußzeile"

        ' The footer is placed four lines above the bottom margin no matter how far the body
        ' reached. A long body therefore shares space with the footer rather than pushing it down.
        Rand.Y = e.MarginBounds.Bottom - (Zeilenhöhe * 4)
        e.Graphics.DrawLine(Pens.Black, Rand.X, Rand.Y, e.MarginBounds.Right, Rand.Y)
        Rand.Y += Zeilenhöhe
        e.Graphics.DrawString(Chr(169) & " Musterhaus Medien", Klein, Brushes.Black, Rand, Style2)
        Rand.Y += Zeilenhöhe
        ' Now is turned into text by the current culture, so the printed timestamp follows the
        ' machine's regional date and time format.
        e.Graphics.DrawString(Programmname & " " & Now, Klein, Brushes.Black, Rand, Style2)

#End Region

    End Sub

End Class
