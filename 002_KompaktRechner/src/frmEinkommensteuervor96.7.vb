' Prints one page comparing the income tax under the basic tariff and the splitting tariff, taking
' every figure from the values already shown in the form's controls. The rectangle's Y is moved
' down in multiples of one measured line height, and the columns are lined up with runs of spaces
' inside single strings. The year on sbJahr decides the currency format: Euro from 2002 on,
' Deutschmark before. It also decides whether the basic allowance row appears. The footer is
' placed from the bottom margin, independent of the body.
Imports System.Drawing.Printing
Partial Public Class frmEinkommensteuervor96
    Inherits KompaktRechner.Standartformular

    'Spezielle Druckfunktion
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Zeilenhöhe As Single
        Dim Tabstopps() As Single
        Dim x, y As Single
        Dim Rechteck As Rectangle
        Dim Belastung, Difbeiwert As Integer

        'Vergleich Tarife

        ' Die Funktion  MeasureString ermittelt die Breite und Höhe des Textes
        Zeilenhöhe = e.Graphics.MeasureString("Wg", Fettg, 0, Style1).Height
        Rechteck = e.MarginBounds
        x = Rechteck.X
        ' Although named y, this value is passed as the horizontal coordinate. With Style1's far
        ' alignment, the income amount ends at 420.
        y = 420
        ' The one tab stop at 125 and the alignments are set on the shared formats each time a
        ' page is printed, so earlier changes to them carry no further.
        ReDim Tabstopps(0)
        Tabstopps(0) = 125
        Style1.Alignment = StringAlignment.Far
        Style1.SetTabStops(0, Tabstopps)
        Style2.Alignment = StringAlignment.Near
        Style2.SetTabStops(0, Tabstopps)
        Style3.Alignment = StringAlignment.Center
        Style3.SetTabStops(0, Tabstopps)


        '    Überschrift
        e.Graphics.DrawString("Einkommensteuertarif " & sbJahr.Value, Überschrift, Brushes.Black, e.MarginBounds, Style2)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        e.Graphics.DrawLine(Pens.Black, Rechteck.X, Rechteck.Y, e.MarginBounds.Right, Rechteck.Y)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        e.Graphics.DrawString("Angaben:", Fettg, Brushes.Black, Rechteck, Style2)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        e.Graphics.DrawString("Zu versteuerndes Einkommen: ", Normalg, Brushes.Black, x, Rechteck.Y, Style2)
        ' The two conditions are complementary, so exactly one formatted income amount is drawn.
        If sbJahr.Value >= 2002 Then
            e.Graphics.DrawString(pEuro(itxtEinkommen.Text), Normalg, Brushes.Black, y, Rechteck.Y, Style1)
        End If
        If sbJahr.Value < 2002 Then
            e.Graphics.DrawString(FormatDeutschmark(itxtEinkommen.Text), Normalg, Brushes.Black, y, Rechteck.Y, Style1)
        End If
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 3
        e.Graphics.DrawString("Ergebnis:", Fett, Brushes.Black, Rechteck, Style2)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        ' The column headings are positioned only by counts of spaces, so the layout depends on
        ' the font's space width. The value rows below use matching counts.
        e.Graphics.DrawString(Space(68) & "Grundtarif" & Space(25) & "Splittingtarif" & Space(24) & "Differenz", Fett, Brushes.Black, Rechteck, Style2)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        e.Graphics.DrawString("Einkommensteuer:", Normal, Brushes.Black, Rechteck, Style2)
        If sbJahr.Value >= 2002 Then
            e.Graphics.DrawString(Space(55) & pEuro(txtESt.Text) & Space(15) & pEuro(txtEinkommensteuerSplitting.Text) & Space(8) & pEuro(txtEinkommensteuerDifferenz.Text), Normal, Brushes.Black, Rechteck, Style2)
        End If
        If sbJahr.Value < 2002 Then
            e.Graphics.DrawString(Space(55) & FormatDeutschmark(txtESt.Text) & Space(15) & FormatDeutschmark(txtEinkommensteuerSplitting.Text) & Space(8) & FormatDeutschmark(txtEinkommensteuerDifferenz.Text), Normal, Brushes.Black, Rechteck, Style2)
        End If
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        ' The gaps in the percentage rows depend on the marginal-rate difference. For 0 they are 7
        ' and 12, for 12.5 they are 7 and 16, and for 5 they are 8 and 12. Convert.ToDecimal
        ' throws if the text is not a number.
        Difbeiwert = 8
        If Convert.ToDecimal(txtGrenzbelastungDifferenz.Text) = 0.0 Then
            Difbeiwert = 7
        ElseIf Convert.ToDecimal(txtGrenzbelastungDifferenz.Text) >= 10.0 Then
            Difbeiwert = 7
        End If
        Belastung = 12
        If Convert.ToDecimal(txtGrenzbelastungDifferenz.Text) = 0.0 Then
            Belastung = 12
        ElseIf Convert.ToDecimal(txtGrenzbelastungDifferenz.Text) >= 10.0 Then
            Belastung = 16
        End If
        e.Graphics.DrawString("Durchschnittsbelastung:", Normal, Brushes.Black, Rechteck, Style2)
        e.Graphics.DrawString(Space(55) & pProzent(txtDurchschnitt.Text) & Space(Belastung) & pProzent(txtDurchschnittSplitting.Text) & Space(Difbeiwert) & pProzent(txtDurchschnittDifferenz.Text), Normal, Brushes.Black, Rechteck, Style2)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        e.Graphics.DrawString("Grenzbelastung:", Normal, Brushes.Black, Rechteck, Style2)
        e.Graphics.DrawString(Space(55) & pProzent(txtGrenz.Text) & Space(Belastung) & pProzent(txtGrenzbelastungSplitting.Text) & Space(Difbeiwert) & pProzent(txtGrenzbelastungDifferenz.Text), Normal, Brushes.Black, Rechteck, Style2)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        ' The basic allowance row appears only for years after 2003 and is always formatted in
        ' Euro.
        If sbJahr.Value > 2003 Then
            e.Graphics.DrawString("Grundfreibetrag:", Normal, Brushes.Black, Rechteck, Style2)
            e.Graphics.DrawString(Space(55) & pEuro(txtGrundFB.Text) & Space(15) & pEuro(txtGrundFBSplitting.Text) & Space(8) & pEuro(txtGrundFBDifferenz.Text), Normal, Brushes.Black, Rechteck, Style2)
            Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        End If
        ' Adds one more line step, so Tarifinfo sits below a blank gap.
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        e.Graphics.DrawString("Tarifinfo:", Normal, Brushes.Black, Rechteck, Style2)
        e.Graphics.DrawString(Space(15) & lblTarifAusgabe.Text, Normal, Brushes.Black, Rechteck, Style2)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe * 2
        'Fußzeile von unten positionieren
        Rechteck.Y = e.MarginBounds.Bottom - Zeilenhöhe * 4
        e.Graphics.DrawLine(Pens.Black, Rechteck.X, Rechteck.Y, e.MarginBounds.Right, Rechteck.Y)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe
        e.Graphics.DrawString(Chr(169) & " Beispielhaus Medien", Klein, Brushes.Black, Rechteck, Style2)
        Rechteck.Y = Rechteck.Y + Zeilenhöhe
        ' Adds the program name and the current date and time when the page is printed.
        e.Graphics.DrawString(clMain.Programmname & " " & Now, Klein, Brushes.Black, Rechteck, Style2)
    End Sub

End Class
