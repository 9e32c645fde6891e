''' <summary>
''' A form that works out yearly amounts for two child allowances and for child benefit for up to
''' four children. The year and eight month counts come from spin boxes. Kinderausgabe looks up the
''' monthly amounts for the year, multiplies them by the month counts and writes every result into
''' text boxes. Those text boxes are the shared state: later steps parse them back, and the print
''' routine reads them. Every ValueChanged or KeyUp on an input, and every activation of the form,
''' recalculates. Save and load store the year and the eight counts as XML at PfadMerker. Reset and
''' the space key set the counts back to zero.
''' </summary>
Public Class frmFamilienleistungsausgleich


#Region "Eigene Funktionen"
    ''' <summary>
    ''' berechnen
    ''' </summary>
    Private Sub Kinderausgabe()
        ' The steps depend on their order because each one parses the text that an earlier step
        ' just wrote. Any exception, such as CDbl failing to parse a box, stops the work silently,
        ' and the remaining boxes keep their old values.
        Try
            ' JAHR is shared state set here, and every lookup below reads it.
            JAHR = CInt(sbJahr.Value)

            ' The earnings-limit label, currency label and box are shown only for years before
            ' 2012. The value itself is still written at the end for every year.
            lblEigenverdienstgrenze.Visible = JAHR < 2012
            lblEigenverdienstgrenzeWährung.Visible = JAHR < 2012
            txtEigenverdienstgrenze.Visible = JAHR < 2012

            txtKinderFBMonatG.Text = KinderFB(JAHR)
            ' The half-rate monthly amount is the full amount divided by two. For example, 100
            ' from KinderFB gives 100 in the G box and 50 in the H box.
            txtKinderFBMonatH.Text = KinderFB(JAHR) / 2
            ' Each year total is the monthly text times its month count, parsed back with CDbl
            ' under the current culture. For example, 100 × 12 = 1200 and 50 × 6 = 300, so the
            ' total box shows 1500.
            txtKinderFBVZG.Text = CDbl(txtKinderFBMonatG.Text) * CDbl(sbKinderFBMonateG.Value)
            txtKinderFBVZH.Text = CDbl(txtKinderFBMonatH.Text) * CDbl(sbKinderFBMonateH.Value)
            txtKinderFBVZGesamt.Text = CDbl(txtKinderFBVZG.Text) + CDbl(txtKinderFBVZH.Text)

            txtBetreuFBMonatG.Text = BetreuFB(JAHR)
            txtBetreuFBMonatH.Text = BetreuFB(JAHR) / 2
            txtBetreuFBVZG.Text = CDbl(txtBetreuFBMonatG.Text) * CDbl(sbBetreuFBMonateG.Value)
            txtBetreuFBVZH.Text = CDbl(txtBetreuFBMonatH.Text) * CDbl(sbBetreuFBMonateH.Value)
            txtBetreuFBVZGesamt.Text = CDbl(txtBetreuFBVZG.Text) + CDbl(txtBetreuFBVZH.Text)

            ' Both allowance totals go through BETRAG before they are added, so this sum is formed
            ' differently from the other totals.
            txtSummeKinderFBBetreuFB.Text = BETRAG(txtKinderFBVZGesamt.Text) + BETRAG(txtBetreuFBVZGesamt.Text)
            ' There is one monthly child-benefit amount per child rank for the year; the fourth
            ' one stands for the fourth and every later child.
            txtKiGeldMonat1.Text = Kindergeld1(JAHR)
            txtKiGeldMonat2.Text = Kindergeld2(JAHR)
            txtKiGeldMonat3.Text = Kindergeld3(JAHR)
            txtKiGeldMonat4.Text = Kindergeld4(JAHR)

            ' Each rank's monthly amount is multiplied by its own month count, and the next line
            ' adds up all four results.
            txtKiGeldVZ1.Text = CDbl(txtKiGeldMonat1.Text) * CDbl(sbKiGeldMonate1.Value)
            txtKiGeldVZ2.Text = CDbl(txtKiGeldMonat2.Text) * CDbl(sbKiGeldMonate2.Value)
            txtKiGeldVZ3.Text = CDbl(txtKiGeldMonat3.Text) * CDbl(sbKiGeldMonate3.Value)
            txtKiGeldVZ4.Text = CDbl(txtKiGeldMonat4.Text) * CDbl(sbKiGeldMonate4.Value)
            txtKiGeldVZGesamt.Text = CDbl(txtKiGeldVZ1.Text) + CDbl(txtKiGeldVZ2.Text) + CDbl(txtKiGeldVZ3.Text) + CDbl(txtKiGeldVZ4.Text)

            ' This runs last, so any earlier failure leaves the earnings-limit box unchanged.
            txtEigenverdienstgrenze.Text = Eigenverdienst(JAHR)
        Catch ex As Exception
            ' Errors are swallowed without a message; the form simply shows partly updated
            ' results.
            Exit Sub
        End Try
    End Sub

#End Region


#Region "Überschreibungen"


#Region "Menü - Programm"


#Region "Zurücksetzen"
    ''' <summary>
    ''' Asks for confirmation, then zeroes all eight month counts and sets the year to MaxJahr. Each
    ''' assignment that changes a value fires ValueChanged and triggers a recalculation.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim rep As Object
        rep = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, Programmname)

        ' Only No cancels; the dialog offers just Yes and No, so every other answer goes ahead
        ' with the reset.
        If rep = MsgBoxResult.No Then
            Exit Sub
        End If

        sbKinderFBMonateG.Value = 0
        sbKinderFBMonateH.Value = 0
        sbBetreuFBMonateG.Value = 0
        sbBetreuFBMonateH.Value = 0
        sbKiGeldMonate1.Value = 0
        sbKiGeldMonate2.Value = 0
        sbKiGeldMonate3.Value = 0
        sbKiGeldMonate4.Value = 0
        ' The year is set last. If it is already MaxJahr, no year event fires, but the count
        ' changes above have already recalculated.
        sbJahr.Value = MaxJahr

        lblStatus.Text = ""
        ' The status text is cleared and focus goes back to the year box so the user can continue
        ' from there.
        sbJahr.Focus()
    End Sub
#End Region

#Region "Laden"
    ''' <summary>
    ''' Restores the year and eight counts from the XML file at PfadMerker. Each //Name XPath
    ''' matches the first such element anywhere in the document, and its text converts implicitly to
    ''' the control value. The year is read first.
    ''' </summary>
    Public Overrides Sub upLesenXml()
        Dim pfad = PfadMerker
        Dim doc As New System.Xml.XmlDocument()

        Try
            ' A missing directory or file raises a specific exception here, and one of the
            ' handlers below catches it.
            doc.Load(pfad)

            ' Each assignment that changes a value fires ValueChanged, so the form recalculates
            ' after every field.
            sbJahr.Value = doc.SelectSingleNode("//Jahr").InnerText
            sbKinderFBMonateG.Value = doc.SelectSingleNode("//KinderFBGanz").InnerText
            sbKinderFBMonateH.Value = doc.SelectSingleNode("//KinderFBHalb").InnerText
            sbBetreuFBMonateG.Value = doc.SelectSingleNode("//BetreuFBGanz").InnerText
            sbBetreuFBMonateH.Value = doc.SelectSingleNode("//BetreuFBHalb").InnerText
            sbKiGeldMonate1.Value = doc.SelectSingleNode("//KiGeld1").InnerText
            sbKiGeldMonate2.Value = doc.SelectSingleNode("//KiGeld2").InnerText
            sbKiGeldMonate3.Value = doc.SelectSingleNode("//KiGeld3").InnerText
            sbKiGeldMonate4.Value = doc.SelectSingleNode("//KiGeld4").InnerText

        Catch ex As System.IO.DirectoryNotFoundException
            ' Creating the directory now lets the next save write there. The year falls back to
            ' the newest year.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(pfad))
            sbJahr.Value = MaxJahr
        Catch ex As System.IO.FileNotFoundException
            ' With no saved file, the form starts at the newest year and keeps the current counts.
            sbJahr.Value = MaxJahr
        Catch ex As Exception
            ' Any other failure, such as a missing element or a value out of range, sets the year
            ' to MaxJahr. Counts assigned before the failure stay in place.
            sbJahr.Value = MaxJahr
        End Try
    End Sub
#End Region

#Region "Speichern"
    ''' <summary>
    ''' Writes the file in two stages. First it overwrites pfad with an XML document holding only an
    ''' empty root named ProgrammnameSpeichern. Then the Finally block reloads it, appends a
    ''' frmFamilienleistungsausgleich node with nine children and saves. The child names must match
    ''' the XPaths in upLesenXml.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim pfad = PfadMerker
        Dim stream As System.IO.StreamWriter
        Dim xmlWriter As System.Xml.XmlTextWriter
        Try
            stream = New System.IO.StreamWriter(pfad)
            xmlWriter = New System.Xml.XmlTextWriter(stream)
            xmlWriter.WriteStartDocument()
            ' The root element's name comes from ProgrammnameSpeichern, and the second stage
            ' appends to it through DocumentElement.
            xmlWriter.WriteStartElement(ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()
        Catch ex As System.IO.DirectoryNotFoundException
            ' When the directory is missing, it is created and the file is opened and closed once.
            ' Then the empty root document is written again, as in the Try block.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(pfad))
            stream = New System.IO.StreamWriter(pfad)
            xmlWriter = New System.Xml.XmlTextWriter(stream)
            xmlWriter.Close()


            stream = New System.IO.StreamWriter(pfad)
            xmlWriter = New System.Xml.XmlTextWriter(stream)
            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()
        Finally
            ' neues XMLdokument
            Dim doc As New System.Xml.XmlDocument
            ' Finally runs after both the normal path and the directory catch, so in both cases
            ' the node is added to the freshly written root.
            doc.Load(pfad)

            Dim neuesKnoten As System.Xml.XmlElement
            ' Reading uses //-paths, so this node's name and nesting do not affect loading; only
            ' the child element names do.
            neuesKnoten = doc.CreateElement("frmFamilienleistungsausgleich")

            Dim temp, temp1, temp2, temp3, temp4, temp5, temp6, temp7, temp8 As System.Xml.XmlElement

            With neuesKnoten
                temp = doc.CreateElement("Jahr")
                ' Each control value becomes text through implicit conversion, and upLesenXml
                ' converts that text back to a value.
                temp.InnerText = sbJahr.Value
                neuesKnoten.AppendChild(temp)

                temp1 = doc.CreateElement("KinderFBGanz")
                temp1.InnerText = sbKinderFBMonateG.Value
                neuesKnoten.AppendChild(temp1)

                temp2 = doc.CreateElement("KinderFBHalb")
                temp2.InnerText = sbKinderFBMonateH.Value
                neuesKnoten.AppendChild(temp2)

                temp3 = doc.CreateElement("BetreuFBGanz")
                temp3.InnerText = sbBetreuFBMonateG.Value
                neuesKnoten.AppendChild(temp3)

                temp4 = doc.CreateElement("BetreuFBHalb")
                temp4.InnerText = sbBetreuFBMonateH.Value
                neuesKnoten.AppendChild(temp4)

                temp5 = doc.CreateElement("KiGeld1")
                temp5.InnerText = sbKiGeldMonate1.Value
                neuesKnoten.AppendChild(temp5)

                temp6 = doc.CreateElement("KiGeld2")
                temp6.InnerText = sbKiGeldMonate2.Value
                neuesKnoten.AppendChild(temp6)

                temp7 = doc.CreateElement("KiGeld3")
                temp7.InnerText = sbKiGeldMonate3.Value
                neuesKnoten.AppendChild(temp7)

                temp8 = doc.CreateElement("KiGeld4")
                temp8.InnerText = sbKiGeldMonate4.Value
                neuesKnoten.AppendChild(temp8)
            End With

            ' neuesKnoten einhängen
            doc.DocumentElement.AppendChild(neuesKnoten)
            ' Saving overwrites the file written in the first stage with the full document.
            doc.Save(pfad)
        End Try
    End Sub
#End Region


#End Region

#End Region

#Region "Ereignisse"
    ''' <summary>
    ''' The year and every month count recalculate on ValueChanged, and each count also recalculates
    ''' on KeyUp so keyboard input updates the results.
    ''' </summary>
    Private Sub sbJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbJahr.ValueChanged
        Kinderausgabe()
    End Sub
    Private Sub sbKinderFBMonateG_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sbKinderFBMonateG.KeyUp
        Kinderausgabe()
    End Sub
    Private Sub sbKinderFBMonateG_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKinderFBMonateG.ValueChanged
        Kinderausgabe()
    End Sub
    Private Sub sbKinderFBMonateH_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sbKinderFBMonateH.KeyUp
        Kinderausgabe()
    End Sub
    Private Sub sbKinderFBMonateH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKinderFBMonateH.ValueChanged
        Kinderausgabe()
    End Sub
    Private Sub sbBetreuFBMonateG_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sbBetreuFBMonateG.KeyUp
        Kinderausgabe()
    End Sub
    Private Sub sbBetreuFBMonateG_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbBetreuFBMonateG.ValueChanged
        Kinderausgabe()
    End Sub
    Private Sub sbBetreuFBMonateH_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sbBetreuFBMonateH.KeyUp
        Kinderausgabe()

    End Sub
    Private Sub sbBetreuFBMonateH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbBetreuFBMonateH.ValueChanged
        Kinderausgabe()

    End Sub
    Private Sub sbKiGeldMonate1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sbKiGeldMonate1.KeyUp
        Kinderausgabe()
    End Sub
    Private Sub sbKiGeldMonate1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKiGeldMonate1.ValueChanged
        Kinderausgabe()
    End Sub
    Private Sub sbKiGeldMonate2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sbKiGeldMonate2.KeyUp
        Kinderausgabe()
    End Sub
    Private Sub sbKiGeldMonate2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKiGeldMonate2.ValueChanged
        Kinderausgabe()
    End Sub
    Private Sub sbKiGeldMonate3_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sbKiGeldMonate3.KeyUp
        Kinderausgabe()
    End Sub
    Private Sub sbKiGeldMonate3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKiGeldMonate3.ValueChanged
        Kinderausgabe()
    End Sub
    Private Sub sbKiGeldMonate4_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sbKiGeldMonate4.KeyUp
        Kinderausgabe()
    End Sub
    Private Sub sbKiGeldMonate4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKiGeldMonate4.ValueChanged
        Kinderausgabe()
    End Sub
    ''' <summary>
    ''' The year maximum is reapplied and the results are recomputed each time the form becomes
    ''' active.
    ''' </summary>
    Private Sub frmFamilienleistungsausgleich_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        sbJahr.Maximum = MaxJahr
        Kinderausgabe()
    End Sub
    Private Sub frmFamilienleistungsausgleich_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+Space starts the reset with its confirmation dialog. And on two Booleans acts as a
        ' logical and here.
        If e.Alt And e.KeyCode = Keys.Space Then upZurücksetzen()
    End Sub
    ''' <summary>
    ''' A plain space zeroes the eight month counts at once, with no confirmation, and leaves the
    ''' year unchanged.
    ''' </summary>
    Private Sub frmFamilienleistungsausgleich_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If CStr(e.KeyChar) = " " Then
            sbKinderFBMonateG.Value = 0
            sbKinderFBMonateH.Value = 0
            sbBetreuFBMonateG.Value = 0
            sbBetreuFBMonateH.Value = 0
            sbKiGeldMonate1.Value = 0
            sbKiGeldMonate2.Value = 0
            sbKiGeldMonate3.Value = 0
            sbKiGeldMonate4.Value = 0
        End If
    End Sub
    Private Sub frmFamilienleistungsausgleich_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Builds the menu and sets the window title from the shared program and publisher names.
        Menü(Me)
        Me.Text = "Familienleistungsausgleich - " & Programmname & " - " & Verlagsname
        ' Maximum is raised before Value is set so that the assignment stays within the allowed
        ' range. The year change then triggers the first calculation.
        sbJahr.Maximum = MaxJahr
        sbJahr.Value = MaxJahr
    End Sub
#End Region

#Region "Drucken"
    ''' <summary>
    ''' Prints a single page from the text boxes filled by Kinderausgabe, so it shows the last
    ''' computed values. Rows move down by multiples of teiler, the height of "Wg" in the bold font.
    ''' Columns are lined up by padding with Space(n) rather than by measuring.
    ''' </summary>
    Public Overrides Sub Seite_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim teiler As Single
        Dim boundsFull As System.Drawing.Rectangle = e.MarginBounds
        teiler = e.Graphics.MeasureString("Wg", Drucken.Fettg, 0, Drucken.Style1).Height
        Dim pTabSetups(0) As Single
        ' Each of the three styles gets one tab stop at 125 plus its own alignment. Style3 centres
        ' the column headers, and Style2 left-aligns labels and values.
        pTabSetups(0) = 125
        Drucken.Style1.Alignment = StringAlignment.Far
        Drucken.Style1.SetTabStops(0, pTabSetups)
        Drucken.Style2.Alignment = StringAlignment.Near
        Drucken.Style2.SetTabStops(0, pTabSetups)
        Drucken.Style3.Alignment = StringAlignment.Center
        Drucken.Style3.SetTabStops(0, pTabSetups)
        ' Seitenüberschrift
        e.Graphics.DrawString("Familienleistungsausgleich " & CStr(sbJahr.Value), Drucken.Überschrift, Brushes.Black, boundsFull, Drucken.Style2)

        ' Linie unter Überschrift ziehen
        boundsFull.Y += (teiler * 2)
        ' The rule runs from the left margin to the right margin at the current Y.
        e.Graphics.DrawLine(Pens.Black, boundsFull.X, boundsFull.Y, e.MarginBounds.Right, boundsFull.Y)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Kinderfreibetrag:", Drucken.Fettg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        ' The header row is centred, and its spaces place the three column titles over the value
        ' columns below.
        e.Graphics.DrawString(Space(36) & "Zahl der Monate" & Space(16) & "Monatsbetrag" & Space(19) & "Betrag im VZ", Drucken.Fettg, Brushes.Black, boundsFull, Drucken.Style3)
        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Ganzer Betrag:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        ' A value row is one padded string holding the month count, the monthly amount and the
        ' year amount, drawn over the same bounds as the label.
        e.Graphics.DrawString(Space(39) & Drucken.FormatNumber(sbKinderFBMonateG.Value) & Space(21) & Drucken.pEuro(txtKinderFBMonatG.Text) & Space(10) & Drucken.pEuro(txtKinderFBVZG.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Halber Betrag:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(39) & Drucken.FormatNumber(sbKinderFBMonateH.Value) & Space(21) & Drucken.pEuro(txtKinderFBMonatH.Text) & Space(10) & Drucken.pEuro(txtKinderFBVZH.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Gesamtbetrag:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        ' Space(119) moves the total under the year-amount column.
        e.Graphics.DrawString(Space(119) & Drucken.pEuro(txtKinderFBVZGesamt.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        ' A gap of three line heights separates sections; ordinary rows use two.
        boundsFull.Y += (teiler * 3)
        e.Graphics.DrawString("Freibetrag für Betreuung und Erziehung oder Ausbildung:", Drucken.Fettg, Brushes.Black, boundsFull, Drucken.Style2)
        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString(Space(36) & "Zahl der Monate" & Space(16) & "Monatsbetrag" & Space(19) & "Betrag im VZ", Drucken.Fettg, Brushes.Black, boundsFull, Drucken.Style3)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Ganzer Betrag:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(39) & Drucken.FormatNumber(sbBetreuFBMonateG.Value) & Space(21) & Drucken.pEuro(txtBetreuFBMonatG.Text) & Space(10) & Drucken.pEuro(txtBetreuFBVZG.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Halber Betrag:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(39) & Drucken.FormatNumber(sbBetreuFBMonateH.Value) & Space(21) & Drucken.pEuro(txtBetreuFBMonatH.Text) & Space(10) & Drucken.pEuro(txtBetreuFBVZH.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Gesamtbetrag:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(119) & Drucken.pEuro(txtBetreuFBVZGesamt.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Summe aus Kinderfreibetrag und Freibetrag für Betreuung", Drucken.Kursivg, Brushes.Black, boundsFull, Drucken.Style2)
        ' The two-line label moves down by only one line height, and the sum is printed on its
        ' second line.
        boundsFull.Y += (teiler)
        e.Graphics.DrawString("und Erziehung oder Ausbildung:", Drucken.Kursivg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(119) & Drucken.pEuro(txtSummeKinderFBBetreuFB.Text), Drucken.Kursivg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 3)
        e.Graphics.DrawString("Kindergeld:", Drucken.Fettg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString(Space(36) & "Zahl der Monate" & Space(16) & "Monatsbetrag" & Space(19) & "Betrag im VZ", Drucken.Fettg, Brushes.Black, boundsFull, Drucken.Style3)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Erstes Kind:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(39) & Drucken.FormatNumber(sbKiGeldMonate1.Value) & Space(21) & Drucken.pEuro(txtKiGeldMonat1.Text) & Space(10) & Drucken.pEuro(txtKiGeldVZ1.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Zweites Kind:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(39) & Drucken.FormatNumber(sbKiGeldMonate2.Value) & Space(21) & Drucken.pEuro(txtKiGeldMonat2.Text) & Space(10) & Drucken.pEuro(txtKiGeldVZ2.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Drittes Kind:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(39) & Drucken.FormatNumber(sbKiGeldMonate3.Value) & Space(21) & Drucken.pEuro(txtKiGeldMonat3.Text) & Space(10) & Drucken.pEuro(txtKiGeldVZ3.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Viertes und weitere Kinder:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(39) & Drucken.FormatNumber(sbKiGeldMonate4.Value) & Space(21) & Drucken.pEuro(txtKiGeldMonat4.Text) & Space(10) & Drucken.pEuro(txtKiGeldVZ4.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)


        boundsFull.Y += (teiler * 2)
        e.Graphics.DrawString("Gesamtbetrag:", Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)
        e.Graphics.DrawString(Space(119) & Drucken.pEuro(txtKiGeldVZGesamt.Text), Drucken.Normalg, Brushes.Black, boundsFull, Drucken.Style2)

        ' Endlinie setzen
        boundsFull.Y += (teiler * 2)
        ' The closing rule is placed at a fixed four line heights above the bottom margin,
        ' whatever the content above it.
        boundsFull.Y = e.MarginBounds.Bottom - (teiler * 4)
        e.Graphics.DrawLine(Pens.Black, boundsFull.X, boundsFull.Y, e.MarginBounds.Right, boundsFull.Y)

        ' Fußzeile
        boundsFull.Y += (teiler)
        ' The footer starts one line height below the rule, in the small font.
        e.Graphics.DrawString(Chr(169) & " ALLEVIO Verlag", Drucken.Klein, Brushes.Black, boundsFull, Drucken.Style2)

        boundsFull.Y += (teiler)
        ' The program name is followed by the current date and time from Now, formatted by the
        ' current culture.
        e.Graphics.DrawString(Programmname & " " & Now, Drucken.Klein, Brushes.Black, boundsFull, Drucken.Style2)
    End Sub
#End Region


End Class
