Imports System.IO
Imports System.Xml
Partial Public Class frmLStKlassenwahl
    Inherits Standartformular

#Region " Methoden-Überschreibungen "

    ''' <summary>
    ''' Asks for confirmation first, and answering No leaves every field untouched. Otherwise it
    ''' clears both partners' amount fields and restores the same defaults the standard-settings
    ''' loader falls back to: first entry in the state and health-insurance lists, index 1 in the
    ''' church-tax lists, statutory pension, no care surcharge and annual period.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim dr = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, clMain.Programmname)
        If dr = MsgBoxResult.No Then Exit Sub
        ' Each cleared text box and spinner raises its own change event, so WahlAusgabe can run
        ' several times during the reset while the inputs are only partly reset.
        itxtBrutto1.Text = ""
        itxtFreibetrag1.Text = ""
        itxtHinzu1.Text = ""
        itxtBrutto2.Text = ""
        itxtFreibetrag2.Text = ""
        itxtHinzu2.Text = ""
        sbKinder1.Value = 0
        sbKinder2.Value = 0

        SolidarityChurchTaxRadio.Checked = True
        rbJahr.Checked = True
        rbRVGesetzlich1.Checked = True
        rbRVGesetzlich2.Checked = True
        cbKrankenversicherung1.SelectedIndex = 0
        cbKrankenversicherung2.SelectedIndex = 0
        HealthSurchargeTextBox1.Text = ""
        HealthSurchargeTextBox2.Text = ""
        HealthInsuranceBox1.Text = ""
        HealthInsuranceBox2.Text = ""
        CareInsuranceNoRadio1.Checked = True
        CareInsuranceNoRadio2.Checked = True
        ' Index 1 rather than 0 matches the fallback in uplesenxmlStandard, so a reset and a
        ' missing settings file give the same church-tax choice.
        ChurchTaxCombo1.SelectedIndex = 1
        ChurchTaxCombo2.SelectedIndex = 1

        lblStatus.Text = ""
        cbBundesländer1.SelectedIndex = 0
        cbBundesländer2.SelectedIndex = 0

        itxtBrutto1.Focus()
        ' Runs once more after all defaults are set, so the output reflects the complete reset
        ' rather than the last field that happened to raise an event.
        WahlAusgabe()
    End Sub
    ''' <summary>
    ''' Restores a full form state from the file at PfadMerker, the same path upSpeichernXml writes.
    ''' Nodes are found by element name anywhere in the document ("//"), so nesting under the
    ''' frmLStKlassenwahl element written by the saver does not matter, and if a name occurs more
    ''' than once the first match wins.
    ''' </summary>
    Public Overrides Sub upLesenXml()
        Dim xmlPfad As String = PfadMerker
        Dim xmlDokument As New XmlDocument
        ' Disables resolution of external resources such as DTDs and entities while the file is
        ' loaded.
        xmlDokument.XmlResolver = Nothing
        Try
            xmlDokument.Load(xmlPfad)
            ' Two-way radio pairs are stored as the radio's own Text. A stored value equal to
            ' rbMonat.Text selects monthly, and any other value, including an empty one, selects
            ' annual. Changing a radio's caption therefore changes how saved files are read.
            If xmlDokument.SelectSingleNode("//Lohnzahlungszeitraum").InnerText = rbMonat.Text Then
                rbMonat.Checked = True
            Else
                rbJahr.Checked = True
            End If
            ' Steps run in file order. If a node is absent, SelectSingleNode returns Nothing and
            ' .InnerText throws, which lands in the general catch. Fields assigned before that
            ' point keep their loaded values, and the remaining ones keep whatever they held.
            cbBundesländer1.SelectedItem = xmlDokument.SelectSingleNode("//BundeslandEhefrau").InnerText
            itxtBrutto1.Text = xmlDokument.SelectSingleNode("//BruttolohnEhefrau").InnerText
            itxtFreibetrag1.Text = xmlDokument.SelectSingleNode("//FreibetragEhefrau").InnerText
            itxtHinzu1.Text = xmlDokument.SelectSingleNode("//HinzurechnungsbetragEhefrau").InnerText
            If xmlDokument.SelectSingleNode("//RentenversicherungEhefrau").InnerText = rbRVGesetzlich1.Text Then
                rbRVGesetzlich1.Checked = True
            Else
                rbRVPrivat1.Checked = True
            End If
            cbKrankenversicherung1.SelectedItem = xmlDokument.SelectSingleNode("//KrankenversicherungEhefrau").InnerText
            HealthInsuranceBox1.Text = xmlDokument.SelectSingleNode("//KrankenversicherungsbeiträgeEhefrau").InnerText
            If xmlDokument.SelectSingleNode("//PflegeversicherungszuschlagEhefrau").InnerText = CareInsuranceNoRadio1.Text Then
                CareInsuranceNoRadio1.Checked = True
            Else
                rbPVJa1.Checked = True
            End If
            ' CDec parses with the current culture, as does the implicit Decimal-to-String
            ' conversion in upSpeichernXml. A non-numeric value throws and ends in the general
            ' catch.
            sbKinder1.Value = CDec(xmlDokument.SelectSingleNode("//ZahlderKinderEhefrau").InnerText)
            ChurchTaxCombo1.SelectedItem = xmlDokument.SelectSingleNode("//KirchensteuerEhefrau").InnerText
            cbBundesländer2.SelectedItem = xmlDokument.SelectSingleNode("//BundeslandEhemann").InnerText
            itxtBrutto2.Text = xmlDokument.SelectSingleNode("//BruttolohnEhemann").InnerText
            itxtFreibetrag2.Text = xmlDokument.SelectSingleNode("//FreibetragEhemann").InnerText
            itxtHinzu2.Text = xmlDokument.SelectSingleNode("//HinzurechnungsbetragEhemann").InnerText
            If xmlDokument.SelectSingleNode("//RentenversicherungEhemann").InnerText = rbRVGesetzlich2.Text Then
                rbRVGesetzlich2.Checked = True
            Else
                rbRVPrivat2.Checked = True
            End If
            cbKrankenversicherung2.SelectedItem = xmlDokument.SelectSingleNode("//KrankenversicherungEhemann").InnerText
            HealthInsuranceBox2.Text = xmlDokument.SelectSingleNode("//KrankenversicherungsbeiträgeEhemann").InnerText
            If xmlDokument.SelectSingleNode("//PflegeversicherungszuschlagEhemann").InnerText = CareInsuranceNoRadio2.Text Then
                CareInsuranceNoRadio2.Checked = True
            Else
                rbPVJa2.Checked = True
            End If
            sbKinder2.Value = CDec(xmlDokument.SelectSingleNode("//ZahlderKinderEhemann").InnerText)
            ChurchTaxCombo2.SelectedItem = xmlDokument.SelectSingleNode("//KirchensteuerEhemann").InnerText
            ' Only the exact value "LSt" selects IncomeTaxRadio. The saver writes "LStSolZKiSt"
            ' for the other case, but any value besides "LSt" maps to SolidarityChurchTaxRadio.
            If xmlDokument.SelectSingleNode("//Ausgabeart").InnerText = "LSt" Then
                IncomeTaxRadio.Checked = True
            Else
                SolidarityChurchTaxRadio.Checked = True
            End If
            ' The supplementary contribution fields are read last, so a file without these two
            ' nodes still restores everything above before the exception is raised.
            HealthSurchargeTextBox1.Text = xmlDokument.SelectSingleNode("//KV-ZusatzbeitragEhefrau").InnerText
            HealthSurchargeTextBox2.Text = xmlDokument.SelectSingleNode("//KV-ZusatzbeitragEhemann").InnerText
        Catch ex As IO.DirectoryNotFoundException
            ' The missing folder is created here so a later save to the same path can succeed. The
            ' form then falls back to the monthly period and the first state entry in both lists.
            Directory.CreateDirectory(Path.GetDirectoryName(xmlPfad))
            rbMonat.Checked = True
            cbBundesländer1.SelectedIndex = 0
            cbBundesländer2.SelectedIndex = 0

        Catch ex As FileNotFoundException
            ' No saved file exists yet, so the form gets the same fallback without touching the
            ' file system.
            rbMonat.Checked = True
            cbBundesländer1.SelectedIndex = 0
            cbBundesländer2.SelectedIndex = 0

        Catch ex As Exception
            ' Any other failure, such as malformed XML, a missing node or a failed CDec, gets the
            ' same fallback, and the exception is swallowed without a message.
            rbMonat.Checked = True
            cbBundesländer1.SelectedIndex = 0
            cbBundesländer2.SelectedIndex = 0

        End Try
    End Sub
    ''' <summary>
    ''' Saves in two phases. The Try part overwrites the file at PfadMerker with an empty document
    ''' whose root element is named clMain.ProgrammnameSpeichern. The Finally part reloads that
    ''' file, appends one frmLStKlassenwahl element carrying the inputs as children, and saves
    ''' again. Element names written here are the ones upLesenXml searches for, so a rename must be
    ''' made in both places.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim xmlPfad As String = PfadMerker
        Dim xmlStreamSchreiber As StreamWriter
        Dim xmlTextSchreiber As XmlTextWriter
        Try
            ' StreamWriter truncates an existing file, so any earlier content at this path is
            ' discarded.
            xmlStreamSchreiber = New StreamWriter(xmlPfad)
            xmlTextSchreiber = New Xml.XmlTextWriter(xmlStreamSchreiber)
            xmlTextSchreiber.WriteStartDocument()
            xmlTextSchreiber.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlTextSchreiber.WriteEndElement()
            xmlTextSchreiber.WriteEndDocument()
            ' Closing the XmlTextWriter also closes the underlying StreamWriter, which has to
            ' happen before the Finally block loads the same file.
            xmlTextSchreiber.Close()
        Catch ex As DirectoryNotFoundException
            ' When the folder does not exist, it is created and the empty document is written a
            ' second time.
            Directory.CreateDirectory(Path.GetDirectoryName(xmlPfad))
            xmlStreamSchreiber = New StreamWriter(xmlPfad)
            xmlTextSchreiber = New Xml.XmlTextWriter(xmlStreamSchreiber)
            xmlTextSchreiber.WriteStartDocument()
            xmlTextSchreiber.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlTextSchreiber.WriteEndElement()
            xmlTextSchreiber.WriteEndDocument()
            xmlTextSchreiber.Close()
        Finally
            'Datei erstellen
            Dim xmlDokument As New XmlDocument
            ' Runs after either branch. The freshly written file holds only the empty root, which
            ' is what DocumentElement refers to when the new element is attached.
            xmlDokument.Load(xmlPfad)

            Dim lohnzahlungszeitraumElement As XmlElement
            Dim ausgabeartElement As XmlElement
            Dim BundeslandEhefrauElement As XmlElement
            Dim BruttolohnEhefrauElement As XmlElement
            Dim FreibetragEhefrauElement As XmlElement
            Dim HinzurechnungsbetragEhefrauElement As XmlElement
            Dim RVEhefrauElement As XmlElement
            Dim KrankenversicherungEhefrauElement As XmlElement
            Dim KVZEhefrauElement As XmlElement
            Dim KrankenversicherungsbeiträgeEhefrauElement As XmlElement
            Dim PflegeversicherungszuschlagEhefrauElement As XmlElement
            Dim ZahlderKinderEhefrauElement As XmlElement
            Dim KirchensteuerEhefrauElement As XmlElement
            Dim BundeslandEhemannElement As XmlElement
            Dim BruttolohnEhemannElement As XmlElement
            Dim FreibetragEhemannElement As XmlElement
            Dim HinzurechnungsbetragEhemannElement As XmlElement
            Dim RVEhemannElement As XmlElement
            Dim KrankenversicherungEhemannElement As XmlElement
            Dim KVZEhemannElement As XmlElement
            Dim KrankenversicherungsbeiträgeEhemannElement As XmlElement
            Dim PflegeversicherungszuschlagEhemannElement As XmlElement
            Dim ZahlderKinderEhemannElement As XmlElement
            Dim KirchensteuerEhemannElement As XmlElement

            Dim lstklassenElement As XmlElement
            lstklassenElement = xmlDokument.CreateElement("frmLStKlassenwahl")

            lohnzahlungszeitraumElement = xmlDokument.CreateElement("Lohnzahlungszeitraum")
            ' If neither period radio is checked, the element stays empty, and upLesenXml reads
            ' that back as annual.
            If rbMonat.Checked Then
                lohnzahlungszeitraumElement.InnerText = rbMonat.Text
            End If
            If rbJahr.Checked Then
                lohnzahlungszeitraumElement.InnerText = rbJahr.Text
            End If
            lstklassenElement.AppendChild(lohnzahlungszeitraumElement)

            ausgabeartElement = xmlDokument.CreateElement("Ausgabeart")
            If IncomeTaxRadio.Checked Then
                ausgabeartElement.InnerText = "LSt"
            Else
                ' Any output mode other than plain income tax is stored as this value, and the
                ' reader only tests for "LSt".
                ausgabeartElement.InnerText = "LStSolZKiSt"
            End If

            lstklassenElement.AppendChild(ausgabeartElement)

            BundeslandEhefrauElement = xmlDokument.CreateElement("BundeslandEhefrau")
            ' SelectedItem is an Object assigned to a String property, relying on implicit
            ' conversion. The church-tax entries below use Convert.ToString instead, which yields
            ' an empty string when nothing is selected.
            BundeslandEhefrauElement.InnerText = cbBundesländer1.SelectedItem
            lstklassenElement.AppendChild(BundeslandEhefrauElement)

            BruttolohnEhefrauElement = xmlDokument.CreateElement("BruttolohnEhefrau")
            BruttolohnEhefrauElement.InnerText = itxtBrutto1.Text
            lstklassenElement.AppendChild(BruttolohnEhefrauElement)

            FreibetragEhefrauElement = xmlDokument.CreateElement("FreibetragEhefrau")
            FreibetragEhefrauElement.InnerText = itxtFreibetrag1.Text
            lstklassenElement.AppendChild(FreibetragEhefrauElement)

            HinzurechnungsbetragEhefrauElement = xmlDokument.CreateElement("HinzurechnungsbetragEhefrau")
            HinzurechnungsbetragEhefrauElement.InnerText = itxtHinzu1.Text
            lstklassenElement.AppendChild(HinzurechnungsbetragEhefrauElement)

            RVEhefrauElement = xmlDokument.CreateElement("RentenversicherungEhefrau")
            If rbRVGesetzlich1.Checked Then
                RVEhefrauElement.InnerText = rbRVGesetzlich1.Text
            Else
                RVEhefrauElement.InnerText = rbRVPrivat1.Text
            End If
            lstklassenElement.AppendChild(RVEhefrauElement)

            KrankenversicherungEhefrauElement = xmlDokument.CreateElement("KrankenversicherungEhefrau")
            KrankenversicherungEhefrauElement.InnerText = cbKrankenversicherung1.SelectedItem
            lstklassenElement.AppendChild(KrankenversicherungEhefrauElement)

            KVZEhefrauElement = xmlDokument.CreateElement("KV-ZusatzbeitragEhefrau")
            KVZEhefrauElement.InnerText = HealthSurchargeTextBox1.Text
            lstklassenElement.AppendChild(KVZEhefrauElement)

            KrankenversicherungsbeiträgeEhefrauElement = xmlDokument.CreateElement("KrankenversicherungsbeiträgeEhefrau")
            KrankenversicherungsbeiträgeEhefrauElement.InnerText = HealthInsuranceBox1.Text
            lstklassenElement.AppendChild(KrankenversicherungsbeiträgeEhefrauElement)

            PflegeversicherungszuschlagEhefrauElement = xmlDokument.CreateElement("PflegeversicherungszuschlagEhefrau")
            If CareInsuranceNoRadio1.Checked Then
                PflegeversicherungszuschlagEhefrauElement.InnerText = CareInsuranceNoRadio1.Text
            Else
                PflegeversicherungszuschlagEhefrauElement.InnerText = rbPVJa1.Text
            End If
            lstklassenElement.AppendChild(PflegeversicherungszuschlagEhefrauElement)

            ZahlderKinderEhefrauElement = xmlDokument.CreateElement("ZahlderKinderEhefrau")
            ' The spinner value is turned into text implicitly, using the current culture, and
            ' upLesenXml reads it back with CDec.
            ZahlderKinderEhefrauElement.InnerText = sbKinder1.Value
            lstklassenElement.AppendChild(ZahlderKinderEhefrauElement)

            KirchensteuerEhefrauElement = xmlDokument.CreateElement("KirchensteuerEhefrau")
            KirchensteuerEhefrauElement.InnerText = Convert.ToString(ChurchTaxCombo1.SelectedItem)
            lstklassenElement.AppendChild(KirchensteuerEhefrauElement)

            BundeslandEhemannElement = xmlDokument.CreateElement("BundeslandEhemann")
            BundeslandEhemannElement.InnerText = cbBundesländer2.SelectedItem
            lstklassenElement.AppendChild(BundeslandEhemannElement)

            BruttolohnEhemannElement = xmlDokument.CreateElement("BruttolohnEhemann")
            BruttolohnEhemannElement.InnerText = itxtBrutto2.Text
            lstklassenElement.AppendChild(BruttolohnEhemannElement)

            FreibetragEhemannElement = xmlDokument.CreateElement("FreibetragEhemann")
            FreibetragEhemannElement.InnerText = itxtFreibetrag2.Text
            lstklassenElement.AppendChild(FreibetragEhemannElement)

            HinzurechnungsbetragEhemannElement = xmlDokument.CreateElement("HinzurechnungsbetragEhemann")
            HinzurechnungsbetragEhemannElement.InnerText = itxtHinzu2.Text
            lstklassenElement.AppendChild(HinzurechnungsbetragEhemannElement)

            RVEhemannElement = xmlDokument.CreateElement("RentenversicherungEhemann")
            If rbRVGesetzlich2.Checked Then
                RVEhemannElement.InnerText = rbRVGesetzlich2.Text
            Else
                RVEhemannElement.InnerText = rbRVPrivat2.Text
            End If
            lstklassenElement.AppendChild(RVEhemannElement)

            KrankenversicherungEhemannElement = xmlDokument.CreateElement("KrankenversicherungEhemann")
            KrankenversicherungEhemannElement.InnerText = cbKrankenversicherung2.SelectedItem
            lstklassenElement.AppendChild(KrankenversicherungEhemannElement)

            KVZEhemannElement = xmlDokument.CreateElement("KV-ZusatzbeitragEhemann")
            KVZEhemannElement.InnerText = HealthSurchargeTextBox2.Text
            lstklassenElement.AppendChild(KVZEhemannElement)

            KrankenversicherungsbeiträgeEhemannElement = xmlDokument.CreateElement("KrankenversicherungsbeiträgeEhemann")
            KrankenversicherungsbeiträgeEhemannElement.InnerText = HealthInsuranceBox2.Text
            lstklassenElement.AppendChild(KrankenversicherungsbeiträgeEhemannElement)

            PflegeversicherungszuschlagEhemannElement = xmlDokument.CreateElement("PflegeversicherungszuschlagEhemann")
            If CareInsuranceNoRadio2.Checked Then
                PflegeversicherungszuschlagEhemannElement.InnerText = CareInsuranceNoRadio2.Text
            Else
                PflegeversicherungszuschlagEhemannElement.InnerText = rbPVJa2.Text
            End If
            lstklassenElement.AppendChild(PflegeversicherungszuschlagEhemannElement)

            ZahlderKinderEhemannElement = xmlDokument.CreateElement("ZahlderKinderEhemann")
            ZahlderKinderEhemannElement.InnerText = sbKinder2.Value
            lstklassenElement.AppendChild(ZahlderKinderEhemannElement)

            KirchensteuerEhemannElement = xmlDokument.CreateElement("KirchensteuerEhemann")

            KirchensteuerEhemannElement.InnerText = Convert.ToString(ChurchTaxCombo2.SelectedItem)
            lstklassenElement.AppendChild(KirchensteuerEhemannElement)

            ' Appended under the root written in the Try block. Repeated saves never accumulate
            ' elements because that step always starts from an empty root.
            xmlDokument.DocumentElement.AppendChild(lstklassenElement)

            ' Overwrites the same file that upLesenXml later loads.
            xmlDokument.Save(xmlPfad)
        End Try
    End Sub

    ''' <summary>
    ''' Loads only the default selections, state and church tax for both partners, from a fixed file
    ''' under clMain.root that is separate from the full form file. Each failure path sets the same
    ''' defaults as upZurücksetzen: first state entry and church-tax index 1.
    ''' </summary>
    Public Overrides Sub uplesenxmlStandard()
        'Standard auslesen
        Dim xmlPfadStandard As String = clMain.root & "\EinstellungenLStKlassenwahl.xml"
        Dim xmlDokument As New XmlDocument
        xmlDokument.XmlResolver = Nothing
        Try
            ' Reads with "//", so the nodes are found inside the frmLStKlassenwahl element written
            ' by upSpeichernxmlStandard.
            xmlDokument.Load(xmlPfadStandard)
            cbBundesländer1.SelectedItem = xmlDokument.SelectSingleNode("//BundeslandEhefrau").InnerText
            cbBundesländer2.SelectedItem = xmlDokument.SelectSingleNode("//BundeslandEhemann").InnerText
            ChurchTaxCombo1.SelectedItem = xmlDokument.SelectSingleNode("//KirchensteuerEhefrau").InnerText
            ChurchTaxCombo2.SelectedItem = xmlDokument.SelectSingleNode("//KirchensteuerEhemann").InnerText
        Catch ex As DirectoryNotFoundException
            ' Creates the root folder so upSpeichernxmlStandard can later write its file there.
            Directory.CreateDirectory(clMain.root)
            cbBundesländer1.SelectedIndex = 0
            cbBundesländer2.SelectedIndex = 0
            ChurchTaxCombo1.SelectedIndex = 1
            ChurchTaxCombo2.SelectedIndex = 1
        Catch ex As FileNotFoundException
            cbBundesländer1.SelectedIndex = 0
            cbBundesländer2.SelectedIndex = 0
            ChurchTaxCombo1.SelectedIndex = 1
            ChurchTaxCombo2.SelectedIndex = 1
        Catch ex As Exception
            cbBundesländer1.SelectedIndex = 0
            cbBundesländer2.SelectedIndex = 0
            ChurchTaxCombo1.SelectedIndex = 1
            ChurchTaxCombo2.SelectedIndex = 1
        Finally
            ' Runs on success and on every failure path, so the health-insurance choice always
            ' starts at the first entry. The defaults file never stores this value.
            cbKrankenversicherung1.SelectedIndex = 0
            cbKrankenversicherung2.SelectedIndex = 0
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same two-phase pattern as upSpeichernXml, but writes to the fixed defaults file and
    ''' stores only four values: state and church tax per partner. The names match those read by
    ''' uplesenxmlStandard.
    ''' </summary>
    Public Overrides Sub upSpeichernxmlStandard()
        'Allgemeine Einstellungen werden gespeichert
        Dim xmlPfad As String = clMain.root & "\EinstellungenLStKlassenwahl.xml"
        Dim xmlStreamSchreiber As StreamWriter
        Dim xmlTextSchreiber As XmlTextWriter
        Try
            ' Overwrites the defaults file with an empty root before the values are appended, so
            ' only the latest defaults remain.
            xmlStreamSchreiber = New StreamWriter(xmlPfad)
            xmlTextSchreiber = New Xml.XmlTextWriter(xmlStreamSchreiber)
            xmlTextSchreiber.WriteStartDocument()
            xmlTextSchreiber.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlTextSchreiber.WriteEndElement()
            xmlTextSchreiber.WriteEndDocument()
            xmlTextSchreiber.Close()
        Catch ex As DirectoryNotFoundException
            Directory.CreateDirectory(clMain.root)
            xmlStreamSchreiber = New StreamWriter(xmlPfad)
            xmlTextSchreiber = New Xml.XmlTextWriter(xmlStreamSchreiber)
            xmlTextSchreiber.WriteStartDocument()
            xmlTextSchreiber.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlTextSchreiber.WriteEndElement()
            xmlTextSchreiber.WriteEndDocument()
            xmlTextSchreiber.Close()
        Finally

            Dim xmlDokument As New XmlDocument
            xmlDokument.Load(xmlPfad)

            Dim rsiElement As XmlElement
            Dim BundeslandEhefrauElement As XmlElement
            Dim BundeslandEhemannElement As XmlElement
            Dim KirchensteuerEhemannElement As XmlElement
            Dim KirchensteuerEhefrauElement As XmlElement
            rsiElement = xmlDokument.CreateElement("frmLStKlassenwahl")

            BundeslandEhefrauElement = xmlDokument.CreateElement("BundeslandEhefrau")
            ' Convert.ToString turns an empty selection into an empty string instead of Nothing.
            BundeslandEhefrauElement.InnerText = Convert.ToString(cbBundesländer1.SelectedItem)
            rsiElement.AppendChild(BundeslandEhefrauElement)

            BundeslandEhemannElement = xmlDokument.CreateElement("BundeslandEhemann")
            BundeslandEhemannElement.InnerText = Convert.ToString(cbBundesländer2.SelectedItem)
            rsiElement.AppendChild(BundeslandEhemannElement)

            KirchensteuerEhefrauElement = xmlDokument.CreateElement("KirchensteuerEhefrau")
            KirchensteuerEhefrauElement.InnerText = Convert.ToString(ChurchTaxCombo1.SelectedItem)
            rsiElement.AppendChild(KirchensteuerEhefrauElement)

            KirchensteuerEhemannElement = xmlDokument.CreateElement("KirchensteuerEhemann")
            KirchensteuerEhemannElement.InnerText = Convert.ToString(ChurchTaxCombo2.SelectedItem)
            rsiElement.AppendChild(KirchensteuerEhemannElement)

            ' Appended to the empty root written moments before, then saved over the same file.
            xmlDokument.DocumentElement.AppendChild(rsiElement)

            xmlDokument.Save(xmlPfad)
        End Try
    End Sub
#End Region

#Region " Ereignismethoden "
    Private Sub frmLStKlassenwahl_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Moves the caret to the first gross-wage box whenever the window becomes active.
        itxtBrutto1.Focus()
    End Sub
    Private Sub frmLStKlassenwahl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+Space goes through upZurücksetzen and therefore through its confirmation prompt.
        If e.Alt And e.KeyCode = Keys.Space Then
            upZurücksetzen()
        End If
    End Sub
    Private Sub frmLStKlassenwahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' A plain space clears only the amount and contribution boxes and the child counts,
        ' without asking first. Radio buttons, combo boxes and the supplementary-contribution
        ' boxes keep their values. Each cleared control still raises its change event.
        If e.KeyChar = " " Then
            itxtBrutto1.Text = ""
            itxtBrutto2.Text = ""
            itxtFreibetrag1.Text = ""
            itxtFreibetrag2.Text = ""
            itxtHinzu1.Text = ""
            itxtHinzu2.Text = ""
            HealthInsuranceBox1.Text = ""
            HealthInsuranceBox2.Text = ""
            sbKinder1.Value = 0
            sbKinder2.Value = 0
            itxtBrutto1.Focus()
        End If
    End Sub
    Private Sub frmLStKlassenwahl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here. The annual period is set before the stored defaults are applied, so
        ' the period is never taken from the defaults file, and focus goes to the first gross-wage
        ' box last.
        clMain.Menü(Me)
        Me.Text = "Lohnsteuerklassenwahl - " & clMain.Programmname & " - " & clMain.Verlagsname
        ' Checking rbJahr raises CheckedChanged, which already calls WahlAusgabe before the
        ' defaults are loaded.
        rbJahr.Checked = True
        uplesenxmlStandard()
        itxtBrutto1.Focus()
    End Sub
    Private Sub rbMaxjahr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMonat.CheckedChanged
        ' Each handler from here on ties one input to WahlAusgabe so the output follows every
        ' edit. Switching a radio pair raises CheckedChanged on both buttons, so WahlAusgabe runs
        ' twice for each switch.
        WahlAusgabe()
    End Sub
    Private Sub rbMaxjahrkleiner1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbJahr.CheckedChanged
        WahlAusgabe()
    End Sub
    Private Sub itxtBrutto1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtBrutto1.TextChanged
        WahlAusgabe()
    End Sub
    Private Sub itxtFreibetrag1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtFreibetrag1.TextChanged
        WahlAusgabe()
    End Sub
    Private Sub rbAllgemeine1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRVGesetzlich1.CheckedChanged
        WahlAusgabe()
    End Sub
    Private Sub rbBesondere1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRVPrivat1.CheckedChanged
        WahlAusgabe()
    End Sub
    Private Sub sbKinder1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbKinder1.ValueChanged
        ' Fires on every spinner step, including the programmatic resets to 0 in upZurücksetzen
        ' and the space-key handler.
        WahlAusgabe()
    End Sub
    Private Sub itxtBrutto2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtBrutto2.TextChanged
        WahlAusgabe()
    End Sub
    Private Sub itxtFreibetrag2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtFreibetrag2.TextChanged
        WahlAusgabe()
    End Sub
    Private Sub rbAllgemeine2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRVGesetzlich2.CheckedChanged
        WahlAusgabe()
    End Sub
    Private Sub rbBesondere2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRVPrivat2.CheckedChanged
        WahlAusgabe()
    End Sub
    Private Sub sbKinder2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbKinder2.ValueChanged
        WahlAusgabe()
    End Sub

#End Region


End Class
