''' <summary>
''' Computes daily, weekly, monthly and chosen-period amounts from an entered pay figure and shows
''' them in four rows of text boxes: the capped daily rate, the excess above the cap, their sum, and
''' a copy of the excess. Each input control's change event calls Ausgabe, so the rows are
''' recomputed whenever an input changes, and the reset method calls it explicitly as well. The
''' input state is saved as one child element under a freshly written XML root at the path in
''' PfadMerker and restored by element name. Printing reads the finished rows back out of the text
''' boxes rather than recomputing them.
''' </summary>
Public Class frmMutterschaftsgeld
    ''' <summary>
    ''' Divisors picked by cbBemessungszeitraum.SelectedIndex, so the combo's item order must match
    ''' this array entry for entry; valid indices are 0 to 9.
    ''' </summary>
    Dim bemessungszeitraum() As Integer = {30, 90, 7, 91, 1, 2, 3, 4, 5, 6}
    Dim zeitraum As Integer
    ''' <summary>
    ''' Upper limit on the daily amount; anything above it goes to the excess rows.
    ''' </summary>
    Private Const MUTTERSCHAFTSGELD_MAX = 13
    ''' <summary>
    ''' Used as the fixed monthly amount and as the ceiling on the period total when rbPrivat is
    ''' checked.
    ''' </summary>
    Private Const PRIVAT_MAX = 210

    ''' <summary>
    ''' Any exception, such as non-numeric pay text or no combo selection, is swallowed, so boxes
    ''' written before the failure keep their new values and the rest keep their old ones.
    ''' </summary>
    Private Sub Ausgabe()
        Try
            Dim dblEntgelt As Double,
                    dblDifferenz As Double,
                     dblMutterschaftsgeld As Double

            ' An empty box counts as zero pay, giving all-zero output instead of a parse failure.
            If itxtEntgelt.Text = String.Empty Then
                dblEntgelt = 0
            Else
                ' Parsed with the current culture.
                dblEntgelt = Convert.ToDouble(itxtEntgelt.Text)
            End If

            ' Example: pay 3000 with index 0 gives 3000 / 30 = 100 per day.
            dblMutterschaftsgeld = dblEntgelt / bemessungszeitraum(cbBemessungszeitraum.SelectedIndex)

            dblDifferenz = 0

            Dim d As Double = dblMutterschaftsgeld

            ' With the 100 from the example, d becomes 13 and the excess is 87; at or below the
            ' cap the excess stays 0.
            If d > MUTTERSCHAFTSGELD_MAX Then
                d = MUTTERSCHAFTSGELD_MAX
                dblDifferenz = dblMutterschaftsgeld - d
            End If

            lblVariabel.Text = Drucken.pTage(Me.spTage.Value) & " Tage"

            txtMutterschaftsgeldTag.Text = Format(d, "0.00")
            ' Week and month are fixed multiples of the capped daily rate: 13 gives 91.00 and
            ' 390.00.
            txtMutterschaftsgeldWoche.Text = Format(d * 7, "0.00")
            txtMutterschaftsgeldMonat.Text = Format(d * 30, "0.00")

            ' Period total for the number of days in spTage, e.g. 13 * 99 = 1287.00.
            txtMutterschaftsgeldTage.Text = Format((d * Convert.ToDouble(spTage.Value)), "0.00")


            ' Private insurance overrides the monthly amount with the fixed 210.00 regardless of
            ' pay, and limits the period total to that same figure.
            If rbPrivat.Checked = True Then
                txtMutterschaftsgeldMonat.Text = Format(PRIVAT_MAX, "0.00")


                ' Compares the already formatted text, so 1287.00 is replaced by 210.00 while a
                ' smaller total is kept.
                If Convert.ToDouble(txtMutterschaftsgeldTage.Text) > PRIVAT_MAX Then
                    txtMutterschaftsgeldTage.Text = Format(PRIVAT_MAX, "0.00")
                End If
            End If

            ' The excess rows are computed from the uncapped difference and are not affected by
            ' the private branch.
            txtZuschussTag.Text = Format(dblDifferenz, "0.00")
            txtZuschussWoche.Text = Format(dblDifferenz * 7, "0.00")
            txtZuschussMonat.Text = Format(dblDifferenz * 30, "0.00")

            txtZuschussTage.Text = Format((dblDifferenz * Convert.ToDouble(spTage.Value)), "0.00")

            ' Totals are summed from the displayed text, so they include the two-decimal rounding
            ' and the private overrides; with the example, 13.00 + 87.00 = 100.00 per day.
            txtLeistungenTag.Text = Format(Convert.ToDouble(txtMutterschaftsgeldTag.Text) + Convert.ToDouble(txtZuschussTag.Text), "0.00")
            txtLeistungenWoche.Text = Format(Convert.ToDouble(txtMutterschaftsgeldWoche.Text) + Convert.ToDouble(txtZuschussWoche.Text), "0.00")
            txtLeistungenMonat.Text = Format(Convert.ToDouble(txtMutterschaftsgeldMonat.Text) + Convert.ToDouble(txtZuschussMonat.Text), "0.00")

            txtLeistungenTage.Text = Format(Convert.ToDouble(txtMutterschaftsgeldTage.Text) + Convert.ToDouble(txtZuschussTage.Text), "0.00")


            ' The U2 rows show the same strings as the excess rows.
            txtU2Tag.Text = txtZuschussTag.Text
            txtU2Woche.Text = txtZuschussWoche.Text
            txtU2Monat.Text = txtZuschussMonat.Text
            txtU2Tage.Text = txtZuschussTage.Text
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes a new file holding only the root element, then reopens it to append this form's
    ''' values, so each save replaces the whole file.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim pfad As String = PfadMerker
        Dim file As IO.StreamWriter
        Dim xmlWriter As Xml.XmlTextWriter

        Try
            ' The StreamWriter overwrites any existing file at the path.
            file = New IO.StreamWriter(pfad)

            xmlWriter = New Xml.XmlTextWriter(file)
            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()
        Catch ex As IO.DirectoryNotFoundException
            ' A missing folder is created and the same write is attempted once more.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(pfad))

            file = New IO.StreamWriter(pfad)
            xmlWriter = New Xml.XmlTextWriter(file)
            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()
        Finally
            ' Runs after either branch and loads what was just written so the form element can be
            ' appended under its root; the resolver is cleared so loading fetches no external
            ' resources.
            Dim Document As New Xml.XmlDocument
            Document.XmlResolver = Nothing
            Document.Load(pfad)

            Dim frmMutterschaftsgeld As Xml.XmlElement
            frmMutterschaftsgeld = Document.CreateElement("frmMutterschaftsgeld")

            Dim xmlElement As Xml.XmlElement
            ' Elements are named after the controls, and upLesenXml looks them up by those same
            ' names, so renaming a control breaks restoring older files.
            xmlElement = Document.CreateElement(cbBemessungszeitraum.Name)
            ' Integer and Boolean values are converted implicitly to text, booleans as "True" or
            ' "False".
            xmlElement.InnerText = cbBemessungszeitraum.SelectedIndex
            frmMutterschaftsgeld.AppendChild(xmlElement)

            xmlElement = Document.CreateElement(itxtEntgelt.Name)
            xmlElement.InnerText = itxtEntgelt.Text
            frmMutterschaftsgeld.AppendChild(xmlElement)

            xmlElement = Document.CreateElement(rbGesetzlich.Name)
            xmlElement.InnerText = rbGesetzlich.Checked
            frmMutterschaftsgeld.AppendChild(xmlElement)

            xmlElement = Document.CreateElement(spTage.Name)
            xmlElement.InnerText = spTage.Value
            frmMutterschaftsgeld.AppendChild(xmlElement)

            xmlElement = Nothing
            ' Added as a child of the root written above.
            Document.DocumentElement.AppendChild(frmMutterschaftsgeld)

            Document.Save(pfad)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the saved inputs; each assignment fires that control's change event, so Ausgabe
    ''' runs again after each field.
    ''' </summary>
    Public Overrides Sub upLesenXml()
        Dim pfad As String = PfadMerker
        Dim xmlDocument As New Xml.XmlDocument
        xmlDocument.XmlResolver = Nothing
        ' Fields are restored in order, and a missing element causes an exception caught by the
        ' general handler, leaving the later fields unchanged.
        Try
            xmlDocument.Load(pfad)

            ' The "//" path matches the first element of that name anywhere in the file; the text
            ' is converted implicitly back to an integer.
            Me.cbBemessungszeitraum.SelectedIndex = _
                xmlDocument.SelectSingleNode("//" & cbBemessungszeitraum.Name).InnerText

            Me.itxtEntgelt.Text = _
                xmlDocument.SelectSingleNode("//" & itxtEntgelt.Name).InnerText

            rbGesetzlich.Checked = _
                xmlDocument.SelectSingleNode("//" & rbGesetzlich.Name).InnerText

            ' The right side is a comparison, so rbPrivat is set to the opposite of rbGesetzlich.
            rbPrivat.Checked = rbGesetzlich.Checked = False

            spTage.Value = _
                xmlDocument.SelectSingleNode("//" & spTage.Name).InnerText
        Catch ex As IO.DirectoryNotFoundException
            ' Without a saved file the combo falls back to index 0 so the divisor lookup has a
            ' valid index.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(pfad))
            Me.cbBemessungszeitraum.SelectedIndex = 0
        Catch ex As IO.FileNotFoundException
            Me.cbBemessungszeitraum.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation and restores the defaults used by the constructor.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim res = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, clMain.Programmname)

        If res = vbNo Then
            Exit Sub
        End If

        Me.cbBemessungszeitraum.SelectedIndex = 0
        rbGesetzlich.Checked = True
        Me.itxtEntgelt.Text = String.Empty
        spTage.Value = 99

        Me.cbBemessungszeitraum.Focus()

        ' Called directly because when every value already equals its default, no change event
        ' fires and the outputs would not be refreshed.
        Ausgabe()
    End Sub

    Private Sub cbBemessungszeitraum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBemessungszeitraum.SelectedIndexChanged
        Ausgabe()
    End Sub

    Private Sub itxtEntgelt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtEntgelt.TextChanged
        Ausgabe()
    End Sub

    Private Sub rbGesetzlich_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbGesetzlich.CheckedChanged
        Ausgabe()
    End Sub

    Private Sub rbPrivat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPrivat.CheckedChanged
        Ausgabe()
    End Sub

    Private Sub spTage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles spTage.ValueChanged
        Ausgabe()
    End Sub

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Index 0 and 99 days give Ausgabe a valid divisor and period before the user enters anything.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.cbBemessungszeitraum.SelectedIndex = 0
        Me.spTage.Value = 99
    End Sub

#End Region

    ''' <summary>
    ''' Builds the window title and passes the form to Menü.
    ''' </summary>
    Private Sub frmMutterschaftsgeld_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Mutterschaftsgeld - " & clMain.Programmname & " - " & clMain.Verlagsname
        Menü(Me)
    End Sub
    ''' <summary>
    ''' Draws one page from the current label and text box contents, with each block separated by
    ''' multiples of one text line height.
    ''' </summary>
    Public Overrides Sub Seite_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim ySpace As Single

        Dim PrintArea As Rectangle = e.MarginBounds

        'Druckposition definieren
        Dim linksRechts As Single

        Dim linksMitte As Single

        Dim rechtsMitte As Single

        Dim rechtsLinksRechts As Single

        Dim rechtsMitteRechts As Single

        Dim rechtsRechtsRechts As Single

        Dim rechtsAußen As Single


        ' One line height of the bold font, measured on "Wg" to cover ascenders and descenders.
        ySpace = e.Graphics.MeasureString("Wg", Fett, 0, Style1).Height


        ' Only the left edge follows the margins; rechtsMitte is a fixed page coordinate.
        linksRechts = PrintArea.X
        linksMitte = linksRechts + 40
        rechtsMitte = 470
        rechtsLinksRechts = 250
        rechtsMitteRechts = 410
        rechtsRechtsRechts = 560
        rechtsAußen = 720

        Dim TabStop() As Single = {125}
        ' Far alignment makes the value columns end at rechtsMitte.
        Style1.Alignment = StringAlignment.Far
        Style1.SetTabStops(0, TabStop)
        Style2.Alignment = StringAlignment.Near
        Style2.SetTabStops(0, TabStop)
        Style3.Alignment = StringAlignment.Center
        Style3.SetTabStops(0, TabStop)


        '  Überschrift
        e.Graphics.DrawString("Mutterschaftsgeld", _
                              Überschrift, _
                              Brushes.Black, _
                              PrintArea, _
                              Style2)

        'Linie drucken
        PrintArea.Y += ySpace * 2
        e.Graphics.DrawLine(Pens.Black, PrintArea.X, PrintArea.Y, e.MarginBounds.Right, PrintArea.Y)

        PrintArea.Y += ySpace * 3
        e.Graphics.DrawString("Angaben:", _
                             Fett, _
                             Brushes.Black, _
                             PrintArea, _
                             Style2)

        PrintArea.Y += ySpace * 2
        e.Graphics.DrawString(lblBemessungszeitraum.Text, _
                           Normal, _
                           Brushes.Black, _
                           PrintArea, _
                           Style2)

        ' Drawn on the same Y as the label, so label and value share a line.
        e.Graphics.DrawString(cbBemessungszeitraum.SelectedItem, _
                           Normal, _
                           Brushes.Black, _
                           rechtsMitte, _
                           PrintArea.Y, _
                           Style1)

        PrintArea.Y += ySpace * 2
        e.Graphics.DrawString(lblEntgelt.Text, _
                           Normal, _
                           Brushes.Black, _
                           PrintArea, _
                           Style2)

        ' BETRAG turns the pay text into a number that is then printed in currency format.
        e.Graphics.DrawString(Format(clMain.BETRAG(itxtEntgelt.Text), "Currency"), _
                           Normal, _
                           Brushes.Black, _
                           rechtsMitte, _
                           PrintArea.Y, _
                           Style1)

        PrintArea.Y += ySpace * 2
        e.Graphics.DrawString(lblKrankenversicherung.Text, _
                           Normal, _
                           Brushes.Black, _
                           PrintArea, _
                           Style2)

        If rbGesetzlich.Checked = True Then
            e.Graphics.DrawString(rbGesetzlich.Text, _
                               Normal, _
                               Brushes.Black, _
                               rechtsMitte, _
                               PrintArea.Y, _
                               Style1)

        Else
            e.Graphics.DrawString(rbPrivat.Text, _
                              Normal, _
                              Brushes.Black, _
                              rechtsMitte, _
                              PrintArea.Y, _
                              Style1)

        End If


        PrintArea.Y += ySpace * 2
        e.Graphics.DrawString(lblAusgabezeitraum.Text, _
                           Normal, _
                           Brushes.Black, _
                           PrintArea, _
                           Style2)

        e.Graphics.DrawString(spTage.Value & " Tage", _
                           Normal, _
                           Brushes.Black, _
                           rechtsMitte, _
                           PrintArea.Y, _
                           Style1)

        PrintArea.Y += ySpace * 2
        e.Graphics.DrawString("Ergebnis:", _
                            Fett, _
                            Brushes.Black, _
                            PrintArea, _
                            Style2)

        PrintArea.Y += ySpace * 2
        ' Spaces position the column headings over the value columns below; the alignment depends
        ' on the widths of the font's characters.
        e.Graphics.DrawString(Space(61) & lblMonat.Text & Space(21) & lblWoche.Text & Space(26) & lbltag.Text & Space(19) & lblVariabel.Text, _
                                Fett, _
                                Brushes.Black, _
                                PrintArea, _
                                Style2)

        PrintArea.Y += ySpace * 2

        e.Graphics.DrawString(lblMutterschaftsgeld.Text, _
                           Normal, _
                           Brushes.Black, _
                           PrintArea, _
                           Style2)

        ' Column order is month, week, day, period, matching the heading line.
        e.Graphics.DrawString(Space(40) & _
                              pEuro(BETRAG(txtMutterschaftsgeldMonat.Text)) & Space(2) & _
                              pEuro(BETRAG(txtMutterschaftsgeldWoche.Text)) & Space(2) & _
                              pEuro(BETRAG(txtMutterschaftsgeldTag.Text)) & Space(2) & _
                              pEuro(BETRAG(txtMutterschaftsgeldTage.Text)), _
                              Normal, _
                              Brushes.Black, _
                              PrintArea, _
                              Style2)

        PrintArea.Y += ySpace * 2
        e.Graphics.DrawString(lblAGZuschuss.Text, _
                           Normal, _
                           Brushes.Black, _
                           PrintArea, _
                             Style2)

        e.Graphics.DrawString(Space(40) & _
                              pEuro(BETRAG(txtZuschussMonat.Text)) & Space(2) & _
                              pEuro(BETRAG(txtZuschussWoche.Text)) & Space(2) & _
                              pEuro(BETRAG(txtZuschussTag.Text)) & Space(2) & _
                              pEuro(BETRAG(txtZuschussTage.Text)), _
                                Normal, _
                                Brushes.Black, _
                                PrintArea, _
                                Style2)

        PrintArea.Y += ySpace * 2
        e.Graphics.DrawString(lblGesamt.Text, _
                           Normal, _
                           Brushes.Black, _
                           PrintArea, _
                           Style2)

        e.Graphics.DrawString(Space(40) & _
                              pEuro(BETRAG(txtLeistungenMonat.Text)) & Space(2) & _
                              pEuro(BETRAG(txtLeistungenWoche.Text)) & Space(2) & _
                              pEuro(BETRAG(txtLeistungenTag.Text)) & Space(2) & _
                              pEuro(BETRAG(txtLeistungenTage.Text)), _
                              Normal, _
                              Brushes.Black, _
                              PrintArea, _
                              Style2)

        PrintArea.Y += ySpace * 2
        e.Graphics.DrawString(lblU2.Text, _
                           Normal, _
                           Brushes.Black, _
                           PrintArea, _
                           Style2)

        e.Graphics.DrawString(Space(40) & _
                              pEuro(BETRAG(txtU2Monat.Text)) & Space(2) & _
                              pEuro(BETRAG(txtU2Woche.Text)) & Space(2) & _
                              pEuro(BETRAG(txtU2Tag.Text)) & Space(2) & _
                              pEuro(BETRAG(txtU2Tage.Text)), _
                              Normal, _
                              Brushes.Black, _
                              PrintArea, _
                              Style2)

        'Fußleiste
        PrintArea.Y = e.MarginBounds.Bottom - ySpace * 4

        ' The footer is placed four line heights above the bottom margin, independent of how far
        ' the body reached.
        e.Graphics.DrawLine(Pens.Black, PrintArea.X, PrintArea.Y, e.MarginBounds.Right, PrintArea.Y)
        PrintArea.Y += ySpace
        e.Graphics.DrawString(Chr(169) & " ALLEVIO Verlag", Klein, Brushes.Black, PrintArea, Style2)

        PrintArea.Y += ySpace
        ' Program name followed by the current date and time of printing.
        e.Graphics.DrawString(clMain.Programmname & " " & _
                                   Now, Klein, Brushes.Black, _
                                   PrintArea, _
                                   Style2)

    End Sub

End Class
