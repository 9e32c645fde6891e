' Garnishment calculator form logic that saves its inputs to XML, prints a one-page summary and
' fills a grid of garnishable amounts. TabelleErzeugen reads a base income from itxtEk and derives
' the amounts one cent below and one cent above it. It then calls PfändungAusgabeTest eighteen
' times: three incomes for each of six dependant settings. PfändungAusgabeTest works only through
' shared state: it reads the combo boxes and _hasDependants/_extraDependants, writes every
' intermediate figure into text boxes, and leaves its result in txtSummePfändbar, which the caller
' copies into a grid cell right after each call. The step buttons move itxtEk by 2.50 and rebuild
' the grid.
Option Explicit On
Imports System.Xml
Imports System.IO

Partial Public Class frmPfändung
    Inherits Standartformular

    ''' <summary>
    ''' Rewrites the file at PfadMerker as an XML document holding only an empty root element named
    ''' by ProgrammnameSpeichern. The Finally block then reopens it and appends one frmPfändung
    ''' element with the current inputs, so earlier file content is discarded on every save.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim SW_setting As StreamWriter
        Dim XmlW_setting As XmlTextWriter

        Dim SpeicherOrt As String = PfadMerker
        ' A missing folder surfaces as DirectoryNotFoundException from the StreamWriter; the
        ' handler creates the folder and writes the same empty skeleton again.
        Try
            SW_setting = New StreamWriter(SpeicherOrt)
            XmlW_setting = New XmlTextWriter(SW_setting)
            XmlW_setting.WriteStartDocument()
            XmlW_setting.WriteStartElement(ProgrammnameSpeichern)
            XmlW_setting.WriteEndElement()
            XmlW_setting.WriteEndDocument()
            XmlW_setting.Close()
        Catch ex As DirectoryNotFoundException
            Directory.CreateDirectory(Path.GetDirectoryName(SpeicherOrt))
            SW_setting = New StreamWriter(SpeicherOrt)
            XmlW_setting = New XmlTextWriter(SW_setting)
            XmlW_setting.WriteStartDocument()
            XmlW_setting.WriteStartElement(ProgrammnameSpeichern)
            XmlW_setting.WriteEndElement()
            XmlW_setting.WriteEndDocument()
            XmlW_setting.Close()
        Finally
            ' Runs after either branch, so Load finds the skeleton whose root element the new
            ' block is attached to.
            Dim V_doc As New XmlDocument
            V_doc.Load(SpeicherOrt)
            Dim Wurzel As XmlElement = V_doc.CreateElement("frmPfändung")

            With Wurzel
                Dim xmlEinkommen As XmlElement = V_doc.CreateElement("Einkommen")
                xmlEinkommen.InnerText = itxtEinkommen.Text
                Wurzel.AppendChild(xmlEinkommen)

                Dim xmlPersonen As XmlElement = V_doc.CreateElement("UnterhaltenePersonen")
                ' The stored text matches the selection only for the six listed entries; any other
                ' selection leaves the element empty, and the same holds for Zeitraum and
                ' Gültigkeit below.
                If cbPersonen.SelectedItem = "keine Person" Then
                    xmlPersonen.InnerText = "keine Person"
                End If
                If cbPersonen.SelectedItem = "1 Person" Then
                    xmlPersonen.InnerText = "1 Person"
                End If
                If cbPersonen.SelectedItem = "2 Personen" Then
                    xmlPersonen.InnerText = "2 Personen"
                End If
                If cbPersonen.SelectedItem = "3 Personen" Then
                    xmlPersonen.InnerText = "3 Personen"
                End If
                If cbPersonen.SelectedItem = "4 Personen" Then
                    xmlPersonen.InnerText = "4 Personen"
                End If
                If cbPersonen.SelectedItem = "5 Personen" Then
                    xmlPersonen.InnerText = "5 Personen"
                End If
                Wurzel.AppendChild(xmlPersonen)

                Dim xmlZeitraum As XmlElement = V_doc.CreateElement("Zeitraum")
                If cbZeitraum.SelectedItem = "Monat" Then
                    xmlZeitraum.InnerText = "Monat"
                End If
                If cbZeitraum.SelectedItem = "Woche" Then
                    xmlZeitraum.InnerText = "Woche"
                End If
                If cbZeitraum.SelectedItem = "Tag" Then
                    xmlZeitraum.InnerText = "Tag"
                End If
                Wurzel.AppendChild(xmlZeitraum)

                Dim xmlGültigkeit As XmlElement = V_doc.CreateElement("Gültigkeit")
                If cbGültigkeit.SelectedItem = "1.1.2002 bis 30.6.2005" Then
                    xmlGültigkeit.InnerText = "1.1.2002 bis 30.6.2005"
                End If
                If cbGültigkeit.SelectedItem = "1.7.2005 bis 30.6.2011" Then
                    xmlGültigkeit.InnerText = "1.7.2005 bis 30.6.2011"
                End If
                If cbGültigkeit.SelectedItem = "1.7.2011 bis 30.6.2013" Then
                    xmlGültigkeit.InnerText = "1.7.2011 bis 30.6.2013"
                End If
                If cbGültigkeit.SelectedItem = "1.7.2013 bis 30.6.2015" Then
                    xmlGültigkeit.InnerText = "1.7.2013 bis 30.6.2015"
                End If
                If cbGültigkeit.SelectedItem = "1.7.2015 bis 30.6.2017" Then
                    xmlGültigkeit.InnerText = "1.7.2015 bis 30.6.2017"
                End If
                Wurzel.AppendChild(xmlGültigkeit)

                Dim xmlBrutto As XmlElement = V_doc.CreateElement("Bruttolohn")
                xmlBrutto.InnerText = itxtBrutto.Text
                Wurzel.AppendChild(xmlBrutto)

                Dim xmlGeschützt As XmlElement = V_doc.CreateElement("Geschützt")
                xmlGeschützt.InnerText = itxtGeschützt.Text
                Wurzel.AppendChild(xmlGeschützt)

                Dim xmlAbzüge As XmlElement = V_doc.CreateElement("Abzüge")
                xmlAbzüge.InnerText = itxtAbzüge.Text
                Wurzel.AppendChild(xmlAbzüge)

                Dim xmlUrlaub As XmlElement = V_doc.CreateElement("Urlaub")
                xmlUrlaub.InnerText = itxtUrlaub.Text
                Wurzel.AppendChild(xmlUrlaub)

                Dim xmlMax As XmlElement = V_doc.CreateElement("Max")
                xmlMax.InnerText = itxtMax.Text
                Wurzel.AppendChild(xmlMax)

                Dim xmlWeihnacht As XmlElement = V_doc.CreateElement("Weihnacht")
                xmlWeihnacht.InnerText = itxtWeihnacht.Text
                Wurzel.AppendChild(xmlWeihnacht)

                Dim xmlMehrarbeit As XmlElement = V_doc.CreateElement("Mehrarbeit")
                xmlMehrarbeit.InnerText = itxtMehrarbeit.Text
                Wurzel.AppendChild(xmlMehrarbeit)

            End With

            ' DocumentElement is the root written above, so frmPfändung becomes its only child
            ' before the file is saved over itself.
            V_doc.DocumentElement.AppendChild(Wurzel)
            V_doc.Save(SpeicherOrt)

        End Try
    End Sub

    ''' <summary>
    ''' Lays out one page from top to bottom by advancing b.Y in multiples of the measured line
    ''' height hoch. Labels go at the left margin; values are either right-aligned at x or pushed
    ''' right inside the rectangle with leading spaces.
    ''' </summary>
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, _
                                         ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Rectangle für den Konvertierungsbereich auf dem Papier angeben
        ' MarginBounds liefert die druckbare Fläche der Seite, es wurden keine
        ' zusätzlichen Abstände zu den Papierrändern angegeben
        Dim b As Rectangle = e.MarginBounds

        ' Zeilenhöhe  ermitteln
        Dim hoch As Single = e.Graphics. _
            MeasureString("Wg", Drucken.Fett, 0, Drucken.Style1).Height

        ' One tab stop at 125 is applied to all three formats; x = 400 is where input values end,
        ' because Style1 uses Far alignment with a point origin.
        Dim Tabs() As Single = New Single() {125}
        Dim xnach As Single = e.MarginBounds.X
        Dim x As Single = 400

        Style1.Alignment = StringAlignment.Far
        Style1.SetTabStops(0, Tabs)
        Style2.Alignment = StringAlignment.Near
        Style2.SetTabStops(0, Tabs)
        Style3.Alignment = StringAlignment.Center
        Style3.SetTabStops(0, Tabs)


        e.Graphics.DrawString("Lohnpfändungstabelle " & cbGültigkeit.SelectedItem, Überschrift, Brushes.Black, b, Drucken.Style2)
        b.Y += hoch * 2
        e.Graphics.DrawLine(Pens.Black, b.X, b.Y, e.MarginBounds.Right, b.Y)
        b.Y += hoch * 2

        e.Graphics.DrawString("Angaben:", Fettg, Brushes.Black, b, Style2)
        b.Y += hoch * 2
        e.Graphics.DrawString("Arbeitseinkommen: ", Normalg, Brushes.Black, xnach, b.Y, Style2)
        ' BETRAG turns the typed income text into a value that Format can show as currency; the
        ' other two inputs are printed as the combo box text.
        e.Graphics.DrawString(Format(BETRAG(itxtEinkommen.Text), "Currency"), Normalg, Brushes.Black, x, b.Y, Style1)
        b.Y += hoch
        e.Graphics.DrawString("Unterhaltspflicht für: ", Normalg, Brushes.Black, xnach, b.Y, Style2)
        e.Graphics.DrawString(cbPersonen.SelectedItem, Normalg, Brushes.Black, x, b.Y, Style1)
        b.Y += hoch
        e.Graphics.DrawString("Lohnzahlungszeitraum: ", Normalg, Brushes.Black, xnach, b.Y, Style2)
        e.Graphics.DrawString(cbZeitraum.SelectedItem, Normalg, Brushes.Black, x, b.Y, Style1)
        b.Y += hoch * 4

        e.Graphics.DrawString("Ergebnis:", Fettg, Brushes.Black, b, Style2)
        b.Y += hoch * 2
        e.Graphics.DrawString("Pfändbarer Betrag: ", Normalg, Brushes.Black, b, Style2)
        ' Label and value share the same rectangle and start point, so the 44 leading spaces are
        ' what move the amount to the right of the label.
        e.Graphics.DrawString(Space(44) & pEuro(txtSummePfändbar.Text), Normalg, Brushes.Black, b, Style2)
        b.Y += hoch * 2
        e.Graphics.DrawString("Unpfändbarer Betrag: ", Normalg, Brushes.Black, b, Style2)
        e.Graphics.DrawString(Space(44) & pEuro(txtSummeUnpfändbar.Text), Normalg, Brushes.Black, b, Style2)
        b.Y += hoch * 4

        ' Compares against the literal text "0,00", so the breakdown is skipped only when the box
        ' holds exactly that string.
        If txtMaßgebNetto.Text <> "0,00" Then
            e.Graphics.DrawString("Berechnung des maßgeblichen Arbeitseinkommens:", Fettg, Brushes.Black, b, Style2)
            b.Y += hoch * 2

            e.Graphics.DrawString("Bruttolohn/-gehalt monatlich: ", Normalg, Brushes.Black, b, Style2)
            e.Graphics.DrawString(Space(85) & pEuro(itxtBrutto.Text), Normalg, Brushes.Black, b, Style2)
            b.Y += hoch * 2
            ' The bracketed figures are the typed inputs, while the right column shows the derived
            ' deductions from txtMehrarbeit and txtWeihnacht.
            e.Graphics.DrawString("Abzüglich 1/2 der Mehrarbeitsvergütung (" & Format(itxtMehrarbeit.Text, "Currency") & "): ", Normalg, Brushes.Black, b, Style2)
            e.Graphics.DrawString(Space(85) & pEuro(txtMehrarbeit.Text), Normalg, Brushes.Black, b, Style2)
            b.Y += hoch * 2
            e.Graphics.DrawString("Abzüglich Weihnachtsvergütung (" & Format(itxtWeihnacht.Text, "Currency") & "), ", Normalg, Brushes.Black, b, Style2)
            b.Y += hoch * 2
            e.Graphics.DrawString("maximal 1/2 des monatlichen BruttoEK (" & Format(itxtMax.Text, "Currency") & "): ", Normalg, Brushes.Black, b, Style2)
            e.Graphics.DrawString(Space(85) & pEuro(txtWeihnacht.Text), Normalg, Brushes.Black, b, Style2)
            b.Y += hoch * 2
            e.Graphics.DrawString("Abzüglich Urlaubsgeld: ", Normalg, Brushes.Black, b, Style2)
            e.Graphics.DrawString(Space(85) & pEuro(itxtUrlaub.Text), Normalg, Brushes.Black, b, Style2)
            b.Y += hoch * 2
            e.Graphics.DrawString("Abzüglich sonst. geschützter Gehaltsanteile: ", Normalg, Brushes.Black, b, Style2)
            e.Graphics.DrawString(Space(85) & pEuro(itxtGeschützt.Text), Normalg, Brushes.Black, b, Style2)
            b.Y += hoch * 2
            e.Graphics.DrawString("Abzüglich gesetzlicher Abzüge: ", Normalg, Brushes.Black, b, Style2)
            e.Graphics.DrawString(Space(85) & pEuro(itxtAbzüge.Text), Normalg, Brushes.Black, b, Style2)
            b.Y += hoch * 2
            e.Graphics.DrawString("Maßgebliches Arbeitseinkommen: ", Normalg, Brushes.Black, b, Style2)
            e.Graphics.DrawString(Space(85) & pEuro(txtMaßgebNetto.Text), Normalg, Brushes.Black, b, Style2)
            b.Y += hoch * 2

        End If
        ' Zum Schluß - es wird ans Ende der Seite etwas weißer Raum gelassen
        b.Y = e.MarginBounds.Bottom - hoch * 4
        ' The footer starts four line heights above the bottom margin, however far the content
        ' above reached.
        e.Graphics.DrawLine(Pens.Black, b.X, b.Y, e.MarginBounds.Right, b.Y)
        b.Y += hoch

        e.Graphics.DrawString(Chr(169) & " Beispielhaus", Klein, Brushes.Black, b, Style2)
        b.Y += hoch
        ' Now stamps the printout with the current date and time.
        e.Graphics.DrawString(Programmname & " " & Now, Klein, Brushes.Black, b, Style2)

    End Sub

    ''' <summary>
    ''' Reset rebuilds the grid from the current itxtEk value.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Call TabelleErzeugen()

    End Sub

    ''' <summary>
    ''' Fills 18 cells: a column each for the income one cent lower, the income itself and one cent
    ''' higher, and a row each for no dependants and for one to five dependants.
    ''' </summary>
    Private Sub TabelleErzeugen()
        ' An empty box counts as income 0; any other text must parse as a Double, or the exception
        ' leaves this method.
        If itxtEk.Text <> String.Empty Then
            ekTest = Double.Parse(itxtEk.Text)
        Else
            ekTest = 0.0
        End If


        ' Example: 1000.00 gives 999.99 and 1000.01. At 0.00 the Max keeps the lower value at
        ' 0.00, so the first two columns show the same income. Rounding to two places removes
        ' binary noise from the ±0.01.
        Dim ekKleinerTest As Double = Math.Round(Math.Max(0, ekTest - 0.01), 2, MidpointRounding.AwayFromZero)
        Dim ekBiggerTest As Double = Math.Round(ekTest + 0.01, 2, MidpointRounding.AwayFromZero)

        ekKleiner.Text = Format(ekKleinerTest, "0.00")
        lblEk.Text = Format(ekTest, "0.00")
        ekGross.Text = Format(ekBiggerTest, "0.00")

        ' _hasDependants switches on the first dependant's increase and _extraDependants counts
        ' further ones, so the six blocks cover zero to five persons. Each block must set both
        ' fields before its three calls, because PfändungAusgabeTest reads them as shared state.
        _hasDependants = 0 : _extraDependants = 0
        Call PfändungAusgabeTest(ekKleinerTest)
        ' Copied at once, since the next call overwrites txtSummePfändbar.
        ekKleiner0.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekTest)
        ek0.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekBiggerTest)
        ekGross0.Text = txtSummePfändbar.Text

        _hasDependants = 1 : _extraDependants = 0
        Call PfändungAusgabeTest(ekKleinerTest)
        ekKleiner1.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekTest)
        ek1.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekBiggerTest)
        ekGross1.Text = txtSummePfändbar.Text

        _hasDependants = 1 : _extraDependants = 1
        Call PfändungAusgabeTest(ekKleinerTest)
        ekKleiner2.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekTest)
        ek2.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekBiggerTest)
        ekGross2.Text = txtSummePfändbar.Text

        _hasDependants = 1 : _extraDependants = 2
        Call PfändungAusgabeTest(ekKleinerTest)
        ekKleiner3.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekTest)
        ek3.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekBiggerTest)
        ekGross3.Text = txtSummePfändbar.Text

        _hasDependants = 1 : _extraDependants = 3
        Call PfändungAusgabeTest(ekKleinerTest)
        ekKleiner4.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekTest)
        ek4.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekBiggerTest)
        ekGross4.Text = txtSummePfändbar.Text

        _hasDependants = 1 : _extraDependants = 4
        Call PfändungAusgabeTest(ekKleinerTest)
        ekKleiner5.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekTest)
        ek5.Text = txtSummePfändbar.Text
        Call PfändungAusgabeTest(ekBiggerTest)
        ekGross5.Text = txtSummePfändbar.Text


    End Sub

    ''' <summary>
    ''' Computes the garnishable share of one income for the current combo selections and dependant
    ''' fields, writing each step into the form's text boxes.
    ''' </summary>
    Private Sub PfändungAusgabeTest(ByVal Einkommen As Double)
        ' Any exception is caught. txtSummePfändbar is then cleared, so the caller copies an empty
        ' value into the table instead of a previous result.
        Try
            ' An index outside 0 to 4, such as -1 with nothing selected, leaves Jahr at whatever a
            ' previous call set; the same holds for _periodIndex below.
            Select Case cbGültigkeit.SelectedIndex
                Case 0 : Jahr = 2002
                Case 1 : Jahr = 2005
                Case 2 : Jahr = 2011
                Case 3 : Jahr = 2013
                Case 4 : Jahr = 2015
            End Select

            Select Case cbZeitraum.SelectedIndex
                Case 0 : _periodIndex = 1
                Case 1 : _periodIndex = 2
                Case 2 : _periodIndex = 3
            End Select

            ' Exempt base is the base amount for year and period, plus the first increase when
            ' _hasDependants is 1, plus the second increase once per extra dependant. Example: 1
            ' and 2 add the first increase once and the second twice.
            txtFreibetrag1.Text = Format( _
                   SockelbetragPf(Jahr, _periodIndex) + (_hasDependants * Erhöhungsbetrag1Pf(Jahr, _periodIndex)) + _
                  (_extraDependants * Erhöhungsbetrag2Pf(Jahr, _periodIndex)), "0.00")

            txtAbs1.Text = Format(CDbl(txtFreibetrag1.Text), "0.00")
            txtNetto.Text = Format(Einkommen, "0.00")
            txtHöchstbetrag.Text = Format(HöchstbetragPf(Jahr * 1, _periodIndex), "0.00")

            ' Income above the maximum amount is garnishable in full; the difference is clamped to
            ' 0 when income stays below the cap.
            txtVoll.Text = Format(CDbl(txtNetto.Text) - CDbl(txtHöchstbetrag.Text), "0.00")
            If CDbl(txtVoll.Text) < 0 Then txtVoll.Text = Format(0, "0.00")

            ' Income up to the cap is rounded down to a multiple of SprungPf for the period; above
            ' it, the cap itself is rounded. The cut-off remainder goes to txtAbrundBetrag and
            ' later counts as not garnishable. For instance, with a step of 10, 1234.56 gives
            ' 1230.00 and 4.56.
            If CDbl(txtNetto.Text) <= CDbl(txtHöchstbetrag.Text) Then
                txtRund.Text = Format(Int(txtNetto.Text / SprungPf(_periodIndex)) * SprungPf(_periodIndex), "0.00")
                txtAbrundBetrag.Text = Format(CDbl(txtNetto.Text) - CDbl(txtRund.Text), "0.00")
            Else
                txtRund.Text = Format(Int(txtHöchstbetrag.Text / SprungPf(_periodIndex)) * SprungPf(_periodIndex), "0.00")
                txtAbrundBetrag.Text = Format(CDbl(txtHöchstbetrag.Text) - CDbl(txtRund.Text), "0.00")
            End If

            txtFreibetrag1.Text = Format(CDbl(txtFreibetrag1.Text), "0.00")
            txtAbs1.Text = Format(CDbl(txtAbs1.Text), "0.00")
            ' Rounded amount above the exempt base, never negative.
            txtÜberbetrag.Text = Format(CDbl(txtRund.Text) - CDbl(txtAbs1.Text), "0.00")
            If CDbl(txtÜberbetrag.Text) < 0 Then txtÜberbetrag.Text = Format(0, "0.00")

            ' Number of protected tenths: 3 with no dependants, 5 with one, then one more per
            ' extra dependant, so 1 and 4 give 9/10 protected. With an Überbetrag of 100.00 and
            ' five tenths, 50.00 is protected here and 50.00 becomes garnishable below.
            _tenthsCount = 3 + _hasDependants * 2 + _extraDependants
            lblZehntel.Text = "davon " & _tenthsCount & "/10 bzw. " & 10 - _tenthsCount & "/10:"
            txtFreibetrag2.Text = Format(CDbl(txtÜberbetrag.Text) * _tenthsCount / 10, "0.00")

            ' Runs after txtFreibetrag2 is set and before the sums are computed, so any change it
            ' makes to those boxes flows into the totals.
            upPatch()

            txtZehntelPfändbar.Text = Format(CDbl(txtÜberbetrag.Text) - CDbl(txtFreibetrag2.Text), "0.00")
            ' Not garnishable is the exempt base plus the protected tenths plus the rounding
            ' remainder; garnishable is the full amount above the cap plus the unprotected tenths.
            txtSummeUnpfändbar.Text = Format(CDbl(txtFreibetrag1.Text) + CDbl(txtFreibetrag2.Text) + CDbl(txtAbrundBetrag.Text), "0.00")
            txtSummePfändbar.Text = Format(CDbl(txtVoll.Text) + CDbl(txtZehntelPfändbar.Text), "0.00")
        Catch ex As Exception
            txtSummePfändbar.Text = String.Empty
        End Try

    End Sub

    ''' <summary>
    ''' Rounds the typed value to cents, adds 2.50 (e.g. 1000 becomes 1002.50) and rebuilds the
    ''' grid.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim ek As Double = 0.0

        If itxtEk.Text <> String.Empty Then
            ek = Math.Round(Double.Parse(itxtEk.Text), 2, MidpointRounding.AwayFromZero)
        End If

        ek += 2.5
        itxtEk.Text = Format(ek, "0.00")

        Call TabelleErzeugen()

    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Dim ek As Double = 0.0

        If itxtEk.Text <> String.Empty Then
            ek = Math.Round(Double.Parse(itxtEk.Text), 2, MidpointRounding.AwayFromZero)
        End If

        ' Steps down by 2.50 but never below zero, e.g. 1.00 becomes 0.00.
        ek = Math.Max(ek - 2.5, 0.0)
        itxtEk.Text = Format(ek, "0.00")

        Call TabelleErzeugen()
    End Sub

End Class
