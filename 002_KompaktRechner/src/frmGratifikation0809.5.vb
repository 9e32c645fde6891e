' Partial form class that prints a one-page summary of a bonus (Gratifikation) calculation and
' recomputes the result when two inputs change. Seite_PrintPage overrides the base form's page
' handler and reads the form's current controls and result text boxes; it does no calculation
' itself. The result boxes must already hold values from NettoAusgabe, which the two event
' handlers call. Fonts and string formats come from the shared Drucken object. This method changes
' the alignment and tab stops on those formats, so any later printing code sees these settings.
Partial Public Class frmGratifikation0809
    Inherits Standartformular

    ''' <summary>
    ''' Draws in three parts: an input block with a label at the left margin and a value at x=500, a
    ''' results table whose columns are lined up with Space() padding, and a footer pinned to the
    ''' bottom margin. HasMorePages is never set, so everything must fit on one page.
    ''' </summary>
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Position is an integer Rectangle, so each Single step added to Position.Y is rounded to
        ' whole units.
        Dim zeilenhöhe As Single, Position As Rectangle = e.MarginBounds, startX As Single
        ' Höhe der Messages festlegen
        zeilenhöhe = e.Graphics.MeasureString("Wg", Drucken.Fett, 0, Drucken.Style1).Height

        ' One tab stop at 125 is set on all three formats. Style1 is right-aligned, so a value
        ' drawn at point x=500 ends at x=500 instead of starting there.
        Dim tabs As Single() = New Single(0) {125}
        Drucken.Style1.Alignment = StringAlignment.Far : Drucken.Style1.SetTabStops(0, tabs)
        Drucken.Style2.Alignment = StringAlignment.Near : Drucken.Style2.SetTabStops(0, tabs)
        Drucken.Style3.Alignment = StringAlignment.Center : Drucken.Style3.SetTabStops(0, tabs)


        With e.Graphics
            ' The title uses the full margin rectangle as its layout box, so Style2 places it at
            ' the top left of the printable area.
            .DrawString("Gratifikation " & JAHR, Drucken.Überschrift, Brushes.Black, Position, Drucken.Style2)

            ' Linie dziehen
            Position.Y += zeilenhöhe * 2
            ' The rule runs from the left margin to the right margin.
            .DrawLine(Pens.Black, Position.X, Position.Y, e.MarginBounds.Right, Position.Y)

            ' Beginn des Ausdrucks
            Position.Y += zeilenhöhe : .DrawString("Angaben:", Drucken.Fett, Brushes.Black, Position, Drucken.Style2)

            Position.Y += zeilenhöhe * 2
            ' startX keeps the left margin so every label in the input block starts in the same
            ' column.
            startX = Position.X   ' Position für die Ergebnisse
            .DrawString("Bruttogratifikation:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            ' BETRAG turns the text into a number, and Format "Currency" writes it using the
            ' current culture's currency format.
            .DrawString(Format(BETRAG(itxtBrutto.Text), "Currency"), Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            Position.Y += zeilenhöhe
            .DrawString("Art der Gratifikation:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            If rbSonstBez.Checked Then
                .DrawString("Sonstiger Bezug", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            Else
                .DrawString("Vergütung für mehrjährige Tätigkeit", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            End If
            Position.Y += zeilenhöhe
            .DrawString("Sonstiger Jahresbruttolohn:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            .DrawString(Format(BETRAG(itxtBruttoSonst.Text), "Currency"), Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            Position.Y += zeilenhöhe
            .DrawString("Lohnsteuertabelle:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            ' This is a single-line If with an inline Else: "allgemeine" is printed when
            ' rbAllgemeine is checked, otherwise "besondere".
            If rbAllgemeine.Checked Then .DrawString("allgemeine", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1) : Else .DrawString("besondere", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)

            Position.Y += zeilenhöhe
            .DrawString("Alterentlastungsbetrag:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            If chkAltersEB.Checked Then
                .DrawString("ja", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            Else
                .DrawString("nein", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            End If
            Position.Y += zeilenhöhe
            .DrawString("SV-Rechengrößen für:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            ' The state shown is whatever item is currently selected in the combo box.
            .DrawString(cbBundesländer.SelectedItem, Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            Position.Y += zeilenhöhe
            .DrawString("Beschäftigungsdauer im Kj.:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            .DrawString(sbMonate.Value & " Monat(e)", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            Position.Y += zeilenhöhe
            .DrawString("Verbeitragtes Entgelt:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            .DrawString(Format(BETRAG(itxtVerbeitragtesEntgelt.Text), "Currency"), Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            Position.Y += zeilenhöhe
            .DrawString("SV-Gleitzonenregelung:", Drucken.Normal, Brushes.Black, startX, Position.Y, Drucken.Style2)
            ' There are three states: the checkbox off gives "deaktiviert"; checked with
            ' rbMinijob800alle gives all branches; any other choice gives all branches except RV.
            If chkMinijob800.Checked = False Then
                .DrawString("deaktiviert", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            ElseIf rbMinijob800alle.Checked Then
                .DrawString("alle SV-Zweige", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            Else
                .DrawString("alle SV-Zweige außer RV", Drucken.Normal, Brushes.Black, 500, Position.Y, Drucken.Style1)
            End If

            Position.Y += zeilenhöhe * 3
            '  Ergebnisse
            .DrawString("Ergebnis:", Drucken.Fett, Brushes.Black, Position, Drucken.Style2)
            Position.Y += zeilenhöhe * 2
            ' The column headers are placed with space runs, not tab stops. The layout depends on
            ' the width of a space in the bold font, so changing that font moves the headers away
            ' from the value columns below.
            .DrawString(Space(63) & "Arbeitnehmer" & Space(25) & "Arbeitgeber" & Space(24) & "Abgaben", Drucken.Fett, Brushes.Black, Position, Drucken.Style2)
            Position.Y += zeilenhöhe * 2
            ' Each results row draws its label and its values as two strings in the same
            ' rectangle. The values are pushed right with leading spaces so they do not overlap
            ' the label.
            .DrawString("Gratifikation brutto:", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If itxtBrutto.Text <> "" Then
                ' An empty gross field prints 0 in both columns instead of passing an empty string
                ' to pEuro. The two amounts fill the employee and employer columns.
                .DrawString(Space(55) & pEuro(itxtBrutto.Text) & Space(15) & pEuro(itxtBrutto.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            Else
                .DrawString(Space(55) & pEuro("0") & Space(15) & pEuro("0"), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            End If

            Position.Y += zeilenhöhe * 2

            .DrawString("Lohnsteuer StKl " & cbStKl.SelectedItem & ":", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If chkLohnsteuer.Checked Then
                ' Tax rows print the same amount in the employee column and, after 54 spaces, in
                ' the Abgaben column, leaving the employer column empty.
                .DrawString(Space(55) & pEuro(txtLSt.Text) & Space(54) & pEuro(txtLSt.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            Else
                ' A switched-off item prints "deaktiviert" after 70 spaces, in place of the
                ' amounts.
                .DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            End If

            Position.Y += zeilenhöhe * 2
            .DrawString(chkSolZ.Text, Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If chkSolZ.Checked = True Then
                .DrawString(Space(55) & pEuro(txtSolZ.Text) & Space(54) & pEuro(txtSolZ.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            Else
                .DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            End If


            Position.Y += zeilenhöhe * 2
            ' The church-tax label is drawn only when the 8 % or the 9 % option is checked. If
            ' neither is checked, the row shows values or "deaktiviert" with no label.
            If rbKiSt8.Checked Then .DrawString("Kirchensteuer 8 %:", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If rbKiSt9.Checked Then .DrawString("Kirchensteuer 9 %:", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If chkKiSt.Checked Then
                .DrawString(Space(55) & pEuro(txtKiSt.Text) & Space(54) & pEuro(txtKiSt.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            Else
                .DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            End If

            Position.Y += zeilenhöhe * 2
            .DrawString("Summe Steuern:", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            .DrawString(Space(55) & pEuro(txtSummeSteuer.Text) & Space(54) & pEuro(txtSummeSteuer.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)

            Position.Y += zeilenhöhe * 3
            .DrawString(chkRentenV.Text, Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If chkRentenV.Checked Then
                ' Insurance rows fill three columns: employee share, employer share after 15
                ' spaces, and the total after 8 spaces.
                .DrawString(Space(55) & pEuro(txtRentenV.Text) & Space(15) & pEuro(txtRentenVAGA.Text) & Space(8) & pEuro(txtRentenVGesamt.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            Else
                .DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            End If

            Position.Y += zeilenhöhe * 2
            .DrawString(chkALU.Text, Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If chkALU.Checked Then
                .DrawString(Space(55) & pEuro(txtALU.Text) & Space(15) & pEuro(txtALUAGA.Text) & Space(8) & pEuro(txtALUGesamt.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            Else
                .DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            End If

            Position.Y += zeilenhöhe * 2
            ' The care-insurance label is built from the checkbox text followed by the text of
            ' whichever rate option is checked.
            If rbPVSatz1.Checked Then .DrawString(chkPflegeV.Text & " " & rbPVSatz1.Text & ":", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If rbPVSatz2.Checked Then .DrawString(chkPflegeV.Text & " " & rbPVSatz2.Text, Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If chkPflegeV.Checked Then
                .DrawString(Space(55) & pEuro(txtPflegeV.Text) & Space(15) & pEuro(txtPflegeVAGA.Text) & Space(8) & pEuro(txtPflegeVGesamt.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            Else
                .DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            End If

            Position.Y += zeilenhöhe * 2
            ' The health-insurance label removes colons, shortens "versicherung" to "V", and adds
            ' a note that the employee column includes the special contribution.
            .DrawString(chkKrankenV.Text.Replace(":", "").Replace("versicherung", "V") & " (mit AN KVSB):", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            If chkKrankenV.Checked Then
                ' Multiplying each text by 1 forces a numeric conversion, so the two amounts are
                ' added rather than joined as strings. For example, "10" and "2" give 12, not
                ' "102".
                .DrawString(Space(55) & pEuro(txtKrankenV.Text * 1 + txtKVSonderbeitrag.Text * 1) & Space(15) & pEuro(txtKrankenVAGA.Text) & Space(8) & pEuro(txtKrankenVGesamt.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            Else
                .DrawString(Space(70) & "deaktiviert", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            End If

            Position.Y += zeilenhöhe * 2
            .DrawString("Summe Sozialversicherung:", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            .DrawString(Space(55) & pEuro(txtSummeSV.Text) & Space(15) & pEuro(txtSummeAGA.Text) & Space(8) & pEuro(txtSummeAGAN.Text) _
                        , Drucken.Normal, Brushes.Black, Position, Drucken.Style2)

            Position.Y += zeilenhöhe * 3
            .DrawString("Summe Abzüge:", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            .DrawString(Space(55) & pEuro(txtSummeAbzüge.Text), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)

            Position.Y += zeilenhöhe * 2
            .DrawString("Summe Abgaben:", Drucken.Normal, Brushes.Black, Position, Drucken.Style2)
            ' Total levies are computed here as the combined employee and employer insurance sum
            ' plus the total tax. Space(138) places the figure in the Abgaben column.
            .DrawString(Space(138) & pEuro(BETRAG(txtSummeAGAN.Text) + BETRAG(txtSummeSteuer.Text)), Drucken.Normal, Brushes.Black, Position, Drucken.Style2)

            Position.Y += zeilenhöhe * 3
            .DrawString("Gratifikation netto:", Drucken.Fett, Brushes.Black, Position, Drucken.Style2)
            .DrawString(Space(55) & pEuro(txtNettogratifikation.Text), Drucken.Fett, Brushes.Black, Position, Drucken.Style2)
            ' The share text is drawn on the same line as the net amount, further to the right and
            ' in the normal font.
            .DrawString(Space(88) & txtGesamtAnteil.Text, Drucken.Normal, Brushes.Black, Position, Drucken.Style2)

            Position.Y += zeilenhöhe * 3
            .DrawString("Gratifikationskosten:", Drucken.Fett, Brushes.Black, Position, Drucken.Style2)
            .DrawString(Space(100) & pEuro(txtGratifikationskosten.Text), Drucken.Fett, Brushes.Black, Position, Drucken.Style2)


            ' Zeile Copyright
            Position.Y = e.MarginBounds.Bottom - zeilenhöhe * 4
            .DrawLine(Pens.Black, Position.X, Position.Y, e.MarginBounds.Right, Position.Y)
            Position.Y += zeilenhöhe
            .DrawString(Chr(169) & " Muster Fachmedien", Drucken.Klein, Brushes.Black, Position, Drucken.Style2)
            Position.Y += zeilenhöhe
            ' Now adds the current date and time to the program name on each printout.
            .DrawString(Programmname & " " & Now, Drucken.Klein, Brushes.Black, Position, Drucken.Style2)

        End With
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when this option is checked and when it is unchecked, so the
    ''' result is recomputed in both cases.
    ''' </summary>
    Private Sub rbMaxjahr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMaxjahr.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Every edit to the contributory earnings text recomputes the result at once, so the result
    ''' boxes printed above stay current.
    ''' </summary>
    Private Sub itxtVerbeitragtesEntgelt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtVerbeitragtesEntgelt.TextChanged
        NettoAusgabe()
    End Sub


End Class
