Public Class frmMutterschaftsfristen
    Inherits Standartformular

#Region "Membervariable"
    ''' <summary>
    ''' Printed in place of the actual birth date when chkgebTermin is unchecked.
    ''' </summary>
    Private Const KEINE_ANGABE = "keine Angabe"
    'Die Schutzfristen(Tag und Nacht) bemessen sich in Tagen
    'Die Reihenfolge im Feld entspricht der Art der Geburt
    '0=Normale Geburt
    '1=MehrlingGeburt
    '2=FrühGeburt
    '3=TotGeburt
    Private geburtsart As Short
    'Merker ob Geburtstermin angegeben wurde
    Private gebTermin As Boolean
    ''' <summary>
    ''' Days of protection after the delivery day, indexed by cbGeburtsart.SelectedIndex. The order
    ''' must match the combo items: Normalgeburt 56, Mehrlingsgeburt 84, Frühgeburt 84, Totgeburt
    ''' 14.
    ''' </summary>
    Private schutzfrist() As Short = {56, 84, 84, 14}
#End Region

    Private Sub Ausgabe()
        ' The actual birth date can only be edited while the checkbox is ticked.
        dtpEntbindungstermin.Enabled = chkgebTermin.Checked
        'Member
        'Schutzfrist vor der Geburt
        Dim dtpSchutzfristVor As Date
        'Schutzfrist nach der Geburt
        Dim dtpSchutzfristNach As Date
        'Unterschied wie lange die Geburt von dem Entbindungstermin abweicht
        'Lokale
        Dim Subtraktion As Integer
        ' Both dates are cut to midnight so that Subtract(...).Days counts whole calendar days.
        ' The pickers can carry a time of day, for example after a reset to DateTime.Now, and
        ' .Days truncates partial days.
        Dim dtpMutAblauf As Date = dtpMutmaßlicherEntbindungstermin.Value.Date
        Dim dtpGebEinTerminAblauf As Date
        If chkgebTermin.Checked Then
            dtpGebEinTerminAblauf = dtpEntbindungstermin.Value.Date
        Else
            ' With the box unchecked the expected date counts as the birth date. The early-birth
            ' bonus is then 0 and the period before birth is exactly 42 days.
            dtpGebEinTerminAblauf = dtpMutmaßlicherEntbindungstermin.Value.Date
        End If

        'geburtsart beinhaltet die Art der Geburt(0=Normale Geburt, 1=MehrlingsGeburt, 2=FrühGeburt, 3=TotGeburt)
        geburtsart = CShort(cbGeburtsart.SelectedIndex)

        'Schutzfrist beginnt 42 Tage vor dem mutmaßlichen Entbindungstermin
        dtpSchutzfristVor = dtpMutAblauf.AddDays(-42)
        'Differenz rechnen
        '<0= Geburt hat nach dem festgemachten Termin stattgefunden
        Select Case dtpSchutzfristVor.Subtract(dtpGebEinTerminAblauf).Days
            'Geburt fand irgendwann vor dem festgemachten Termin statt
            Case Is > 0 'z.B. 21.09- 20.09=1
                ' If the birth comes more than 42 days early, the period starts the day after the
                ' birth instead. Example: expected 01.11 gives a start of 20.09; born 10.09 means
                ' 20.09 - 10.09 = 10 > 0, so the start becomes 11.09.
                dtpSchutzfristVor = dtpGebEinTerminAblauf.AddDays(1)
        End Select
        txtSchutzfristBeginn.Text = dtpSchutzfristVor.ToShortDateString()


        'Subtraktion mit eventuellen Verlustzeiten kalkulieren
        Subtraktion = 0
        ' Only a birth before the expected date adds days after the birth, capped at 42. A late
        ' birth adds nothing. Example: expected 28.07, born 24.07, Normalgeburt gives 4 extra
        ' days, so the period ends on 24.07 + 56 + 4 = 22.09.
        Select Case dtpGebEinTerminAblauf.Subtract(dtpMutAblauf).Days
            'Geburt fand irgendwann vor dem festgemachten Termin statt
            Case Is < 0
                'Subtraktion wird mit Betrag versehen
                Subtraktion = System.Math.Abs(dtpGebEinTerminAblauf.Subtract(dtpMutAblauf).Days)
                'Sollte die Subtraktion größer als 42 sein wird sie auf 42 gesetzt
                If Subtraktion > 42 Then
                    Subtraktion = 42
                End If
        End Select
        'Schutzfrist nach der Geburt
        dtpSchutzfristNach = dtpGebEinTerminAblauf.AddDays(schutzfrist(geburtsart) + Subtraktion)

        'Ausgabe eintragen
        'Ausgabe Ende für Ende
        txtSchutzfristEnde.Text = dtpSchutzfristNach.ToShortDateString()
        'Ausgabe Dauer für Dauer
        txtSchutzfristDauer.Text = CStr(dtpSchutzfristNach.Subtract(dtpSchutzfristVor).Days + 1)

        'Schutzfrist vor Niederkunftstag
        '---------------------------------
        'Differenz rechnen
        With dtpMutAblauf.Subtract(dtpGebEinTerminAblauf)
            'Mutterschutzzeit ist vor Entbindungstermin ausgeschöpft
            'mehr als 42 Tage nach dem Geburtstermin geboren--> Schutzfrist vor Niederkunftstag nicht relevant
            If (System.Math.Abs(.Days) > 42) Then
                'Ausgabe Beginn für Beginn
                txtSchutzfristVorBeginn.Text = " - "
                'Ausgabe Ende für Ende
                txtSchutzfristVorEnde.Text = " - "
                'Ausgabe Dauer für Dauer
                txtSchutzfristVorDauer.Text = " - "
                'Sonst ist Schutzfrist vor der Niedekunft relevant
            Else
                'Ausgabe Beginn für Beginn
                txtSchutzfristVorBeginn.Text = txtSchutzfristBeginn.Text
                'Ausgabe Ende für Ende
                txtSchutzfristVorEnde.Text = dtpGebEinTerminAblauf.AddDays(-1).ToShortDateString()
                'Ausgabe Dauer für Dauer
                'am 24.07 werde ich Mutter und der Entbindungstermin war am 28.07 also bis jetzt sind es 42 Tage Mutterschaftsschutz vor dem 24.07
                '24.07-42 Tage=12.06   das der 12.06 mit dazugehört geht es mit + 1
                'die Differenz ist es dann 25 Tage wenn zu ihr die 1 Tage vom 12.06 dazugezählt werden sind es 26 Tage
                txtSchutzfristVorDauer.Text = CStr(dtpGebEinTerminAblauf.AddDays(-1).Subtract(dtpMutAblauf.AddDays(-42)).Days + 1)
            End If
        End With

        'Schutzfrist nach dem Niederkunftstag
        '--------------------------------------

        'Ausgabe Beginn für Beginn
        txtSchutzfristAbBeginn.Text = dtpGebEinTerminAblauf.AddDays(1).ToShortDateString()
        'Ausgabe Ende für Ende
        txtSchutzfristAbEnde.Text = txtSchutzfristEnde.Text
        'Ausgabe Dauer für Dauer
        txtSchutzfristAbDauer.Text = CStr(dtpSchutzfristNach.Subtract(dtpGebEinTerminAblauf).Days)

        'Schwangerschaftszeiten
        'Ausgabe Beginn für Beginn
        txtSchwangerschaftBeginn.Text = dtpMutAblauf.AddDays(-280).ToShortDateString()
        'Ausgabe Ende für Ende
        txtSchwangerschaftEnde.Text = dtpGebEinTerminAblauf.AddDays(-1).ToShortDateString()
        'Ausgabe Dauer für Dauer
        txtSchwangerschaftDauer.Text = CStr(280 - dtpMutAblauf.Subtract(dtpGebEinTerminAblauf).Days)

        'Schwangerschaftszeiten bis zu Beginn der Schutzfrist
        'Ausgabe Beginn für Beginn
        txtBisBeginnSchutzfristBeginn.Text = txtSchwangerschaftBeginn.Text
        'Ausgabe Ende für Ende
        'Grundsätzlich Ende der Schutzfrist vor Entbindung -1 Tag= 6 Wochen - 1 Tag=41
        txtBisBeginnSchutzfristEnde.Text = dtpSchutzfristVor.AddDays(-1).ToShortDateString()
        'Differenz rechnen
        With dtpMutAblauf.Subtract(dtpGebEinTerminAblauf)
            'Mutterschutzzeit ist vor Entbindungstermin ausgeschöpft
            'mehr als 42 Tage nach dem Geburtstermin geboren--> Schutzfrist vor Niederkunftstag nicht relevant
            If (System.Math.Abs(.Days) > 42) Then
                txtBisBeginnSchutzfristEnde.Text = dtpSchutzfristVor.AddDays(-2).ToShortDateString()
            End If
        End With
        'Ausgabe Dauer für Dauer
        'Grundsätzlich Ende-Anfang=Dauer 
        '26.05-27.12= 333-307=26 Tage minimum 26 Tage
        txtBisBeginnSchutzfristDauer.Text = CStr(CDate(txtBisBeginnSchutzfristEnde.Text).Subtract(dtpMutAblauf.AddDays(-280)).Days + 1)


        'Gesamt
        'Ausgabe Beginn für Beginn
        txtGesamtBeginn.Text = txtSchwangerschaftBeginn.Text
        'Ausgabe Ende für Ende
        txtGesamtEnde.Text = txtSchutzfristEnde.Text
        'Ausgabe Dauer für Dauer
        txtGesamtDauer.Text = CStr(dtpSchutzfristNach.Subtract(dtpMutAblauf.AddDays(-280)).Days + 1)

    End Sub

    Public Overrides Sub upSpeichernXml()
        Dim sw As IO.StreamWriter
        Dim xwFenster As Xml.XmlTextWriter

        Dim dateiadress As String = PfadMerker
        Try
            ' The file is first rewritten as an empty root element and only then reloaded and
            ' extended in Finally. Each save therefore replaces everything previously stored in
            ' this file.
            sw = New IO.StreamWriter(dateiadress)
            xwFenster = New Xml.XmlTextWriter(sw)
            xwFenster.WriteStartDocument()
            xwFenster.WriteStartElement(ProgrammnameSpeichern)
            xwFenster.WriteEndElement()
            xwFenster.WriteEndDocument()
            xwFenster.Close()

        Catch ex As IO.DirectoryNotFoundException
            'Ordner anlegen
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dateiadress))
            sw = New IO.StreamWriter(dateiadress)
            xwFenster = New Xml.XmlTextWriter(sw)
            xwFenster.WriteStartDocument()
            xwFenster.WriteStartElement(ProgrammnameSpeichern)
            xwFenster.WriteEndElement()
            xwFenster.WriteEndDocument()
            xwFenster.Close()
        Finally

            'Datei laden
            Dim xmlDoc As New Xml.XmlDocument
            ' With no resolver, Load fetches no external DTDs or entities referenced by the file.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(dateiadress)

            ' Child element names are the controls' Name values, and upLesenXml looks them up by
            ' the same names. Renaming a control makes older files fall back to defaults.
            Dim elFenster As Xml.XmlElement = xmlDoc.CreateElement("frmMutterschaftsfristen")

            'Unterknoten anlegen
            Dim elZw As Xml.XmlElement
            'dtpMutmaßlicherEntbindungstermin
            elZw = xmlDoc.CreateElement(dtpMutmaßlicherEntbindungstermin.Name)
            'Eigenschaften in Unterknoten eintragen
            elZw.InnerText = CStr(dtpMutmaßlicherEntbindungstermin.Value)
            'Unterknoten der Rootnode anfügen 
            elFenster.AppendChild(elZw)
            'chkgebTermin
            elZw = xmlDoc.CreateElement(chkgebTermin.Name)
            'Eigenschaften in Unterknoten eintragen
            elZw.InnerText = CStr(chkgebTermin.Checked)
            'Unterknoten der Rootnode anfügen 
            elFenster.AppendChild(elZw)
            'dtpEntbindungstermin
            elZw = xmlDoc.CreateElement(dtpEntbindungstermin.Name)
            'Eigenschaften in Unterknoten eintragen
            elZw.InnerText = CStr(dtpEntbindungstermin.Value)
            'Unterknoten der Rootnode anfügen 
            elFenster.AppendChild(elZw)
            'cbGeburtsart
            elZw = xmlDoc.CreateElement(cbGeburtsart.Name)
            'Eigenschaften in Unterknoten eintragen
            elZw.InnerText = CStr(cbGeburtsart.SelectedIndex)
            'Unterknoten der Rootnode anfügen 
            elFenster.AppendChild(elZw)
            'Rootnode anfügen
            xmlDoc.DocumentElement.AppendChild(elFenster)

            xmlDoc.Save(dateiadress)
        End Try
    End Sub

    Public Overrides Sub upLesenXml()
        Dim dateiadress As String = PfadMerker

        Dim xmlDoc As New Xml.XmlDocument
        Try
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(dateiadress)

            ' Each "//" query finds the first element of that name anywhere in the file. A missing
            ' element yields Nothing, which ends up in the general Catch. Values assigned before
            ' the failure are kept, and only the birth type is reset to 0.
            dtpMutmaßlicherEntbindungstermin.Value = CDate(xmlDoc.SelectSingleNode("//" + dtpMutmaßlicherEntbindungstermin.Name).InnerText)
            chkgebTermin.Checked = Boolean.Parse(xmlDoc.SelectSingleNode("//" + chkgebTermin.Name).InnerText)
            dtpEntbindungstermin.Value = CDate(xmlDoc.SelectSingleNode("//" + dtpEntbindungstermin.Name).InnerText)
            cbGeburtsart.SelectedIndex = CInt(xmlDoc.SelectSingleNode("//" + cbGeburtsart.Name).InnerText)

        Catch ex As IO.DirectoryNotFoundException
            'Ordner anlegen
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dateiadress))
            'normaler Fehlerfall
            cbGeburtsart.SelectedIndex = 0
        Catch ex As IO.FileNotFoundException
            'normaler Fehlerfall
            cbGeburtsart.SelectedIndex = 0
        Catch ex As Exception
            'normaler Fehlerfall
            cbGeburtsart.SelectedIndex = 0
        End Try
        ' Runs on every path, including after a failed load, so the result boxes always match the
        ' inputs shown.
        Ausgabe()
    End Sub

    Public Overrides Sub upZurücksetzen()
        'Abfrage ob Werte auf Anfangszustand zurückversetzt werden soll
        Dim result As Object = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, Programmname)
        ' Any answer other than No goes on to reset the form.
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        chkgebTermin.Checked = False
        dtpEntbindungstermin.Value = DateTime.Now()
        dtpMutmaßlicherEntbindungstermin.Value = DateTime.Now()
        cbGeburtsart.SelectedIndex = 0

        dtpMutmaßlicherEntbindungstermin.Focus()

        ' Each assignment above fires its change event only if the value actually changed. This
        ' call refreshes the results when nothing changed, for example on a reset from an already
        ' reset form.
        Ausgabe()
    End Sub

    Private Sub dtpMutmaßlicherEntbindungstermin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpMutmaßlicherEntbindungstermin.ValueChanged
        Ausgabe()
    End Sub

    Private Sub chkgebTermin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkgebTermin.CheckedChanged
        Ausgabe()
    End Sub

    Private Sub dtpEntbindungstermin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpEntbindungstermin.ValueChanged
        Ausgabe()
    End Sub

    Private Sub cbGeburtsart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGeburtsart.SelectedIndexChanged
        Ausgabe()
    End Sub

#Region "New-Eigenschaften"
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' A valid index must be set before Ausgabe runs, because schutzfrist(-1) would throw.
        ' Setting it raises SelectedIndexChanged, so the first Ausgabe also replaces the
        ' designer's placeholder texts in the result boxes.
        cbGeburtsart.SelectedIndex = 0
    End Sub
#End Region

#Region "Menüeigenschaften"

#Region "Fenster-Methoden"
    'Öffnen mit Menüpunkt
    Private Sub frmMutterschaftsfristen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title is set at load time because it includes Programmname and Verlagsname.
        Text = "Mutterschutzfristen" + " - " + Programmname + " - " + Verlagsname
        ' Called with the form itself; this is the only setup done on load besides the title.
        Menü(Me)
    End Sub
#End Region

#Region "Drucken"
    Public Overrides Sub Seite_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'MarginBounds ist ein Bereich der zum Ausdrucken verwendet werden kann
        'MarginBounds ist der Bereich in dem eingetragen werden kann!
        Dim rect As Rectangle
        Dim höheFont As Single
        'Variablen für X-Koordinaten
        Dim xZeile As Single
        Dim xKopfDatum As Single
        Dim xSpalteMonatsraten As Single
        Dim x3 As Single
        Dim x4 As Single
        Dim x5 As Single
        Dim x6 As Single
        Dim yzeile As Single
        Dim tabstopps() As Single 'Fügt eine Tabulatorengrenze ein

        rect = e.MarginBounds
        'Ermittelt die Höhe der Schrift
        höheFont = e.Graphics.MeasureString("Wg", Fett, 0, Style1).Height

        'Zuweisung der Variablen für die X-Koordinaten
        'xWert===="Anfang des ersten X-Eintrag"
        xZeile = e.MarginBounds.X
        xKopfDatum = xZeile + 40

        xSpalteMonatsraten = 470
        x3 = 250
        x4 = 410
        x5 = 560
        x6 = 720

        tabstopps = New Single() {125}
        ' Style1, Style2 and Style3 are changed in place here, so these alignments and tab stops
        ' stay in effect for later users of the same objects.
        Style1.Alignment = System.Drawing.StringAlignment.Far
        Style1.SetTabStops(0, tabstopps)
        Style2.Alignment = System.Drawing.StringAlignment.Near
        Style2.SetTabStops(0, tabstopps)
        Style3.Alignment = System.Drawing.StringAlignment.Center
        Style3.SetTabStops(0, tabstopps)

        ' Drucken des Kopfes

        e.Graphics.DrawString("Mutterschaftsfristen", Überschrift, Brushes.Black, rect, Style2)

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawLine(Pens.Black, rect.X, rect.Y, e.MarginBounds.Right, rect.Y)


        ' Drucken der Eingabedaten
        rect.Y += CInt(höheFont * 3)
        e.Graphics.DrawString("Angaben:", Fett, Brushes.Black, rect, Style2)

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString(lblMutmaßlicherTermin.Text, Normal, Brushes.Black, rect, Style2)
        rect.Y += höheFont
        ' With Style1 aligned Far, the date ends at x = 470, which right-aligns the input values
        ' in one column.
        e.Graphics.DrawString(dtpMutmaßlicherEntbindungstermin.Value.ToShortDateString(), Normal, Brushes.Black, xSpalteMonatsraten, rect.Y, Style1)

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString(chkgebTermin.Text, Normal, Brushes.Black, rect, Style2)
        If chkgebTermin.Checked Then
            e.Graphics.DrawString(dtpEntbindungstermin.Value.ToShortDateString(), Normal, Brushes.Black, xSpalteMonatsraten, rect.Y, Style1)
        Else
            e.Graphics.DrawString(KEINE_ANGABE, Normal, Brushes.Black, xSpalteMonatsraten, rect.Y, Style1)
        End If

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString(lblGeburtsart.Text, Normal, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(CStr(cbGeburtsart.SelectedItem), Normal, Brushes.Black, xSpalteMonatsraten, rect.Y, Style1)


        ' Drucken des Ergebnisses

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString("Ergebnis:", Fett, Brushes.Black, rect, Style2)

        rect.Y += CInt(höheFont * 2)
        ' The result columns are aligned with space padding rather than coordinates, so the
        ' spacing depends on the font's space width.
        e.Graphics.DrawString(Space(80) & lblBeginn.Text & Space(30) & lblEnde.Text & Space(27) & lblDauer.Text, Fett, Brushes.Black, rect, Style2)

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString(lblSchutzfristGesamt.Text, Normal, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(75) & txtSchutzfristBeginn.Text & Space(21) & txtSchutzfristEnde.Text & Space(21) & pTage(txtSchutzfristDauer.Text) & " Tage", Normal, Brushes.Black, rect, Style2)

        rect.Y += CInt(höheFont * 2)
        ' The period before birth is " - " when it does not apply. The dash rows get wider padding
        ' and no " Tage" suffix, so they still line up under the column headings.
        If txtSchutzfristVorBeginn.Text = " - " Then
            e.Graphics.DrawString(lblSchutzfristVorEntbindung.Text, Normal, Brushes.Black, rect, Style2)
            e.Graphics.DrawString(Space(90) & txtSchutzfristVorBeginn.Text & Space(36) & txtSchutzfristVorEnde.Text & Space(33) & pTage(txtSchutzfristVorDauer.Text), Normal, Brushes.Black, rect, Style2)
        Else
            e.Graphics.DrawString(lblSchutzfristVorEntbindung.Text, Normal, Brushes.Black, rect, Style2)
            e.Graphics.DrawString(Space(75) & txtSchutzfristVorBeginn.Text & Space(21) & txtSchutzfristVorEnde.Text & Space(21) & pTage(txtSchutzfristVorDauer.Text) & " Tage", Normal, Brushes.Black, rect, Style2)
        End If

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString(lblSchutzfristBisEnde.Text, Normal, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(75) & txtSchutzfristAbBeginn.Text & Space(21) & txtSchutzfristAbEnde.Text & Space(21) & pTage(txtSchutzfristAbDauer.Text) & " Tage", Normal, Brushes.Black, rect, Style2)

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString(lblSchwangerschaftGesamt.Text, Normal, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(75) & txtSchwangerschaftBeginn.Text & Space(21) & txtSchwangerschaftEnde.Text & Space(21) & pTage(txtSchwangerschaftDauer.Text) & " Tage", Normal, Brushes.Black, rect, Style2)

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString(lblSchwangerschaftVorBeginn.Text, Normal, Brushes.Black, rect, Style2)
        rect.Y += höheFont
        e.Graphics.DrawString(Space(75) & txtBisBeginnSchutzfristBeginn.Text & Space(21) & txtBisBeginnSchutzfristEnde.Text & Space(21) & pTage(txtBisBeginnSchutzfristDauer.Text) & " Tage", Normal, Brushes.Black, rect, Style2)

        rect.Y += CInt(höheFont * 2)
        e.Graphics.DrawString(lblGesamt.Text, Normal, Brushes.Black, rect, Style2)
        rect.Y += höheFont
        e.Graphics.DrawString(Space(75) & txtGesamtBeginn.Text & Space(21) & txtGesamtEnde.Text & Space(21) & pTage(txtGesamtDauer.Text) & " Tage", Normal, Brushes.Black, rect, Style2)


        ' The footer is placed from the bottom margin: four text lines above it, a rule, then two
        ' small lines.
        rect.Y = CInt(e.MarginBounds.Bottom - (höheFont * 4))
        e.Graphics.DrawLine(Pens.Black, rect.X, rect.Y, e.MarginBounds.Right, rect.Y)
        rect.Y += höheFont
        e.Graphics.DrawString(Chr(169) & " ALLEVIO Verlag", Klein, Brushes.Black, rect, Style2)

        rect.Y += höheFont
        e.Graphics.DrawString(Programmname & " " & Now, Klein, Brushes.Black, rect, Style2)
    End Sub

#End Region

#End Region

End Class
