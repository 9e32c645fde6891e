' Draws a one-page printout of the form's inputs and computed results, and reruns the shared
' Ausgabe routine whenever an input changes. Seite_PrintPage reads labels, combo selections and
' result text boxes directly, so it prints whatever the last Ausgabe call left in them. The
' constructor sets the starting selections after InitializeComponent, and Load sets the caption
' and the two year choices. The year radio buttons drive both the recalculation and the year shown
' in the printed title.
Imports System.Drawing.Printing

Partial Public Class frmMutterschaftslohn
    Inherits Standartformular

    'bemessungszeitraum berechnen
    Dim bemessungszeitraum() As Integer = {30, 90, 7, 91, 1, 2, 3, 4, 5, 6}

#Region "Drucken-DocumentPage"
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        Dim margins As Rectangle = e.MarginBounds
        Dim zeilenhöhe As Single 'höhe einer Zeite in drucckerEinheiten
        ' The line height is measured once with the bold font on "Wg", a sample with both a tall
        ' letter and a descender. Every vertical step below is a multiple of it, so changing the
        ' Fett font respaces the whole page.
        zeilenhöhe = e.Graphics.MeasureString("Wg", Fett, 0, Style1).Height

        Dim TabLinks, TabRechts As Single
        TabLinks = e.MarginBounds.X 'muss so gemacht werden da Bug der erste link korrekt sein muss
        TabLinks += 40
        TabRechts = 470
        Dim Tab1, Tab2, Tab3, Tab4 As Single
        Tab1 = 250
        Tab2 = 410
        Tab3 = 560
        Tab4 = 720
        Dim Tabs4() As Single = {125}

        'Tabulatoren setzen, 0 = Linkstabulator
        Style1.Alignment = StringAlignment.Far 'Rechts
        ' With Far alignment, DrawString at a point puts the text to the left of that point. Input
        ' values drawn at TabRechts therefore end at x = 470, giving a right-aligned column.
        Style1.SetTabStops(0, Tabs4)
        Style2.Alignment = StringAlignment.Near
        Style2.SetTabStops(0, Tabs4)
        Style3.Alignment = StringAlignment.Center
        Style3.SetTabStops(0, Tabs4)

        ' The title year follows the radio buttons: MaxJahr by default, or 2015 when the second
        ' button is checked, the same value Load shows as that button's text.
        Dim max As Integer = MaxJahr
        If rbMaxjahrkleiner1.Checked Then
            max = 2015
        End If
        'Titel
        e.Graphics.DrawString("Mutterschaftslohn und U2-Erstattungsanspruch " & max, Überschrift, Brushes.Black, margins, Style2)

        'Definiere oberen Rand Inhalt
        margins.Y += zeilenhöhe * 2

        'Trennlinie
        e.Graphics.DrawLine(Pens.Black, margins.X, margins.Y, e.MarginBounds.Right, margins.Y)

        'Inhalt
        margins.Y += zeilenhöhe * 3
        ' margins is an integer Rectangle, so each Single step is rounded when added. For example,
        ' with a line height of 18.4, Y = 100 plus two rows gives 136.8, which is stored as 137.
        e.Graphics.DrawString("Angaben:", Fett, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblBundesland.Text, Normal, Brushes.Black, margins, Style2)
        ' SelectedItem is an Object and is converted to text late-bound, so it prints the item's
        ' string form.
        e.Graphics.DrawString(cbBundesländer.SelectedItem, Normal, Brushes.Black, TabRechts, margins.Y, Style1)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblBemessungszeitraum.Text, Normal, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(cbBemessungszeitraum.SelectedItem, Normal, Brushes.Black, TabRechts, margins.Y, Style1)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblEntgelt.Text, Normal, Brushes.Black, margins, Style2)
        ' The Currency format follows the current culture's currency symbol and decimals.
        e.Graphics.DrawString(Format(BETRAG(itxtEntgelt.Text), "Currency"), Normal, Brushes.Black, TabRechts, margins.Y, Style1)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblAusgabezeitraum.Text, Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe
        e.Graphics.DrawString(spTage.Value & " Tage", Normal, Brushes.Black, TabRechts, margins.Y, Style1)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblEntgeltVerringertEingabe.Text, Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe
        e.Graphics.DrawString(Format(BETRAG(itxtEntgeltVerringert.Text), "Currency"), Normal, Brushes.Black, TabRechts, margins.Y, Style1)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString("Ergebnis:", Fett, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        ' The column headers are positioned only with runs of spaces. Their alignment over the
        ' value columns depends on the character widths of Fett and Normal, so changing the fonts
        ' or label texts shifts them.
        e.Graphics.DrawString(Space(67) & lblMonat.Text & Space(21) & lblWoche.Text & Space(24) & lblTag.Text & Space(16) & lblVariabel.Text, Fett, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblBemessungsgrundlage.Text, Normal, Brushes.Black, margins, Style2)
        ' Each result row repeats the same pattern: a label from the left margin, then, in the
        ' same rectangle, 48 spaces followed by the month, week, day and variable-days values.
        ' These line up under the headers only as long as pEuro's output keeps a steady width.
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtBemessungsgrundlageMonat.Text)) & pEuro(BETRAG(txtBemessungsgrundlageWoche.Text)) & pEuro(BETRAG(txtBemessungsgrundlageTag.Text)) & pEuro(BETRAG(txtBemessungsgrundlageTage.Text)), Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        ' When the label comes first, the values go one row lower instead of onto the label's
        ' line, unlike the Bemessungsgrundlage row.
        e.Graphics.DrawString(lblEntgeltVerringert.Text, Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtEntgeltVerringertMonat.Text)) & pEuro(BETRAG(txtEntgeltVerringertWoche.Text)) & pEuro(BETRAG(txtEntgeltVerringertTag.Text)) & pEuro(BETRAG(txtEntgeltVerringertTage.Text)), Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblMutterschaftslohn.Text, Normal, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtMutterschaftslohnMonat.Text)) & pEuro(BETRAG(txtMutterschaftslohnWoche.Text)) & pEuro(BETRAG(txtMutterschaftslohnTag.Text)) & pEuro(BETRAG(txtMutterschaftslohnTage.Text)), Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblRV.Text, Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtRVMonat.Text)) & pEuro(BETRAG(txtRVWoche.Text)) & pEuro(BETRAG(txtRVTag.Text)) & pEuro(BETRAG(txtRVTage.Text)), Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblAV.Text, Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtAVMonat.Text)) & pEuro(BETRAG(txtAVWoche.Text)) & pEuro(BETRAG(txtAVTag.Text)) & pEuro(BETRAG(txtAVTage.Text)), Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblKV.Text, Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtKVMonat.Text)) & pEuro(BETRAG(txtKVWoche.Text)) & pEuro(BETRAG(txtKVTag.Text)) & pEuro(BETRAG(txtKVTage.Text)), Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblPV.Text, Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtPVMonat.Text)) & pEuro(BETRAG(txtPVWoche.Text)) & pEuro(BETRAG(txtPVTag.Text)) & pEuro(BETRAG(txtPVTage.Text)), Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblAnteilGesamt.Text, Normal, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtAnteilGesamtMonat.Text)) & pEuro(BETRAG(txtAnteilGesamtWoche.Text)) & pEuro(BETRAG(txtAnteilGesamtTag.Text)) & pEuro(BETRAG(txtAnteilGesamtTage.Text)), Normal, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe * 2
        e.Graphics.DrawString(lblU2.Text, Normal, Brushes.Black, margins, Style2)
        e.Graphics.DrawString(Space(48) & pEuro(BETRAG(txtU2Monat.Text)) & pEuro(BETRAG(txtU2Woche.Text)) & pEuro(BETRAG(txtU2Tag.Text)) & pEuro(BETRAG(txtU2Tage.Text)), Normal, Brushes.Black, margins, Style2)

        ' This advance is overwritten right away, because the footer position is fixed rather than
        ' following the content.
        margins.Y += zeilenhöhe * 2

        'Untere begrenzung
        margins.Y = e.MarginBounds.Bottom - zeilenhöhe * 4
        ' The footer sits four rows above the bottom margin whatever the content's height, so a
        ' longer result list would overlap it. HasMorePages is never set, so printing always ends
        ' after this page.
        e.Graphics.DrawLine(Pens.Black, margins.X, margins.Y, e.MarginBounds.Right, margins.Y)

        margins.Y += zeilenhöhe
        e.Graphics.DrawString(Chr(169) & " ALLEVIO Verlag", Klein, Brushes.Black, margins, Style2)

        margins.Y += zeilenhöhe
        ' Now() stamps the print time next to the program name.
        e.Graphics.DrawString(Programmname & " " & Now(), Klein, Brushes.Black, margins, Style2)

    End Sub
#End Region


    Private Sub cbBemessungszeitraum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBemessungszeitraum.SelectedIndexChanged
        ' Every input handler just calls Ausgabe, so results stay in sync with each individual
        ' change rather than waiting for a button.
        Ausgabe()
    End Sub

    Private Sub itxtEntgelt_TextChanged(sender As Object, e As EventArgs) Handles itxtEntgelt.TextChanged
        Ausgabe()
    End Sub


    Private Sub spTage_ValueChanged(sender As Object, e As EventArgs) Handles spTage.ValueChanged
        Ausgabe()
    End Sub

    ''' <summary>
    ''' The setup below runs after InitializeComponent has wired the Handles events, so the
    ''' selection change already triggers Ausgabe before Load.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer notwendig.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        cbBemessungszeitraum.SelectedIndex = 0
        ' Ten days is the starting value for the days field that feeds the variable column.
        spTage.Value = 10
    End Sub

    Private Sub frmMutterschaftslohn_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Text = "Mutterschaftslohn und U2-Erstattungsanspruch - " & Programmname & " - " & Verlagsname

        ' Menü receives the form itself, which lets the shared routine act on this form.
        Menü(Me)

        ' These texts are the years the title logic in Seite_PrintPage chooses between, so they
        ' must stay consistent with it.
        rbMaxjahr.Text = MaxJahr
        rbMaxjahrkleiner1.Text = 2015
    End Sub

    Private Sub cbBundesländer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBundesländer.SelectedIndexChanged
        Ausgabe()
    End Sub

    Private Sub itxtEntgeltVerringert_TextChanged(sender As Object, e As EventArgs) Handles itxtEntgeltVerringert.TextChanged
        Ausgabe()
    End Sub

    ''' <summary>
    ''' Switching between the two radio buttons raises CheckedChanged on both, so Ausgabe runs twice
    ''' per switch.
    ''' </summary>
    Private Sub rbMaxjahrkleiner1_CheckedChanged(sender As Object, e As EventArgs) Handles rbMaxjahrkleiner1.CheckedChanged
        Ausgabe()
    End Sub

    Private Sub rbMaxjahr_CheckedChanged(sender As Object, e As EventArgs) Handles rbMaxjahr.CheckedChanged
        Ausgabe()
    End Sub
End Class
