''' <summary>
''' Computes a yearly allowance for pension income as a percentage of the annual pension, capped at
''' a maximum. It also computes a supplement, capped so that allowance and supplement together never
''' exceed that annual pension. Both are split into year, month, week, day and partial-year shares.
''' Every input change runs VFBAusgabe, which converts the entries to cents and calls MRE4LZZ once
''' for each period code; MRE4LZZ uses UPANTEIL to share annual cent values across that period. The
''' routines pass values only through the form's fields, so LZZme must be set before each MRE4LZZ
''' call, and the year tables from upParameter must be filled first. The form also saves and loads
''' its inputs as XML and prints a summary page.
''' </summary>
Public Class frmVersorgungsfreibetrag
    Inherits Standartformular

    Dim VBEZme As Object
    ''' <summary>
    ''' Period code read by UPANTEIL: 1 year, 2 month, 3 week, 4 day.
    ''' </summary>
    Dim LZZme As Byte
    ''' <summary>
    ''' These late-bound Objects hold cent amounts, so arithmetic on them converts strings and
    ''' numbers at run time.
    ''' </summary>
    Dim VBEZBme As Object
    Dim VBEZMme As Object
    Dim VBEZSme As Object
    ''' <summary>
    ''' VFBZme holds whole euros from the table until the end of MRE4LZZ, where it is turned into
    ''' cents.
    ''' </summary>
    Dim VFBZme As Object
    Dim ZMVBme As Integer
    Dim VFBme As Object
    ''' <summary>
    ''' JWme is the annual cent value handed to UPANTEIL; MRE4LZZ reads only ANTEIL2me, the
    ''' rounded-up share.
    ''' </summary>
    Dim JWme As Double
    Dim ANTEIL2me As Double
    Dim ANTEIL1me As Double
    ''' <summary>
    ''' Year tables indexed by year minus 2005, so index 0 is 2005 and index 11 is 2016; upParameter
    ''' fills them.
    ''' </summary>
    Dim VFBSatz(36) As Object
    Dim VFBHöchstbetrag(36) As Single
    Dim VFBZuschlag(36) As Integer

    ''' <summary>
    ''' Splits JWme into the share for period LZZme. ANTEIL1me is rounded down and ANTEIL2me is
    ''' rounded up, unless the fraction is below 0.01 cent. Any code outside 1–4 leaves both
    ''' unchanged.
    ''' </summary>
    Private Sub UPANTEIL()
        If LZZme = 1 Then ANTEIL1me = JWme : ANTEIL2me = JWme
        If LZZme = 2 Then ANTEIL1me = JWme / 12 : ANTEIL1me = Math.Floor(ANTEIL1me) : ANTEIL2me = JWme / 12 + 0.99 : ANTEIL2me = Math.Floor(ANTEIL2me)
        ' Week share is 7/360 of a year, e.g. 168000 cents gives 3266.67, so ANTEIL1me is 3266 and
        ' ANTEIL2me is floor(3267.66) = 3267.
        If LZZme = 3 Then ANTEIL1me = JWme * 7 / 360 : ANTEIL1me = Math.Floor(ANTEIL1me) : ANTEIL2me = JWme * 7 / 360 + 0.99 : ANTEIL2me = Math.Floor(ANTEIL2me)
        If LZZme = 4 Then ANTEIL1me = JWme / 360 : ANTEIL1me = Math.Floor(ANTEIL1me) : ANTEIL2me = JWme / 360 + 0.99 : ANTEIL2me = Math.Floor(ANTEIL2me)
    End Sub
    ''' <summary>
    ''' Recomputes from the tables and inputs on every call, so four calls with different LZZme give
    ''' independent results in VFBme and VFBZme.
    ''' </summary>
    Private Sub MRE4LZZ()
        ' Annual base in cents: twelve monthly amounts plus the special payments.
        VBEZBme = VBEZMme * 12 + VBEZSme
        VFBZme = VFBZuschlag(sbJahr.Value - 2005)
        VFBme = VBEZBme * VFBSatz(sbJahr.Value - 2005)
        ' Adding 0.9 before flooring rounds a fractional cent of 0.1 or more up to the next cent.
        VFBme = VFBme + 0.9 : VFBme = Math.Floor(VFBme)
        ' Cap in euros times 100. For 2016 with 1000 € monthly, 1,200,000 × 0.224 = 268,800 cents
        ' exceeds 168,000, so the allowance becomes 168,000.
        If VFBme > VFBHöchstbetrag(sbJahr.Value - 2005) * 100 Then
            VFBme = VFBHöchstbetrag(sbJahr.Value - 2005) * 100
        End If
        ' Limits the supplement to the base left after the allowance, converted back to euros so
        ' the following ×100 stays consistent.
        If VFBZme * 100 > (VBEZBme - VFBme) Then VFBZme = (VBEZBme - VFBme) / 100
        ' With LZZme = 1 UPANTEIL returns JWme itself, so annual values pass through unchanged.
        JWme = VFBme : Call UPANTEIL() : VFBme = ANTEIL2me
        'Versorgungsfreibetrag
        JWme = VFBZme * 100 : Call UPANTEIL() : VFBZme = ANTEIL2me
        'Zuschlag
    End Sub
    ''' <summary>
    ''' Recomputes every output field from the current inputs. Each step reads the previous one's
    ''' displayed text, so the order of the lines matters.
    ''' </summary>
    Private Sub VFBAusgabe()
        Try
            ' Inputs are in euros and are converted to cents here; an empty field counts as 0. Any
            ' conversion error jumps to the Catch, which empties the output fields.
            VBEZMme = itxtVBezMonat.Text : If VBEZMme = "" Then VBEZMme = 0
            VBEZMme = VBEZMme * 100 'Versorgungsbezug Monat
            VBEZSme = itxtVBezSonderzahlungen.Text : If VBEZSme = "" Then VBEZSme = 0
            VBEZSme = VBEZSme * 100 'Versorgungsbezug Sonderzahlungen
            ' Number of months used for the first or last year of the pension.
            ZMVBme = sbMonate.Value
            ' The rate is stored as a fraction, e.g. 0.224 is shown as 22.4.
            txtVFBProzentsatz.Text = Format(VFBSatz(sbJahr.Value - 2005) * 100, "0.0") 'VFBProzentsatz
            txtVFBHöchstbetrag.Text = Format(VFBHöchstbetrag(sbJahr.Value - 2005), "0.00") 'VFBHöchstbetrag
            txtZuschlagHöchstbetrag.Text = Format(VFBZuschlag(sbJahr.Value - 2005), "0.00") 'VFBZuschlagHöchstbetrag
            ' Multiplying the formatted text by 1 converts it back to a number so the two maxima
            ' can be added.
            txtGesamtHöchstbetrag.Text = Format(txtVFBHöchstbetrag.Text * 1 + txtZuschlagHöchstbetrag.Text * 1, "0.00") 'VFBGesamtHöchstbetrag
            ' Each MRE4LZZ call overwrites VFBme and VFBZme, so every period's results are shown
            ' right after its own call.
            LZZme = 1 : Call MRE4LZZ()
            txtVFBJahr.Text = Format(VFBme / 100, "0.00") 'VFBJahr
            txtVFBZJahr.Text = Format(VFBZme / 100, "0.00") 'VFBZJahr
            txtGesamtJahr.Text = Format(txtVFBJahr.Text * 1 + txtVFBZJahr.Text * 1, "0.00") 'GesamtJahr
            LZZme = 2 : Call MRE4LZZ()
            txtVFBMonat.Text = Format(VFBme / 100, "0.00") 'VFBMonat
            txtVFBZMonat.Text = Format(VFBZme / 100, "0.00") 'VFBZMonat
            txtGesamtMonat.Text = Format(txtVFBMonat.Text * 1 + txtVFBZMonat.Text * 1, "0.00") 'GesamtMonat
            LZZme = 3 : Call MRE4LZZ()
            txtVFBWoche.Text = Format(VFBme / 100, "0.00") 'VFBWoche
            txtVFBZWoche.Text = Format(VFBZme / 100, "0.00") 'VFBZWoche
            txtGesamtWoche.Text = Format(txtVFBWoche.Text * 1 + txtVFBZWoche.Text * 1, "0.00") 'GesamtWoche
            ' Day share is 1/360 of the year, e.g. 168000 cents gives 466.67, shown as 4.67.
            LZZme = 4 : Call MRE4LZZ()
            txtVFBTag.Text = Format(VFBme / 100, "0.00") 'VFBTag
            txtVFBZTag.Text = Format(VFBZme / 100, "0.00") 'VFBZTag
            txtGesamtTag.Text = Format((BETRAG(txtVFBTag.Text) + BETRAG(txtVFBZTag.Text)), "0.00") 'GesamtTag
            'Monate
            txtVBezMonate.Text = Format(BETRAG(txtVFBMonat.Text) * ZMVBme, "0.00") 'VBezMonate
            ' The partial-year figures multiply the already rounded monthly amounts by the month
            ' count, e.g. 140.00 × 5 = 700.00 and 42.00 × 5 = 210.00.
            txtZuschlagMonate.Text = Format(BETRAG(txtVFBZMonat.Text) * ZMVBme, "0.00") 'ZuschlagMonate
            txtGesamtMonate.Text = Format(BETRAG(txtVBezMonate.Text) + BETRAG(txtZuschlagMonate.Text), "0.00") 'GesamtMonate
        Catch ex As Exception
            ' Clears all nineteen output fields when reading the entries, indexing the tables or
            ' converting fails.
            For Each t As Control In New Control() {txtVFBProzentsatz, txtVFBHöchstbetrag, txtZuschlagHöchstbetrag, txtGesamtHöchstbetrag, txtVFBJahr, txtVFBZJahr, txtGesamtJahr, txtVFBMonat, txtVFBZMonat, txtGesamtMonat, txtVFBWoche, txtVFBZWoche, txtGesamtWoche, txtVFBTag, txtVFBZTag, txtGesamtTag, txtVBezMonate, txtZuschlagMonate, txtGesamtMonate}
                t.Text = ""
            Next
        End Try
    End Sub
    ''' <summary>
    ''' Builds the year tables by repeated subtraction from the 2005 values of 40 %, 3000 and 900.
    ''' The first 15 steps are larger, so 2016 (index 11) gets 22.4 %, 1680 and 504, and 2020 (index
    ''' 15) gets 16 %, 1200 and 360.
    ''' </summary>
    Private Sub upParameter()
        'VFBSatz
        VFBSatz(0) = 0.4
        VFBHöchstbetrag(0) = 3000
        VFBZuschlag(0) = 900
        For i = 1 To 36
            If i <= 15 Then
                VFBSatz(i) = VFBSatz(i - 1) - 0.016
                VFBHöchstbetrag(i) = VFBHöchstbetrag(i - 1) - 120
                VFBZuschlag(i) = VFBZuschlag(i - 1) - 36
            Else
                ' Halved steps after index 15 bring all three values to zero at index 35, which is
                ' 2040, the year box maximum.
                VFBSatz(i) = VFBSatz(i - 1) - 0.008
                VFBHöchstbetrag(i) = VFBHöchstbetrag(i - 1) - 60
                VFBZuschlag(i) = VFBZuschlag(i - 1) - 18
            End If
        Next
    End Sub

#Region "Zurücksetzen"

    ''' <summary>
    ''' Asks before resetting. Setting the fields fires their change handlers, which recompute the
    ''' outputs.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim antwort = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, Programmname)
        If antwort = MsgBoxResult.No Then Exit Sub
        itxtVBezMonat.Text = ""
        sbJahr.Value = 2016
        itxtVBezSonderzahlungen.Text = ""
        sbMonate.Value = 12
        lblStatus.Text = ""
        itxtVBezMonat.Focus()
    End Sub

    ''' <summary>
    ''' Refills the tables before computing, because VFBAusgabe reads them by year index.
    ''' </summary>
    Private Sub frmVersorgungsfreibetrag_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        upParameter()
        VFBAusgabe()
    End Sub
    Private Sub frmVersorgungsfreibetrag_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+Space starts the confirmed full reset.
        If e.Alt And e.KeyCode = Keys.Space Then Call upZurücksetzen()
    End Sub
    Private Sub frmVersorgungsfreibetrag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' A plain space clears only the two amount entries, without asking.
        If e.KeyChar = " " Then
            itxtVBezMonat.Text = ""
            itxtVBezSonderzahlungen.Text = ""
            itxtVBezMonat.Focus()
        End If
    End Sub

#End Region

    Private Sub frmVersorgungsfreibetrag_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Menü(Me)
        ' Limits the year so its table index stays at most 35.
        sbJahr.Maximum = 2040
        sbJahr.Value = 2016
        Me.Text = "Versorgungsfreibetrag ab 2005 - " & Programmname & " - " & Verlagsname
    End Sub

#Region "ValueChanged"

    ''' <summary>
    ''' Every input handler below recomputes the whole output set.
    ''' </summary>
    Private Sub sbJahr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbJahr.ValueChanged
        VFBAusgabe()
    End Sub

    Private Sub itxtVBezMonat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtVBezMonat.TextChanged
        VFBAusgabe()
    End Sub

    Private Sub itxtVBezSonderzahlungen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtVBezSonderzahlungen.TextChanged
        VFBAusgabe()
    End Sub

    Private Sub sbMonate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbMonate.ValueChanged
        VFBAusgabe()
    End Sub

#End Region

#Region "Xml"

    ''' <summary>
    ''' Restores the inputs from the XML file at PfadMerker. Setting each control fires its change
    ''' handler.
    ''' </summary>
    Public Overrides Sub upLesenXml()
        Dim pfad As String = PfadMerker
        Dim xmlKr As New System.Xml.XmlDocument
        ' With no resolver, the load does not fetch external DTDs or entities.
        xmlKr.XmlResolver = Nothing
        Try
            xmlKr.Load(pfad)
            ' "//" selects the first element of that name anywhere in the document.
            itxtVBezMonat.Text = xmlKr.SelectSingleNode("//Versorgungsbezüge").InnerText
            itxtVBezSonderzahlungen.Text = xmlKr.SelectSingleNode("//Sonderzahlungen").InnerText
            ' The element text is converted to the control's value. A value that is not numeric or
            ' is out of range throws and falls to the Catch blocks.
            sbJahr.Value = xmlKr.SelectSingleNode("//Jahr").InnerText
            sbMonate.Value = xmlKr.SelectSingleNode("//Monate").InnerText
        Catch exLADDir As System.IO.DirectoryNotFoundException 'Das Verzeichnis exisitiert nicht.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(pfad)) 'Es wird versucht das Verzeichnis anzulegen
            sbJahr.Value = 2016
            sbMonate.Value = 12
        Catch ex As System.IO.FileNotFoundException 'Datei wurde nicht gefunden.
            sbJahr.Value = 2016
            sbMonate.Value = 12
        Catch ex As Exception 'Irgendein anderer Fehler.
            sbJahr.Value = 2016
            sbMonate.Value = 12
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the XML file with an empty root element and then adds this form's block, so the
    ''' saved file holds only this form's data.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim schreiben As System.IO.StreamWriter
        Dim xwriter As System.Xml.XmlTextWriter
        Dim pfad As String = PfadMerker
        Try
            ' StreamWriter replaces any existing file at the path.
            schreiben = New System.IO.StreamWriter(pfad)
            xwriter = New System.Xml.XmlTextWriter(schreiben)
            With xwriter
                .WriteStartDocument()
                .WriteStartElement(ProgrammnameSpeichern)
                .WriteEndElement()
                .WriteEndDocument()
                .Close()
            End With
        Catch ex As System.IO.DirectoryNotFoundException 'Das Verzeichnis exisitiert nicht.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(pfad)) 'Es wird versucht das Verzeichnis anzulegen
            schreiben = New System.IO.StreamWriter(pfad)
            xwriter = New System.Xml.XmlTextWriter(schreiben)
            With xwriter
                .WriteStartDocument()
                .WriteStartElement(ProgrammnameSpeichern)
                .WriteEndElement()
                .WriteEndDocument()
                .Close()
            End With
        Finally
            ' Runs after either branch, so the data block is added whether the file was written at
            ' once or after creating its folder.
            Dim xmlkr As New System.Xml.XmlDocument
            xmlkr.XmlResolver = Nothing
            xmlkr.Load(pfad)
            Dim xElement As System.Xml.XmlElement
            xElement = xmlkr.CreateElement("frmVersorgungsfreibetragab2005")
            Dim xElement0 As System.Xml.XmlElement
            With xElement
                xElement0 = xmlkr.CreateElement("Versorgungsbezüge")
                xElement0.InnerText = itxtVBezMonat.Text
                xElement.AppendChild(xElement0)
                xElement0 = xmlkr.CreateElement("Sonderzahlungen")
                xElement0.InnerText = itxtVBezSonderzahlungen.Text
                xElement.AppendChild(xElement0)
                xElement0 = xmlkr.CreateElement("Jahr")
                xElement0.InnerText = sbJahr.Value
                xElement.AppendChild(xElement0)
                xElement0 = xmlkr.CreateElement("Monate")
                xElement0.InnerText = sbMonate.Value
                xElement.AppendChild(xElement0)
            End With
            ' Adds the block under the root written above; the loader's "//" queries find its four
            ' children there.
            xmlkr.DocumentElement.AppendChild(xElement)
            xmlkr.Save(pfad)
        End Try
    End Sub
#End Region

#Region "Drucken"

    ''' <summary>
    ''' Lays out one page from the current text of the output fields. Each row moves the rectangle
    ''' down by multiples of one line height.
    ''' </summary>
    Public Overrides Sub Seite_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim rect As Rectangle = e.MarginBounds
        ' Line height is measured from a sample in the bold font and used for every row.
        Dim fontheight As Single = e.Graphics.MeasureString("Wg", Fettg, 0, Style1).Height
        Dim TabStops() As Single = {125}
        ' The shared string formats are set on every page before drawing.
        Style1.Alignment = StringAlignment.Far
        Style1.SetTabStops(0, TabStops)
        Style2.Alignment = StringAlignment.Near
        Style2.SetTabStops(0, TabStops)
        Style3.Alignment = StringAlignment.Center
        Style3.SetTabStops(0, TabStops)
        e.Graphics.DrawString("Versorgungsfreibetrag " & sbJahr.Value, Überschrift, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        e.Graphics.DrawLine(Pens.Black, rect.X, rect.Y, e.MarginBounds.Right, rect.Y)
        rect.Y += fontheight * 2
        e.Graphics.DrawString("Angaben:", Fettg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        e.Graphics.DrawString("Betrag des Versorgungsbezugs für den ersten vollen Kalendermonat", Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight
        e.Graphics.DrawString("bzw. bei Versorgungsbeginn vor 2005, für Januar 2005:", Normalg, Brushes.Black, rect, Style2)
        ' Leading spaces push the amount to the right of the label on the same line, so the column
        ' alignment depends on the fonts.
        e.Graphics.DrawString(Space(123) & pEuro(itxtVBezMonat.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        e.Graphics.DrawString("Höhe der Sonderzahlungen im Jahr des Versorgungsbeginns, auf die", Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight
        e.Graphics.DrawString("im v. g. Monat ein Rechtsanspruch bestand (z. B. Weihnachtsgeld):", Normalg, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(123) & pEuro(itxtVBezSonderzahlungen.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 3
        e.Graphics.DrawString("Freibeträge:", Fettg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        ' The space counts here and in the rows below line up the three columns: allowance,
        ' supplement and total.
        e.Graphics.DrawString(Space(44) & "Versorgungsfreibetrag" & Space(17) & "Zuschlag" & Space(27) & "Gesamt", Fettg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        e.Graphics.DrawString("Jahr:", Normalg, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(51) & pEuro(txtVFBJahr.Text) & Space(2) & pEuro(txtVFBZJahr.Text) & Space(9) & pEuro(txtGesamtJahr.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        e.Graphics.DrawString("Monat:", Normalg, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(51) & pEuro(txtVFBMonat.Text) & Space(2) & pEuro(txtVFBZMonat.Text) & Space(9) & pEuro(txtGesamtMonat.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        e.Graphics.DrawString("Woche:", Normalg, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(51) & pEuro(txtVFBWoche.Text) & Space(2) & pEuro(txtVFBZWoche.Text) & Space(9) & pEuro(txtGesamtWoche.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        e.Graphics.DrawString("Tag:", Normalg, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(51) & pEuro(txtVFBTag.Text) & Space(2) & pEuro(txtVFBZTag.Text) & Space(9) & pEuro(txtGesamtTag.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 2
        e.Graphics.DrawString("Im Erst-/Letztjahr für ", Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight
        e.Graphics.DrawString(sbMonate.Value & " Monat(e):", Normalg, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(51) & pEuro(txtVBezMonate.Text) & Space(2) & pEuro(txtZuschlagMonate.Text) & Space(9) & pEuro(txtGesamtMonate.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 3
        e.Graphics.DrawString("Jahreshöchstbetrag:", Normalg, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(51) & pEuro(txtVFBHöchstbetrag.Text) & Space(2) & pEuro(txtZuschlagHöchstbetrag.Text) & Space(9) & pEuro(txtGesamtHöchstbetrag.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 3
        e.Graphics.DrawString("Prozentsatz:", Normalg, Brushes.Black, rect, Style2)
        e.Graphics.DrawString(Space(51) & pProzent2(txtVFBProzentsatz.Text), Normalg, Brushes.Black, rect, Style2)
        rect.Y += fontheight * 3
        ' Sets the position directly, so the footer sits four lines above the bottom margin
        ' however long the body is; the increment just before has no effect.
        rect.Y = e.MarginBounds.Bottom - (fontheight * 4)
        e.Graphics.DrawLine(Pens.Black, rect.X, rect.Y, e.MarginBounds.Right, rect.Y)
        rect.Y += fontheight
        e.Graphics.DrawString(Chr(169) & " ALLEVIO Verlag", Klein, Brushes.Black, rect, Style2)
        rect.Y += fontheight
        e.Graphics.DrawString(Programmname & " " & Now, Klein, Brushes.Black, rect, Style2)
    End Sub

#End Region

End Class
